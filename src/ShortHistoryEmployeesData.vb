''' <summary>
''' Describes the ShortHistoryEmployees table in three forms: a DataTable of 20 columns built at
''' construction, a select list of the same columns from GetSqlCommand, and InfoTable, a typed
''' holder for one row. BuildTable takes the names from the constants. GetSqlCommand repeats those
''' names as literals after the TablesName prefix, and both list the columns in the same order.
''' </summary>
Public Class ShortHistoryEmployeesData

#Region "Declare"
    Inherits DataTable
    Public Const TablesName As String = "ShortHistoryEmployees"
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _EmployeeType As String = "EmployeeType"
    Public Const _EventCode As String = "EventCode"
    Public Const _SazPostCode As String = "SazPostCode"
    Public Const _Area As String = "Area"
    Public Const _OstanCode As String = "OstanCode"
    Public Const _RegionType As String = "RegionType"
    Public Const _StartDate As String = "StartDate"
    Public Const _EndDate As String = "EndDate"
    Public Const _HokmDate As String = "HokmDate"
    Public Const _HokmNo As String = "HokmNo"
    Public Const _Year As String = "Year"
    Public Const _Month As String = "Month"
    Public Const _Day As String = "Day"
    Public Const _JobBranchCode As String = "JobBranchCode"
    Public Const _Rasteh As String = "Rasteh"
    Public Const _Type As String = "Type"
    Public Const _DateAction As String = "DateAction"
    Public Const _HashCode As String = "HashCode"
#End Region

    ''' <summary>
    ''' Builds the columns at construction, so a new instance is ready for rows with no further
    ''' call.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' All 20 columns are added by name only, so each holds String values, while InfoTable keeps
    ''' most of them as Long. A second call on the same instance throws, because the names already
    ''' exist.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = TablesName
        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_Serial)
        Me.Columns.Add(_EmployeeType)
        Me.Columns.Add(_EventCode)
        Me.Columns.Add(_SazPostCode)
        Me.Columns.Add(_Area)
        Me.Columns.Add(_OstanCode)
        Me.Columns.Add(_RegionType)
        Me.Columns.Add(_StartDate)
        Me.Columns.Add(_EndDate)
        Me.Columns.Add(_HokmDate)
        Me.Columns.Add(_HokmNo)
        Me.Columns.Add(_Year)
        Me.Columns.Add(_Month)
        Me.Columns.Add(_Day)
        Me.Columns.Add(_JobBranchCode)
        Me.Columns.Add(_Rasteh)
        Me.Columns.Add(_Type)
        Me.Columns.Add(_DateAction)
        Me.Columns.Add(_HashCode)
    End Sub


    ''' <summary>
    ''' Returns e.g. "ShortHistoryEmployees.EmpID,...,ShortHistoryEmployees.HashCode" in BuildTable
    ''' order, so results read by position match the columns. There is no trailing comma.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        GetSqlCommand = String.Empty
        GetSqlCommand &= TablesName & ".EmpID,"
        GetSqlCommand &= TablesName & ".Serial,"
        GetSqlCommand &= TablesName & ".EmployeeType,"
        GetSqlCommand &= TablesName & ".EventCode,"
        GetSqlCommand &= TablesName & ".SazPostCode,"
        GetSqlCommand &= TablesName & ".Area,"
        GetSqlCommand &= TablesName & ".OstanCode,"
        GetSqlCommand &= TablesName & ".RegionType,"
        GetSqlCommand &= TablesName & ".StartDate,"
        GetSqlCommand &= TablesName & ".EndDate,"
        GetSqlCommand &= TablesName & ".HokmDate,"
        GetSqlCommand &= TablesName & ".HokmNo,"
        GetSqlCommand &= TablesName & ".Year,"
        GetSqlCommand &= TablesName & ".Month,"
        GetSqlCommand &= TablesName & ".Day,"
        GetSqlCommand &= TablesName & ".JobBranchCode,"
        GetSqlCommand &= TablesName & ".Rasteh,"
        GetSqlCommand &= TablesName & ".Type,"
        GetSqlCommand &= TablesName & ".DateAction,"
        GetSqlCommand &= TablesName & ".HashCode"
    End Function

#Region "Infrastructure"

    ''' <summary>
    ''' Only Area and HokmNo are String; the other 18 fields are Long and default to 0, so an unset
    ''' field cannot be told apart from a stored 0.
    ''' </summary>
    Public Class InfoTable

        ' Declare Variable
        Public _EmpID As Long = 0
        Public _Serial As Long = 0
        Public _EmployeeType As Long = 0
        Public _EventCode As Long = 0
        Public _SazPostCode As Long = 0
        Public _Area As String = String.Empty
        Public _OstanCode As Long = 0
        Public _RegionType As Long = 0
        Public _StartDate As Long = 0
        Public _EndDate As Long = 0
        Public _HokmDate As Long = 0
        Public _HokmNo As String = String.Empty
        Public _Year As Long = 0
        Public _Month As Long = 0
        Public _Day As Long = 0
        Public _JobBranchCode As Long = 0
        Public _Rasteh As Long = 0
        Public _Type As Long = 0
        Public _DateAction As Long = 0
        Public _HashCode As Long = 0
        ' Declare Updated Variable
        Public _Update_EmpID As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Together with the EmpID flag, these are the only two update flags, both starting as _No;
        ''' no other field can be marked as changed.
        ''' </summary>
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

#End Region

End Class
