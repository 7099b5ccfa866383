' Describes an in-memory table of detail rows and the SQL column list that fills it. The constants
' name every column. BuildTable, run from the constructor, adds typed columns with defaults and
' then a run of Code/Score/Fi columns whose count comes from a global lookup. GetSqlCommand builds
' the matching select list over Tb31. Depending on the current database type, it either wraps each
' column with the decryption helper or aliases it directly, and then appends the ClsTbHokms column
' list in the matching mode. InfoTable is a separate value holder for one row, with change flags
' for some of its fields.
Imports misarel.ClsGlobal

Public Class ClsTbDBedehiKosor_ByBaseHokm_View
    Inherits DataTable

    ''' <summary>
    ''' The constructor builds the schema at once, so every instance already has all its columns.
    ''' Calling BuildTable a second time on the same instance would add names already present, and
    ''' the DataColumnCollection would throw.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' The column-name constants double as the aliases GetSqlCommand writes into its select list.
    ''' Renaming one here without changing the matching alias puts the query result and this table's
    ''' column out of step.
    ''' </summary>
    Public Const _TablesName As String = "TbDBedehiKosorData"
    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Sharhe As String = "Sharhe"
    Public Const _sal_TbDBedehiKosor As String = "sal_TbDBedehiKosor"
    Public Const _mah_TbDBedehiKosor As String = "mah_TbDBedehiKosor"
    Public Const _roz_TbDBedehiKosor As String = "roz_TbDBedehiKosor"
    Public Const _roz_Erfaghi_TbDBedehiKosor As String = "Roz_Erfaghi_TbDBedehiKosor"
    Public Const _Type As String = "Type"
    ''' <summary>
    ''' The constant's name says DtTimeModified, but the column it names is DtTime_TbDBedehiKosor,
    ''' so code should go through the constant rather than typing either spelling.
    ''' </summary>
    Public Const _DtTimeModified_TbDBedehiKosor As String = "DtTime_TbDBedehiKosor"
    Public Const _ID_Log_TbDBedehiKosor As String = "ID_Log_TbDBedehiKosor"
    Public Const _Sn_Govahi As String = "Sn_Govahi"
    Public Const _Dt_Sodor_Govahi As String = "Dt_Sodor_Govahi"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbDBedehiKosor_Transfer As String = "ID_TbDBedehiKosor_Transfer"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _Mabna As String = "Mabna"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _Nerkh As String = "Nerkh"
    Public Const _Sahm_Karfarma As String = "Sahm_Karfarma"

    ''' <summary>
    ''' These three are prefixes, not full names: BuildTable appends a running index to give Code1,
    ''' Score1, Fi1, Code2 and so on.
    ''' </summary>
    Public Const _Fi As String = "Fi"
    Public Const _Score As String = "Score"
    Public Const _Code As String = "Code"


    Public Sub BuildTable()
        TableName = _TablesName


        ' Only the ID column gets no DefaultValue, so a row made with NewRow holds DBNull there
        ' until it is set. The Long columns below start at 0 and the String columns at an empty
        ' string.
        Dim Column As New DataColumn(_ID_TbDBedehiKosor, GetType(Long))
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbHBedehiKosor, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_DtStart, GetType(String))
        Column.DefaultValue = ""
        Columns.Add(Column)
        Column = New DataColumn(_DtEnd, GetType(String))
        Column.DefaultValue = ""
        Columns.Add(Column)
        Column = New DataColumn(_Sharhe, GetType(String))
        Column.DefaultValue = ""
        Columns.Add(Column)
        Column = New DataColumn(_sal_TbDBedehiKosor, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_mah_TbDBedehiKosor, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_roz_TbDBedehiKosor, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Type, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_DtTimeModified_TbDBedehiKosor, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)

        Column = New DataColumn(_ID_Log_TbDBedehiKosor, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Sn_Govahi, GetType(String))
        Column.DefaultValue = ""
        Columns.Add(Column)
        Column = New DataColumn(_Dt_Sodor_Govahi, GetType(String))
        Column.DefaultValue = ""
        Columns.Add(Column)

        Column = New DataColumn(_ID_TbUser, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbDBedehiKosor_Transfer, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)


        Column = New DataColumn(_Mabna, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)

        Column = New DataColumn(_Sahm_Mostakhdem, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Nerkh, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_FiGhest, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_TedadGhest, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Sahm_Karfarma, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)

        ' The number of Code/Score/Fi groups is read once, at construction, from the global
        ' function called with 0 and "0", and a result of 0 or less adds no groups. For a result
        ' of 2 the table gains Code1, Score1, Fi1, Code2, Score2, Fi2, in that order. Columns.Add
        ' with only a name creates String columns, so these values are held as text.
        For i As Integer = 1 To _GetCodePardakht_For_Position_Contain_bedehi(0, CStr(0))
            Columns.Add(_Code & i)
            Columns.Add(_Score & i)
            Columns.Add(_Fi & i)
        Next

    End Sub
    ''' <summary>
    ''' InfoTable holds one row's values as plain fields, defaulting to 0 and empty strings like the
    ''' table columns. It is not bound to a DataRow, so copying values between the two is left to
    ''' the code that uses it.
    ''' </summary>
    Public Class InfoTable

        Public _ID_TbPrs As Long = 0
        Public _ID_TbDBedehiKosor As Long = 0
        Public _ID_TbHBedehiKosor As Long = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Sharhe As String = String.Empty
        Public _sal_TbDBedehiKosor As Long = 0
        Public _mah_TbDBedehiKosor As Long = 0
        Public _Roz_TbDBedehiKosor As Long = 0
        Public _Type As Long = 0
        Public _DtTimeModified_TbDBedehiKosor As Long = 0
        Public _ID_Log_TbDBedehiKosor As Long = 0
        Public _Sn_Govahi As String = String.Empty
        Public _Dt_Sodor_Govahi As String = String.Empty
        Public _ID_TbUser As Long = 0
        Public _ID_TbDBedehiKosor_Transfer As Long = 0
        Public _ID_TbHokms As Long = 0
        Public _Mabna As Long = 0
        Public _Sahm_Mostakhdem As Long = 0
        Public _Nerkh As Long = 0
        Public _FiGhest As Long = 0
        Public _TedadGhest As Long = 0
        Public _Sahm_Karfarma As Long = 0


        ''' <summary>
        ''' Every change flag starts at _Updated._No and the log selection at _No_Logged. Only the
        ''' fields listed here have a flag, so the other fields have none to set.
        ''' </summary>
        Public _selection As _Selection_Log = _Selection_Log._No_Logged
        Public _Update_Sharhe As _Updated = _Updated._No
        Public _Update_sal_TbDBedehiKosor As _Updated = _Updated._No
        Public _Update_mah_TbDBedehiKosor As _Updated = _Updated._No
        Public _Update_Roz_TbDBedehiKosor As _Updated = _Updated._No
        Public _Update_Type As _Updated = _Updated._No
        Public _Update_ID_Log_TbDBedehiKosor As _Updated = _Updated._No
        Public _Update_Sahm_Mostakhdem As _Updated = _Updated._No
        Public _Update_FiGhest As _Updated = _Updated._No
        Public _Update_TedadGhest As _Updated = _Updated._No

        Public _Update_Sahm_Karfarma As _Updated = _Updated._No
        Public _Update_Sn_Govahi As _Updated = _Updated._No
        Public _Update_Dt_Sodor_Govahi As _Updated = _Updated._No
    End Class


    ''' <summary>
    ''' Returns only the comma-separated column part of a SELECT, with no SELECT keyword or FROM
    ''' clause. The surrounding query must therefore supply a source aliased Tb31, plus whatever the
    ''' ClsTbHokms list refers to.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim sb As String = String.Empty
        ' Network and Local_SqlExperss read through the decryption helper, and every other value
        ' of _Current_DataBase takes the plain-alias branch below.
        If _Current_DataBase = _TypeDataBase.Network _
            Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

            ' The key column is aliased directly in both branches and never goes through the
            ' decryption helper.
            sb &= "Tb31.Col294 as ID_TbDBedehiKosor,"
            ' Each helper call gets the source column and the alias constant and returns one
            ' select item without a separator, so the comma is added here. The last item before
            ' the ClsTbHokms part is the only one without it.
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col295", _ID_TbHBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col296", _DtStart, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col297", _DtEnd, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col298", _Sharhe, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col299", _sal_TbDBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col300", _mah_TbDBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col301", _roz_TbDBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col302", _Type, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col303", _ID_Log_TbDBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col530", _Sn_Govahi, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col531", _Dt_Sodor_Govahi, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col840", _ID_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col852", _ID_TbDBedehiKosor_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col625", _Mabna, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col620", _Sahm_Mostakhdem, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col623", _Nerkh, _TypeItem._Select_Hedear, False, "", False) & ","

            sb &= _GetString_DecryptByPassPhrase("Tb31.Col621", _FiGhest, _TypeItem._Select_Hedear, False, "", False) & ","
            sb &= _GetString_DecryptByPassPhrase("Tb31.Col622", _TedadGhest, _TypeItem._Select_Hedear, False, "", False) & ","

            sb &= _GetString_DecryptByPassPhrase("Tb31.Col1078", _Sahm_Karfarma, _TypeItem._Select_Hedear, False, "", False)
            ' The ClsTbHokms columns are requested in the mode that matches this branch: decrypted
            ' here, caption aliases in the plain branch.
            sb &= "," & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
        Else
            ' The aliases written as literals here must spell the same names as the constants; for
            ' example, Col301 must come out as roz_TbDBedehiKosor.
            sb &= "Tb31.Col294 as ID_TbDBedehiKosor,"
            sb &= "Tb31.Col295 as ID_TbHBedehiKosor,"
            sb &= "Tb31.Col296 as DtStart,"
            sb &= "Tb31.Col297 as DtEnd,"
            sb &= "Tb31.Col298 as Sharhe,"
            sb &= "Tb31.Col299 as sal_TbDBedehiKosor,"
            sb &= "Tb31.Col300 as mah_TbDBedehiKosor,"
            sb &= "Tb31.Col301 as roz_TbDBedehiKosor,"
            sb &= "Tb31.Col302 as Type,"
            sb &= "Tb31.Col303 as ID_Log_TbDBedehiKosor,"
            sb &= "Tb31.Col530 as Sn_Govahi,"
            sb &= "Tb31.Col531 as Dt_Sodor_Govahi,"
            sb &= "Tb31.Col840 as ID_TbUser,"
            sb &= "Tb31.Col852 as ID_TbDBedehiKosor_Transfer,"
            sb &= "Tb31.Col625 as Mabna,"
            sb &= "Tb31.Col620 as Sahm_Mostakhdem,"
            sb &= "Tb31.Col623 as Nerkh,"
            sb &= "Tb31.Col621 as FiGhest,"
            sb &= "Tb31.Col622 as TedadGhest,"
            sb &= "Tb31.Col1078 as Sahm_Karfarma"
            sb &= "," & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
        End If
        Return sb
    End Function

End Class
