''' <summary>
''' Defines a DataTable named ShortHistoryEmployeesView with 21 String columns and a shared select
''' list that returns the same 21 fields. Twenty fields come straight from ShortHistoryEmployees,
''' and the last is a post description looked up in SazPosts. The constructor calls BuildTable.
''' GetSqlCommand gives the text a caller wraps in SELECT … FROM ShortHistoryEmployees, so the
''' result names match these columns. The nested InfoTable carries one row as typed fields plus two
''' ClsGlobal._Updated flags.
''' </summary>
Public Class ShortHistoryEmployeesView
    Inherits DataTable
    Public Const TablesName As String = "ShortHistoryEmployeesView"
    Public Sub New()
        BuildTable()
    End Sub
#Region "Build Tables"
    ''' <summary>
    ''' Only the derived column has a constant, and the other nineteen names are written inline, so
    ''' renaming one means editing both BuildTable and GetSqlCommand.
    ''' </summary>
    Public Const _SazPostDescription As String = "SazPostDescription"
    Public Sub BuildTable()
        ' Calling BuildTable a second time on the same instance throws DuplicateNameException
        ' because the names already exist.
        TableName = TablesName
        'Add columns
        Columns.Add("EmpID")
        Columns.Add("Serial")
        Columns.Add("EmployeeType")
        Columns.Add("EventCode")
        Columns.Add("SazPostCode")
        Columns.Add("Area")
        Columns.Add("OstanCode")
        Columns.Add("RegionType")
        Columns.Add("StartDate")
        Columns.Add("EndDate")
        Columns.Add("HokmDate")
        Columns.Add("HokmNo")
        Columns.Add("Year")
        Columns.Add("Month")
        Columns.Add("Day")
        Columns.Add("JobBranchCode")
        Columns.Add("Rasteh")
        Columns.Add("Type")
        Columns.Add("DateAction")
        Columns.Add("HashCode")
        Columns.Add(_SazPostDescription)
    End Sub
    ''' <summary>
    ''' Returns the field list without SELECT or FROM, so ShortHistoryEmployees must appear in the
    ''' caller's FROM clause for the qualifiers and the correlated subquery to resolve.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim Rslt As String = String.Empty
        Rslt += "ShortHistoryEmployees.EmpID,"
        Rslt += "ShortHistoryEmployees.Serial,"
        Rslt += "ShortHistoryEmployees.EmployeeType,"
        Rslt += "ShortHistoryEmployees.EventCode,"
        Rslt += "ShortHistoryEmployees.SazPostCode,"
        Rslt += "ShortHistoryEmployees.Area,"
        Rslt += "ShortHistoryEmployees.OstanCode,"
        Rslt += "ShortHistoryEmployees.RegionType,"
        Rslt += "ShortHistoryEmployees.StartDate,"
        Rslt += "ShortHistoryEmployees.EndDate,"
        Rslt += "ShortHistoryEmployees.HokmDate,"
        Rslt += "ShortHistoryEmployees.HokmNo,"
        Rslt += "ShortHistoryEmployees.Year,"
        Rslt += "ShortHistoryEmployees.Month,"
        Rslt += "ShortHistoryEmployees.Day,"
        Rslt += "ShortHistoryEmployees.JobBranchCode,"
        Rslt += "ShortHistoryEmployees.Rasteh,"
        Rslt += "ShortHistoryEmployees.Type,"
        Rslt += "ShortHistoryEmployees.DateAction,"
        Rslt += "ShortHistoryEmployees.HashCode,"
        ' A correlated scalar subquery that yields NULL when no SazPosts row has the code, and
        ' makes the query fail when more than one row matches. The alias gives it the same name as
        ' the _SazPostDescription column.
        Rslt += " ( select Description from  SazPosts where SazPostCode = ShortHistoryEmployees.SazPostCode) as SazPostDescription"
        Return Rslt
    End Function
#End Region
#Region "Table Info"
    ''' <summary>
    ''' Holds one row. The dates and codes are Long and start at 0, while Area and HokmNo are
    ''' Strings that start empty. It has no field for SazPostDescription.
    ''' </summary>
    Public Class InfoTable
        Public _EmpID As Long
        Public _Serial As Long
        Public _EmployeeType As Long
        Public _EventCode As Long
        Public _SazPostCode As Long
        Public _Area As String
        Public _OstanCode As Long
        Public _RegionType As Long
        Public _StartDate As Long
        Public _EndDate As Long
        Public _HokmDate As Long
        Public _HokmNo As String
        Public _Year As Long
        Public _Month As Long
        Public _Day As Long
        Public _JobBranchCode As Long
        Public _Rasteh As Long
        Public _Type As Long
        Public _DateAction As Long
        Public _HashCode As Long
        ''' <summary>
        ''' These two flags are not columns of the table, and the constructor starts both at
        ''' ClsGlobal._Updated._No.
        ''' </summary>
        Public _Update_EmpID As ClsGlobal._Updated
        Public _Update_Serial As ClsGlobal._Updated
        Public Sub New()
            _EmpID = 0
            _Serial = 0
            _EmployeeType = 0
            _EventCode = 0
            _SazPostCode = 0
            _Area = String.Empty
            _OstanCode = 0
            _RegionType = 0
            _StartDate = 0
            _EndDate = 0
            _HokmDate = 0
            _HokmNo = String.Empty
            _Year = 0
            _Month = 0
            _Day = 0
            _JobBranchCode = 0
            _Rasteh = 0
            _Type = 0
            _DateAction = 0
            _HashCode = 0
            _Update_EmpID = ClsGlobal._Updated._No
            _Update_Serial = ClsGlobal._Updated._No
        End Sub
    End Class
#End Region
End Class
