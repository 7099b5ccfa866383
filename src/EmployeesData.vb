''' <summary>
''' Describes the Employees table. The field-name constants name the in-memory DataTable's columns,
''' and InfoTable carries one employee's typed values. The Validationfield and ValidationResult
''' enums feed GetMaxLength and GetValidationResults when input is checked. GetSqlCommand returns
''' the qualified select list. The constants, the enum, InfoTable, BuildTable and GetSqlCommand all
''' list the fifteen fields in one order.
''' </summary>
Public Class EmployeesData
    Inherits DataTable
    Public Const TablesName As String = "Employees"

    Public Const _EmpID As String = "EmpID"
    Public Const _LastName As String = "LastName"
    Public Const _Name As String = "Name"
    Public Const _FatherName As String = "FatherName"
    Public Const _Birthplace As String = "Birthplace"
    Public Const _IssuePlace As String = "IssuePlace"
    Public Const _BirthDate As String = "BirthDate"
    Public Const _IdNo As String = "IdNo"
    Public Const _NationalCode As String = "NationalCode"
    Public Const _Seri As String = "Seri"
    Public Const _SerialId As String = "SerialId"
    Public Const _Gender As String = "Gender"
    Public Const _HashCode As String = "HashCode"
    Public Const _SendDate As String = "SendDate"
    ''' <summary>
    ''' _Seri and _SeriID are separate fields; both appear in the table, the enum and the select
    ''' list.
    ''' </summary>
    Public Const _SeriID As String = "SeriID"


#Region "Class Info"

    ''' <summary>
    ''' BirthDate, NationalCode and the other codes are Long, while IdNo is a String. Values read
    ''' from the String-typed DataTable must be converted for the Long fields.
    ''' </summary>
    Public Class InfoTable
        Public _EmpID As Long = 0
        Public _LastName As String = String.Empty
        Public _Name As String = String.Empty
        Public _FatherName As String = String.Empty
        Public _Birthplace As String = String.Empty
        Public _IssuePlace As String = String.Empty
        Public _BirthDate As Long = 0
        Public _IdNo As String = String.Empty
        Public _NationalCode As Long = 0
        Public _Seri As Long = 0
        Public _SerialId As Long = 0
        Public _Gender As Long = 0
        Public _HashCode As Long = 0
        Public _SendDate As Long = 0
        Public _SeriID As Long = 0

        ''' <summary>
        ''' Only EmpID and SendDate have update flags, and both start at _No.
        ''' </summary>
        Public _Update_EmpID As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SendDate As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
#End Region

#Region "Enum"
    Public Enum Validationfield
        _EmpID
        _LastName
        _Name
        _FatherName
        _Birthplace
        _IssuePlace
        _BirthDate
        _IdNo
        _NationalCode
        _Seri
        _SerialId
        _Gender
        _HashCode
        _SendDate
        _SeriID
    End Enum

    ''' <summary>
    ''' Has the same members as EmployeeDocsData.ValidationResult but is a distinct type, so one
    ''' type's values need a cast before the other class's GetValidationResults accepts them.
    ''' </summary>
    Public Enum ValidationResult
        FieldIsMissing
        FieldIsNotValid
        FieldIsToLong
        FieldIsRepeat
        NotValid
        Valid
    End Enum

#End Region

    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Columns.Add(name) makes every column a String. Calling this again on the same instance
    ''' throws DuplicateNameException.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = TablesName
        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_LastName)
        Me.Columns.Add(_Name)
        Me.Columns.Add(_FatherName)
        Me.Columns.Add(_Birthplace)
        Me.Columns.Add(_IssuePlace)
        Me.Columns.Add(_BirthDate)
        Me.Columns.Add(_IdNo)
        Me.Columns.Add(_NationalCode)
        Me.Columns.Add(_Seri)
        Me.Columns.Add(_SerialId)
        Me.Columns.Add(_Gender)
        Me.Columns.Add(_HashCode)
        Me.Columns.Add(_SendDate)
        Me.Columns.Add(_SeriID)
    End Sub

    ''' <summary>
    ''' Per-field input limits: 19 for EmpID, NationalCode and SerialId; 100 for the name and place
    ''' fields and IdNo; 10 for the rest. A value outside the enum falls past the Select and returns
    ''' 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal ObjValidationfield As Validationfield) As Integer
        Select Case ObjValidationfield
            Case Validationfield._EmpID
                Return 19
            Case Validationfield._LastName
                Return 100
            Case Validationfield._Name
                Return 100
            Case Validationfield._FatherName
                Return 100
            Case Validationfield._Birthplace
                Return 100
            Case Validationfield._IssuePlace
                Return 100
            Case Validationfield._BirthDate
                Return 10
            Case Validationfield._IdNo
                Return 100
            Case Validationfield._NationalCode
                Return 19
            Case Validationfield._Seri
                Return 10
            Case Validationfield._SerialId
                Return 19
            Case Validationfield._Gender
                Return 10
            Case Validationfield._HashCode
                Return 10
            Case Validationfield._SendDate
                Return 10
            Case Validationfield._SeriID
                Return 10
        End Select
    End Function

    ''' <summary>
    ''' Only the four failure results have messages; NotValid, Valid or any other value returns an
    ''' empty string.
    ''' </summary>
    Public Shared Function GetValidationResults(ByVal ObjValidationResult As ValidationResult) As String
        Select Case ObjValidationResult
            Case Global.misarel.EmployeesData.ValidationResult.FieldIsMissing
                Return "وجود مقدار الزامي مي باشد"
            Case Global.misarel.EmployeesData.ValidationResult.FieldIsNotValid
                Return "مقدار ورودي معتبر نمي باشد"
            Case Global.misarel.EmployeesData.ValidationResult.FieldIsToLong
                Return "طول ورودي بيش از حد مجاز مي باشد"
            Case Global.misarel.EmployeesData.ValidationResult.FieldIsRepeat
                Return "اطلاعات وارد شده ، تكراري مي باشد"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Uses hard-coded names, not the constants, so it must be edited by hand alongside them. The
    ''' list starts "Employees.EmpID,Employees.LastName," and ends with "Employees.SeriID", with no
    ''' trailing comma.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim _String As String = String.Empty
        _String &= "Employees.EmpID,"
        _String &= "Employees.LastName,"
        _String &= "Employees.Name,"
        _String &= "Employees.FatherName,"
        _String &= "Employees.Birthplace,"
        _String &= "Employees.IssuePlace,"
        _String &= "Employees.BirthDate,"
        _String &= "Employees.IdNo,"
        _String &= "Employees.NationalCode,"
        _String &= "Employees.Seri,"
        _String &= "Employees.SerialId,"
        _String &= "Employees.Gender,"
        _String &= "Employees.HashCode,"
        _String &= "Employees.SendDate,"
        _String &= "Employees.SeriID"
        Return _String
    End Function

End Class
