''' <summary>
''' Describes the EmployeeDocs table. The field-name constants shape the in-memory DataTable,
''' InfoTable holds one record's typed values, and the two enums drive GetMaxLength and
''' GetValidationResults for input checks. GetSqlCommand returns the table's qualified column list
''' in the same field order as the constants.
''' </summary>
Public Class EmployeeDocsData
    Inherits DataTable
    Public Const TablesName As String = "EmployeeDocs"

    Public Const _EmpID As String = "EmpID"
    Public Const _Date As String = "Date"
    Public Const _EduDocCode As String = "EduDocCode"
    Public Const _MajorCode As String = "MajorCode"
    Public Const _HashCode As String = "HashCode"
    Public Const _EduPlace As String = "EduPlace"
    Public Const _SendDate As String = "SendDate"
    Public Const _UserName As String = "UserName"


#Region "Class Info"

    ''' <summary>
    ''' Dates and codes are held as Long; only EduPlace and UserName are strings.
    ''' </summary>
    Public Class InfoTable
        Public _EmpID As Long = 0
        Public _Date As Long = 0
        Public _EduDocCode As Long = 0
        Public _MajorCode As Long = 0
        Public _HashCode As Long = 0
        Public _EduPlace As String = String.Empty
        Public _SendDate As Long = 0
        Public _UserName As String = String.Empty
    End Class
#End Region

#Region "Enum"
    Public Enum Validationfield
        _EmpID
        _Date
        _EduDocCode
        _MajorCode
        _HashCode
        _EduPlace
        _SendDate
        _UserName
    End Enum

    ''' <summary>
    ''' NotValid and Valid have no message, so GetValidationResults returns an empty string for
    ''' them.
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
    ''' All eight columns are added as String-typed, in the same order as the Validationfield enum.
    ''' Calling this twice on one instance throws DuplicateNameException.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = TablesName
        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_Date)
        Me.Columns.Add(_EduDocCode)
        Me.Columns.Add(_MajorCode)
        Me.Columns.Add(_HashCode)
        Me.Columns.Add(_EduPlace)
        Me.Columns.Add(_SendDate)
        Me.Columns.Add(_UserName)
    End Sub

    ''' <summary>
    ''' Gives the longest allowed input per field, e.g. 19 for EmpID, 100 for EduPlace and 50 for
    ''' UserName. There is no Return after the Select, so a value outside the enum returns 0,
    ''' Integer's default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal ObjValidationfield As Validationfield) As Integer
        Select Case ObjValidationfield
            Case Validationfield._EmpID
                Return 19
            Case Validationfield._Date
                Return 10
            Case Validationfield._EduDocCode
                Return 10
            Case Validationfield._MajorCode
                Return 10
            Case Validationfield._HashCode
                Return 10
            Case Validationfield._EduPlace
                Return 100
            Case Validationfield._SendDate
                Return 10
            Case Validationfield._UserName
                Return 50
        End Select
    End Function

    ''' <summary>
    ''' Maps the four failure results to Persian messages; any other value yields an empty string.
    ''' </summary>
    Public Shared Function GetValidationResults(ByVal ObjValidationResult As ValidationResult) As String
        Select Case ObjValidationResult
            Case Global.misarel.EmployeeDocsData.ValidationResult.FieldIsMissing
                Return "وجود مقدار الزامي مي باشد"
            Case Global.misarel.EmployeeDocsData.ValidationResult.FieldIsNotValid
                Return "مقدار ورودي معتبر نمي باشد"
            Case Global.misarel.EmployeeDocsData.ValidationResult.FieldIsToLong
                Return "طول ورودي بيش از حد مجاز مي باشد"
            Case Global.misarel.EmployeeDocsData.ValidationResult.FieldIsRepeat
                Return "اطلاعات وارد شده ، تكراري مي باشد"
        End Select
        Return ""
    End Function


    ''' <summary>
    ''' The column names are written out literally instead of taken from the constants, so renaming
    ''' a constant leaves this list unchanged.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim _String As String = String.Empty
        _String &= "EmployeeDocs.EmpID,"
        _String &= "EmployeeDocs.Date,"
        _String &= "EmployeeDocs.EduDocCode,"
        _String &= "EmployeeDocs.MajorCode,"
        _String &= "EmployeeDocs.HashCode,"
        _String &= "EmployeeDocs.EduPlace,"
        _String &= "EmployeeDocs.SendDate,"
        _String &= "EmployeeDocs.UserName"
        Return _String
    End Function

End Class
