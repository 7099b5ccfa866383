' Defines an in-memory Employees table whose column names are public constants, and builds a
' column list over Employees, MastPrses, HokmKeshvaries and EmployeeDocs. The constructor calls
' BuildTable to set the table name and columns. GetSqlCommand returns only the comma-separated
' select items, so a caller must supply a FROM clause that exposes those four table names. The
' table's columns and the query's output names are different sets, so rows loaded from the query
' match this table only by the names they share.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Public Class EmployeesView
    Inherits DataTable

#Region "Table_Name"
    Public Const TablesName As String = "Employees"
#End Region

#Region "Column_Name"
    ''' <summary>
    ''' These names are shared by BuildTable and by callers. ShHesab, Nbank, SazPostDescription,
    ''' ChildNo, RotbehShoghliHerfe, Rotbe, Rank and MajorDescription are declared here but are not
    ''' added to the table by BuildTable.
    ''' </summary>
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
    Public Const _SeriID As String = "SeriID"

    Public Const _ShHesab As String = "ShHesab"
    Public Const _Nbank As String = "Nbank"
    Public Const _AddressHome As String = "AddressHome"
    Public Const _PhoneNumber As String = "PhoneNumber"
    Public Const _MobileNumber As String = "MobileNumber"
    Public Const _AzmayeshiDate As String = "AzmayeshiDate"
    Public Const _RasmiDate As String = "RasmiDate"
    Public Const _BankBranchCode As String = "BankBranchCode"
    Public Const _BankBranchName As String = "BankBranchName"
    Public Const _TajilTabagheSal As String = "TajilTabagheSal"
    Public Const _TajilTabagheMah As String = "TajilTabagheMah"
    Public Const _TajilTabagheRooz As String = "TajilTabagheRooz"
    Public Const _PostCode As String = "PostCode"
    Public Const _EmployeeServiceType As String = "EmployeeServiceType"
    Public Const _SazPostCode As String = "SazPostCode"
    Public Const _SazPostDescription As String = "SazPostDescription"
    Public Const _RasteType As String = "RasteType"
    Public Const _IsargarType As String = "IsargarType"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _ExpertPersonel As String = "ExpertPersonel"
    Public Const _Tabageh As String = "Tabageh"
    Public Const _MostakhdemNo As String = "MostakhdemNo"
    Public Const _ActionType As String = "ActionType"
    Public Const _TabagheTashvigi As String = "TabagheTashvigi"
    Public Const _EducationDocCode As String = "EducationDocCode"
    Public Const _EducationMajorCode As String = "EducationMajorCode"
    Public Const _InsuranceType As String = "InsuranceType"
    Public Const _MarriageStatus As String = "MarriageStatus"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _RotbehShoghliHerfe As String = "RotbehShoghliHerfe"
    Public Const _Rotbe As String = "Rotbe"
    Public Const _Rank As String = "Rank"
    Public Const _Date As String = "Date"
    Public Const _EduDocCode As String = "EduDocCode"
    Public Const _MajorCode As String = "MajorCode"
    Public Const _MajorDescription As String = "MajorDescription"

#End Region


#Region "Ctor"

    ''' <summary>
    ''' The schema is built at construction, so a new instance can take rows at once.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds every column as an untyped String column. Calling it a second time on the same instance
    ''' makes Columns.Add throw DuplicateNameException, because the names already exist.
    ''' </summary>
    Public Sub BuildTable()
        TableName = TablesName
        Columns.Add(_EmpID)
        Columns.Add(_LastName)
        Columns.Add(_Name)
        Columns.Add(_FatherName)
        Columns.Add(_Birthplace)
        Columns.Add(_IssuePlace)
        Columns.Add(_BirthDate)
        Columns.Add(_IdNo)
        Columns.Add(_NationalCode)
        Columns.Add(_Seri)
        Columns.Add(_SerialId)
        Columns.Add(_Gender)
        Columns.Add(_SeriID)

        Columns.Add(_AddressHome)
        Columns.Add(_PhoneNumber)
        Columns.Add(_MobileNumber)
        ' AzmayeshiDate is a table column, but the select list never outputs that name; its value
        ' is folded into RasmiDate.
        Columns.Add(_AzmayeshiDate)
        Columns.Add(_RasmiDate)
        Columns.Add(_BankBranchCode)
        Columns.Add(_BankBranchName)
        Columns.Add(_TajilTabagheSal)
        Columns.Add(_TajilTabagheMah)
        Columns.Add(_TajilTabagheRooz)
        Columns.Add(_PostCode)

        Columns.Add(_EmployeeServiceType)
        Columns.Add(_SazPostCode)
        Columns.Add(_RasteType)
        Columns.Add(_IsargarType)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_ExpertPersonel)
        Columns.Add(_Tabageh)
        Columns.Add(_MostakhdemNo)
        Columns.Add(_ActionType)
        Columns.Add(_TabagheTashvigi)
        Columns.Add(_EducationDocCode)
        Columns.Add(_EducationMajorCode)
        Columns.Add(_InsuranceType)
        Columns.Add(_MarriageStatus)

        ' Date is filled from EmployeeDocs.Date. EduDocCode and MajorCode, added next, are not
        ' produced by GetSqlCommand.
        Columns.Add(_Date)

        Columns.Add(_EduDocCode)
        Columns.Add(_MajorCode)
    End Sub

    ''' <summary>
    ''' The result has no SELECT keyword and no FROM clause, and its last item has no trailing
    ''' comma, so any item appended after it needs a leading comma.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim _CmdText As String = String.Empty
        _CmdText += "Employees.EmpID,"
        _CmdText += "Employees.LastName,"
        _CmdText += "Employees.Name,"
        _CmdText += "Employees.FatherName,"
        _CmdText += "Employees.Birthplace,"
        _CmdText += "Employees.IssuePlace,"
        _CmdText += "Employees.BirthDate,"
        _CmdText += "Employees.IdNo,"
        _CmdText += "Employees.NationalCode,"
        _CmdText += "Employees.Seri,"
        _CmdText += "Employees.SerialId,"
        _CmdText += "Employees.Gender,"
        _CmdText += "Employees.SeriID,"
        _CmdText += "MastPrses.AddressHome,"
        _CmdText += "MastPrses.PhoneNumber,"
        _CmdText += "MastPrses.MobileNumber,"
        ' These two appends form one expression. ISNULL returns AzmayeshiDate when it is not NULL
        ' and RasmiDate otherwise, under the name RasmiDate. For example, a NULL AzmayeshiDate
        ' with a set RasmiDate yields the RasmiDate value.
        _CmdText += "isnull(MastPrses.AzmayeshiDate,"
        _CmdText += "MastPrses.RasmiDate) as RasmiDate,"
        _CmdText += "MastPrses.BankBranchCode,"
        _CmdText += "MastPrses.BankBranchName,"
        _CmdText += "MastPrses.TajilTabagheSal,"
        _CmdText += "MastPrses.TajilTabagheMah,"
        _CmdText += "MastPrses.TajilTabagheRooz,"
        _CmdText += "MastPrses.PostCode,"
        _CmdText += "HokmKeshvaries.EmployeeServiceType,"
        _CmdText += "HokmKeshvaries.SazPostCode,"
        ' This scalar subquery yields NULL when no SazPosts row has the code. SQL Server raises an
        ' error if more than one row matches.
        _CmdText += "( Select description From SazPosts where SazPostCode = HokmKeshvaries.SazPostCode) as SazPostDescription,"
        _CmdText += "HokmKeshvaries.RasteType,"
        ' IsargarType, ShHesab and Nbank are constants (NULL, 0 and 0) rather than source columns,
        ' so these output names always carry fixed values.
        _CmdText += " Null as IsargarType,"
        _CmdText += "HokmKeshvaries.RotbehShoghli,"
        _CmdText += "HokmKeshvaries.ExpertPersonel,"
        _CmdText += "HokmKeshvaries.Tabageh,"
        _CmdText += "HokmKeshvaries.MostakhdemNo,"
        _CmdText += "HokmKeshvaries.ActionType,"
        _CmdText += "HokmKeshvaries.TabagheTashvigi,"
        _CmdText += "HokmKeshvaries.EducationDocCode,"
        _CmdText += "HokmKeshvaries.EducationMajorCode,"
        _CmdText += "HokmKeshvaries.InsuranceType,"
        _CmdText += "HokmKeshvaries.MarriageStatus,"
        _CmdText += "HokmKeshvaries.ChildNo,"
        _CmdText += "HokmKeshvaries.RotbehShoghliHerfe,"
        _CmdText += "HokmKeshvaries.Rotbe,"
        _CmdText += "HokmKeshvaries.Rank,"
        _CmdText += " 0 as ShHesab,"
        _CmdText += " 0 as Nbank,"
        _CmdText += "EmployeeDocs.Date,"
        ' The same single-row rule as the SazPosts lookup applies here, keyed on
        ' HokmKeshvaries.EducationMajorCode. It is the last item, so it has no trailing comma.
        _CmdText += "( select [Description] From Majors where MajorCode=HokmKeshvaries.EducationMajorCode ) as MajorDescription"
        Return _CmdText
    End Function

#End Region


    ''' <summary>
    ''' Typed holder for part of an employee row, where dates and codes such as _BirthDate and
    ''' _NationalCode are Long. _SendDate has no table column or select item and starts at the
    ''' default 0.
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
        Public _SendDate As Long
        Public _SeriID As Long = 0
    End Class

End Class
