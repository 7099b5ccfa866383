''' <summary>
''' Defines an in-memory DataTable holding a header record, its detail record and six further
''' columns read through the Tb22 alias, together with a matching SQL helper and a plain data
''' holder. The constructor calls BuildTable to name the table and add the columns, with no
''' defaults. The shared GetSqlCommand returns a fixed comma-separated column list drawn from the
''' aliases Tb81, Tb80 and Tb22, so a query using it must define all three. The nested InfoTable
''' carries the header and detail values, a few _Updated flags and a selection value, all reset by
''' its constructor.
''' </summary>
Public Class ClsTbHeaderHistoryModiriatView
    Inherits DataTable

    ''' <summary>
    ''' Becomes the DataTable's TableName in BuildTable.
    ''' </summary>
    Public Const _TablesName As String = "ClsTbHeaderHistoryModiriatView"

    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Column names here are string literals, not constants, so they must match the names in
    ''' GetSqlCommand by hand. No column has a DefaultValue, so every field of a new row starts as
    ''' DBNull. Calling this twice on one instance fails because of duplicate column names.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName

        Dim Column As DataColumn

        Column = New DataColumn("ID_TbPrs", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("ID_TbUser_TbHeaderHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("Type_TbHeaderHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("Status_TbHeaderHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("DateModified_TbHeaderHistoryModiriat", GetType(String))
        Columns.Add(Column)

        Column = New DataColumn("ID_TbDetailHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("ID_TbUser_TbDetailHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("Name_TbDetailHistoryModiriat", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("StartDate_TbDetailHistoryModiriat", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("EndDate_TbDetailHistoryModiriat", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("Year_TbDetailHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("Month_TbDetailHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("Day_TbDetailHistoryModiriat", GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn("SnHokm_TbDetailHistoryModiriat", GetType(String))
        ' A new DataColumn already allows DBNull, so these four settings keep that default and
        ' state it explicitly.
        Column.AllowDBNull = True
        Columns.Add(Column)
        Column = New DataColumn("DateHokm_TbDetailHistoryModiriat", GetType(String))
        Column.AllowDBNull = True
        Columns.Add(Column)
        Column = New DataColumn("Ostan_TbDetailHistoryModiriat", GetType(String))
        Column.AllowDBNull = True
        Columns.Add(Column)
        Column = New DataColumn("Region_TbDetailHistoryModiriat", GetType(String))
        Column.AllowDBNull = True
        Columns.Add(Column)
        Column = New DataColumn("DateModified_TbDetailHistoryModiriat", GetType(String))
        Columns.Add(Column)

        ' The six trailing columns, filled from the Tb22 alias, are all typed String, including
        ' ID_Mantaghe.
        Column = New DataColumn("Code", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("Name", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("Family", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("SnDaftarKol", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("CMeli", GetType(String))
        Columns.Add(Column)
        Column = New DataColumn("ID_Mantaghe", GetType(String))
        Columns.Add(Column)

    End Sub

    ''' <summary>
    ''' Takes no arguments and always returns the same list, in the order header (Tb81), detail
    ''' (Tb80), then Tb22. Only the text is built; no query runs here.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim _strSQl As String = String.Empty
        _strSQl += "Tb81.ID_TbHeaderHistoryModiriat,"
        _strSQl += "Tb81.ID_TbPrs,"
        _strSQl += "Tb81.ID_TbUser_TbHeaderHistoryModiriat,"
        _strSQl += "Tb81.Type_TbHeaderHistoryModiriat,"
        _strSQl += "Tb81.Status_TbHeaderHistoryModiriat,"
        _strSQl += "Tb81.DateModified_TbHeaderHistoryModiriat,"

        _strSQl += "Tb80.ID_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.ID_TbUser_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.Name_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.StartDate_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.EndDate_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.Year_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.Month_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.Day_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.SnHokm_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.DateHokm_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.Ostan_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.Region_TbDetailHistoryModiriat,"
        _strSQl += "Tb80.DateModified_TbDetailHistoryModiriat,"

        ' These six Tb22 items carry no "as" alias, so each result column keeps its source name,
        ' matching the plain names used in BuildTable.
        _strSQl += "Tb22.Code,"
        _strSQl += "Tb22.Name,"
        _strSQl += "Tb22.Family,"
        _strSQl += "Tb22.SnDaftarKol,"
        _strSQl += "Tb22.CMeli,"
        ' The final item has no trailing comma, so the returned list ends cleanly.
        _strSQl += "Tb22.ID_Mantaghe"
        Return _strSQl
    End Function

    ''' <summary>
    ''' A plain holder with public fields for one header and detail record. It has no fields for the
    ''' Tb22 columns that the table carries.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbHeaderHistoryModiriat As Long
        Public _ID_Log_TbHeaderHistoryModiriat As Long
        Public _ID_TbPrs As Long
        Public _ID_TbUser_TbHeaderHistoryModiriat As Long
        Public _Type_TbHeaderHistoryModiriat As Long
        Public _Status_TbHeaderHistoryModiriat As Long
        Public _DateModified_TbHeaderHistoryModiriat As String
        Public _Serial_TbHeaderHistoryModiriat As Long
        Public _ID_TbHeaderHistoryModiriat_Transfer As Long

        ''' <summary>
        ''' Only two header fields have _Updated flags, ID_Log and the Transfer id.
        ''' </summary>
        Public _Update_ID_Log_TbHeaderHistoryModiriat As ClsGlobal._Updated
        Public _Update_ID_TbHeaderHistoryModiriat_Transfer As ClsGlobal._Updated

        ''' <summary>
        ''' Uses the Selection enum from ClsTbH580Data, not from a class named after this table.
        ''' </summary>
        Public _Selection As ClsTbH580Data.Selection

        Public _ID_TbDetailHistoryModiriat As Long
        Public _ID_TbUser_TbDetailHistoryModiriat As Long
        Public _Name_TbDetailHistoryModiriat As String
        Public _StartDate_TbDetailHistoryModiriat As String
        Public _EndDate_TbDetailHistoryModiriat As String
        Public _Year_TbDetailHistoryModiriat As Long
        Public _Month_TbDetailHistoryModiriat As Long
        Public _Day_TbDetailHistoryModiriat As Long
        Public _SnHokm_TbDetailHistoryModiriat As String
        Public _DateHokm_TbDetailHistoryModiriat As String
        Public _Ostan_TbDetailHistoryModiriat As String
        Public _Region_TbDetailHistoryModiriat As String
        Public _DateModified_TbDetailHistoryModiriat As String

        ''' <summary>
        ''' Only four detail fields have _Updated flags: SnHokm, DateHokm, Ostan and Region.
        ''' </summary>
        Public _Update_SnHokm_TbDetailHistoryModiriat As ClsGlobal._Updated
        Public _Update_DateHokm_TbDetailHistoryModiriat As ClsGlobal._Updated
        Public _Update_Ostan_TbDetailHistoryModiriat As ClsGlobal._Updated
        Public _Update_Region_TbDetailHistoryModiriat As ClsGlobal._Updated

        ''' <summary>
        ''' Sets numbers to 0, strings to String.Empty and each flag to _No, so a new instance never
        ''' holds Nothing in its string fields.
        ''' </summary>
        Public Sub New()

            _Selection = ClsTbH580Data.Selection._serial

            _ID_TbHeaderHistoryModiriat = 0
            _ID_Log_TbHeaderHistoryModiriat = 0
            _ID_TbPrs = 0
            _ID_TbUser_TbHeaderHistoryModiriat = 0
            _Type_TbHeaderHistoryModiriat = 0
            _Status_TbHeaderHistoryModiriat = 0
            _DateModified_TbHeaderHistoryModiriat = String.Empty
            _Serial_TbHeaderHistoryModiriat = 0
            _ID_TbHeaderHistoryModiriat_Transfer = 0

            _Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._No
            _Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._No

            _Selection = ClsTbH580Data.Selection.None

            _ID_TbDetailHistoryModiriat = 0
            _ID_TbHeaderHistoryModiriat = 0
            _ID_TbUser_TbDetailHistoryModiriat = 0
            _Name_TbDetailHistoryModiriat = String.Empty
            _StartDate_TbDetailHistoryModiriat = String.Empty
            _EndDate_TbDetailHistoryModiriat = String.Empty
            _Year_TbDetailHistoryModiriat = 0
            _Month_TbDetailHistoryModiriat = 0
            _Day_TbDetailHistoryModiriat = 0
            _SnHokm_TbDetailHistoryModiriat = String.Empty
            _DateHokm_TbDetailHistoryModiriat = String.Empty
            _Ostan_TbDetailHistoryModiriat = String.Empty
            _Region_TbDetailHistoryModiriat = String.Empty
            _DateModified_TbDetailHistoryModiriat = String.Empty

            _Update_SnHokm_TbDetailHistoryModiriat = ClsGlobal._Updated._No
            _Update_DateHokm_TbDetailHistoryModiriat = ClsGlobal._Updated._No
            _Update_Ostan_TbDetailHistoryModiriat = ClsGlobal._Updated._No
            _Update_Region_TbDetailHistoryModiriat = ClsGlobal._Updated._No
        End Sub
    End Class

End Class
