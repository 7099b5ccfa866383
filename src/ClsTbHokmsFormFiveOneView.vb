''' <summary>
''' Describes an in-memory table of hokm rows and the SQL column list that fills it. The constructor
''' calls _BuildTable, which fixes the table name and adds 55 columns. The shared _GetSqlCommand
''' returns a comma-separated list of 55 select expressions over the Tb34 alias, each aliased to one
''' of those column names, so a query built from it yields rows whose fields line up with this
''' schema by name. The nested InfoTable carries one record's values, filter dates, a Selection mode
''' and per-field _Update_ flags. Selection, InfoTable and the two filter constants are not read by
''' any code in this class.
''' </summary>
Public Class ClsTbHokmsFormFiveOneView
    Inherits DataTable
    ''' <summary>
    ''' Assigned to TableName in _BuildTable, so every instance carries this name, and lookups by
    ''' name in a DataSet resolve to it.
    ''' </summary>
    Public Const _TablesName As String = "TbHokmsFormFiveOneView"

    'Filter
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"

#Region "SubNew"
    ''' <summary>
    ''' Calling _BuildTable here gives each new instance its full schema before any rows can be
    ''' added; calling _BuildTable again on the same instance would fail with a DataTable
    ''' DuplicateNameException, because the columns already exist.
    ''' </summary>
    Public Sub New()
        Call _BuildTable()
    End Sub
#End Region

    ''' <summary>
    ''' Members have no explicit values, so they are numbered from 0 in declaration order: None is
    ''' 0, SelectLast is 1 and _For_Current_Vaghfe_Holm is 7. Inserting a member in the middle
    ''' shifts every later value, which matters wherever these are stored or compared as numbers.
    ''' </summary>
    Public Enum Selection
        None
        SelectLast
        SelectAyandeh
        Serial
        SelectLastSanavat
        Sorted
        BetweenTime
        _For_Current_Vaghfe_Holm
    End Enum

#Region "_InfoTable"
    ''' <summary>
    ''' Plain field container for one record with no behaviour of its own. Strings start as
    ''' String.Empty and numbers as 0, so an untouched instance holds neutral values rather than
    ''' Nothing. _DtStart, _DtEnd and _Selection describe a query rather than a row, and there are
    ''' no Rank or RankPast fields even though the table has those columns.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' The date fields are kept as strings, not DateTime, matching the String-typed columns
        ''' that _BuildTable creates.
        ''' </summary>
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty

        Public _DtSodor As String = String.Empty
        Public _Goroh As Integer = 0
        Public _Goroh_Past As Integer = 0
        Public _Rotbe As Integer = 0
        Public _Post As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _Reshte_Madrak As String = String.Empty
        Public _Reshteh_Shoghli As String = String.Empty
        Public _Maghta As String = String.Empty
        Public _RASTEH As String = String.Empty
        Public _Sal As Integer = 0
        Public _Mah As Integer = 0
        Public _Roz As Integer = 0
        ''' <summary>
        ''' These enum fields are initialised with the literal 0, which is the zero-valued member of
        ''' each ClsGlobal enum whatever that member is named. _State instead names
        ''' ClsGlobal._StateHokm._None explicitly.
        ''' </summary>
        Public _TypeHokm As ClsGlobal._TypeHokm = 0
        Public _Serial As Integer = 0
        Public _State As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _SnHokm As String = String.Empty
        Public _SnPost As String = String.Empty
        Public _TypeEstekhdam As Integer = 0
        Public _Vahed As String = String.Empty
        Public _Mantagheh As String = String.Empty
        Public _Ostan As String = String.Empty
        Public _TypeIsar As Integer = 0
        Public _HozorJebhe As Integer = 0
        Public _JanbAZI As Integer = 0
        Public _Azaadegi As Integer = 0
        Public _olad As Integer = 0
        Public _Sharh As String = String.Empty
        Public _Taahol As ClsGlobal._Taahol = 0
        Public _GorohTashvighi As Integer = 0
        Public _GorohErfaghi As Integer = 0
        ''' <summary>
        ''' The Id fields are Long, wide enough for 64-bit key values. _Id_TbHokms, _Id_TbPrs,
        ''' _Id_TbUser and _ID_TbHBedehiKosor have no _Update_ counterpart below.
        ''' </summary>
        Public _Id_Edit As Long = 0
        Public _Id_TbHokms As Long = 0
        Public _Id_TbPrs As Long = 0
        ''' <summary>
        ''' The Double fields begin at 0.0. The experience parts _SalExp, _MahExp and _RozExp below
        ''' are Long, while _Sal, _Mah and _Roz above are Integer.
        ''' </summary>
        Public _Zarib_Sanavati As Double = 0.0
        Public _Zarib_Sanavati_Basij As Double = 0.0
        Public _Paye As Integer = 0
        Public _Id_TbUser As Long = 0
        Public _ID_TbHBedehiKosor As Long = 0
        ''' <summary>
        ''' Defaults to Selection.None, which is the value 0 under the numbering of the enum above.
        ''' </summary>
        Public _Selection As Selection = Selection.None
        Public _Id_TbHokms_Transfer As Long = 0
        Public _SalExp As Long = 0
        Public _MahExp As Long = 0
        Public _RozExp As Long = 0
        Public _RotbeHerfei As Long = 0
        Public _TabagheTashvighi As Long = 0
        Public _Grade As Long = 0
        Public _NesbatByIsargar As Long = 0
        Public _StatusIsargari As Long = 0
        Public _RotbePast As Long = 0
        Public _RotbeHerfeiPast As Long = 0
        Public _GradePast As Long = 0
        Public _DtRegister As String = String.Empty

        ''' <summary>
        ''' Most value fields have a matching _Update_ flag, all set explicitly to
        ''' ClsGlobal._Updated._No. _Update_DtEjra has no DtEjra value field in this class.
        ''' </summary>
        Public _Update_Paye As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEjra As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Goroh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Goroh_Past As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Reshte_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Maghta As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RASTEH As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Reshteh_Shoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sal As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mah As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Roz As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_State As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Taahol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnPost As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeEstekhdam As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Vahed As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mantagheh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Ostan As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_HozorJebhe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_JanbAZI As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Azaadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_olad As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sharh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GorohTashvighi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GorohErfaghi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Zarib_Sanavati As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Zarib_Sanavati_Basij As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SalExp As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MahExp As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RozExp As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TabagheTashvighi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Grade As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NesbatByIsargar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StatusIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbePast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfeiPast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradePast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtRegister As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Unlike the other flags, this one has no initializer, so it starts at the default value 0
        ''' of ClsGlobal._Updated, whichever member that is.
        ''' </summary>
        Public _Update_Id_Edit As ClsGlobal._Updated

    End Class
#End Region

#Region "_BuildTable"
    ''' <summary>
    ''' Public so it can be called from outside, but the constructor already runs it once.
    ''' Columns.Add with only a name creates String-typed columns, so numeric fields such as Goroh
    ''' or Paye hold text and callers must convert them.
    ''' </summary>
    Public Sub _BuildTable()
        ' The name is set before any column is added.
        TableName = _TablesName

        ' The column names here must stay equal to the aliases produced by _GetSqlCommand.
        ' DataTable name lookup ignores case, so ID_Edit and ID_TbUser still match as written.
        Columns.Add("DtEjra")
        Columns.Add("DtSodor")
        Columns.Add("Goroh")
        Columns.Add("Goroh_Past")
        ' The column is named RotbeShoghli, while the matching InfoTable field is _Rotbe.
        Columns.Add("RotbeShoghli")
        Columns.Add("Post")
        Columns.Add("Madrak")
        Columns.Add("Reshte_Madrak")
        Columns.Add("Maghta")
        Columns.Add("RASTEH")
        Columns.Add("Reshteh_Shoghli")
        Columns.Add("Sal")
        Columns.Add("Mah")
        Columns.Add("Roz")
        Columns.Add("TypeHokm")
        Columns.Add("Serial")
        Columns.Add("State")
        Columns.Add("Taahol")
        Columns.Add("SnHokm")
        Columns.Add("SnPost")
        Columns.Add("TypeEstekhdam")
        Columns.Add("Vahed")
        Columns.Add("Mantagheh")
        Columns.Add("Ostan")
        Columns.Add("TypeIsar")
        Columns.Add("HozorJebhe")
        Columns.Add("JanbAZI")
        Columns.Add("Azaadegi")
        Columns.Add("olad")
        Columns.Add("Sharh")
        Columns.Add("GorohTashvighi")
        Columns.Add("GorohErfaghi")
        Columns.Add("ID_Edit")
        Columns.Add("Id_TbHokms")
        Columns.Add("Id_TbPrs")
        Columns.Add("Zarib_Sanavati")
        Columns.Add("Zarib_Sanavati_Basij")
        Columns.Add("Paye")
        Columns.Add("ID_TbUser")
        Columns.Add("ID_TbHBedehiKosor")
        Columns.Add("Id_TbHokms_Transfer")
        Columns.Add("SalExp")
        Columns.Add("MahExp")
        Columns.Add("RozExp")
        Columns.Add("RotbeHerfei")
        Columns.Add("TabagheTashvighi")
        Columns.Add("Grade")
        Columns.Add("NesbatByIsargar")
        Columns.Add("StatusIsargari")
        Columns.Add("RotbePast")
        Columns.Add("RotbeHerfeiPast")
        Columns.Add("GradePast")
        ' Rank and RankPast exist only as columns and in the select list; InfoTable has no fields
        ' for them.
        Columns.Add("Rank")
        Columns.Add("RankPast")
        Columns.Add("DtRegister")
    End Sub
#End Region

#Region "GetSqlCommand"
    ''' <summary>
    ''' Returns only the column expressions: no SELECT keyword, no FROM clause. Every expression
    ''' refers to the alias Tb34, so the caller's query must bind a table under that alias. The last
    ''' item has no trailing comma, so " FROM ..." can be appended directly. Each branch emits 55
    ''' items, one for each column added in _BuildTable.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty
        ' The first branch is taken only for _TypeDataBase.Network or
        ' _TypeDataBase.Local_SqlExperss. Every other database type takes the Else branch, which
        ' returns plain "column as alias" text.
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' Each call receives the physical column as its first argument and the alias as its
            ' second, with the same fixed _Select_Hedear, False, "", False settings throughout.
            ' Its result is followed by a comma, except for the last item.
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col332", "DtEjra", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col333", "DtSodor", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col334", "Goroh", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col366", "Goroh_Past", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col335", "RotbeShoghli", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col336", "Post", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col337", "Madrak", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col338", "Reshte_Madrak", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col339", "Maghta", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col340", "RASTEH", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col341", "Reshteh_Shoghli", _TypeItem._Select_Hedear, False, "", False) & ","
            ' Mah (Col343) comes before Sal (Col342) here, the reverse of their order in
            ' _BuildTable. This is harmless when rows are matched by alias name, but a loader that
            ' matched by position would put the two values in each other's columns.
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col343", "Mah", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col342", "Sal", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col344", "Roz", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col345", "TypeHokm", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col346", "Serial", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col347", "State", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col348", "Taahol", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col349", "SnHokm", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col350", "SnPost", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col351", "TypeEstekhdam", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col352", "Vahed", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col353", "Mantagheh", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col354", "Ostan", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col355", "TypeIsar", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col356", "HozorJebhe", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col357", "JanbAZI", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col358", "Azaadegi", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col359", "olad", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col360", "Sharh", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col361", "GorohTashvighi", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col362", "GorohErfaghi", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col363", "ID_Edit", _TypeItem._Select_Hedear, False, "", False) & ","
            ' Id_TbHokms (Col364) is the only column in this branch emitted as raw "column as
            ' alias" text instead of going through _GetString_DecryptByPassPhrase.
            _Sql &= "Tb34.Col364 as Id_TbHokms,"
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col627", "Zarib_Sanavati", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col989", "Zarib_Sanavati_Basij", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col827", "Paye", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col843", "ID_TbUser", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col845", "ID_TbHBedehiKosor", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col851", "Id_TbHokms_Transfer", _TypeItem._Select_Hedear, False, "", False) & ","
            ' Id_TbPrs (Col365) sits after Id_TbHokms_Transfer here, while in _BuildTable it
            ' follows Id_TbHokms directly. The alias is what keeps it tied to the correct column.
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col365", "Id_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col978", "SalExp", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col979", "MahExp", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col980", "RozExp", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col981", "RotbeHerfei", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col982", "TabagheTashvighi", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col983", "Grade", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col984", "NesbatByIsargar", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col985", "StatusIsargari", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col986", "RotbePast", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col987", "RotbeHerfeiPast", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col988", "GradePast", _TypeItem._Select_Hedear, False, "", False) & ","
            ' Rank is Col2145 and RankPast is Col2146 in both branches. Only their order in the
            ' list differs between the two branches.
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col2145", "Rank", _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col2146", "RankPast", _TypeItem._Select_Hedear, False, "", False) & ","
            ' This is the final item, so no comma is appended.
            _Sql &= _GetString_DecryptByPassPhrase("Tb34.Col990", "DtRegister", _TypeItem._Select_Hedear, False, "", False)
        Else
            ' This branch maps the same physical columns to the same aliases as the branch above,
            ' with no wrapping call. For example, Col332 becomes the DtEjra field in both
            ' branches.
            _Sql &= "Tb34.Col332 as DtEjra,"
            _Sql &= "Tb34.Col333 as DtSodor,"
            _Sql &= "Tb34.Col334 as Goroh,"
            _Sql &= "Tb34.Col366 as Goroh_Past,"
            _Sql &= "Tb34.Col335 as RotbeShoghli,"
            _Sql &= "Tb34.Col336 as Post,"
            _Sql &= "Tb34.Col337 as Madrak,"
            _Sql &= "Tb34.Col338 as Reshte_Madrak,"
            _Sql &= "Tb34.Col339 as Maghta,"
            _Sql &= "Tb34.Col340 as RASTEH,"
            _Sql &= "Tb34.Col341 as Reshteh_Shoghli,"
            ' The Mah-before-Sal order matches the first branch, so both variants return the
            ' columns in the same order.
            _Sql &= "Tb34.Col343 as Mah,"
            _Sql &= "Tb34.Col342 as Sal,"
            _Sql &= "Tb34.Col344 as Roz,"
            _Sql &= "Tb34.Col345 as TypeHokm,"
            _Sql &= "Tb34.Col346 as Serial,"
            _Sql &= "Tb34.Col347 as State,"
            _Sql &= "Tb34.Col348 as Taahol,"
            _Sql &= "Tb34.Col349 as SnHokm,"
            _Sql &= "Tb34.Col350 as SnPost,"
            _Sql &= "Tb34.Col351 as TypeEstekhdam,"
            _Sql &= "Tb34.Col352 as Vahed,"
            _Sql &= "Tb34.Col353 as Mantagheh,"
            _Sql &= "Tb34.Col354 as Ostan,"
            _Sql &= "Tb34.Col355 as TypeIsar,"
            _Sql &= "Tb34.Col356 as HozorJebhe,"
            _Sql &= "Tb34.Col357 as JanbAZI,"
            _Sql &= "Tb34.Col358 as Azaadegi,"
            _Sql &= "Tb34.Col359 as olad,"
            _Sql &= "Tb34.Col360 as Sharh,"
            _Sql &= "Tb34.Col361 as GorohTashvighi,"
            _Sql &= "Tb34.Col362 as GorohErfaghi,"
            _Sql &= "Tb34.Col363 as ID_Edit,"
            ' Identical text to the first branch, since Id_TbHokms is emitted raw in both.
            _Sql &= "Tb34.Col364 as Id_TbHokms,"
            _Sql &= "Tb34.Col627 as Zarib_Sanavati,"
            _Sql &= "Tb34.Col989 as Zarib_Sanavati_Basij,"
            _Sql &= "Tb34.Col827 as Paye,"
            _Sql &= "Tb34.Col843 as ID_TbUser,"
            _Sql &= "Tb34.Col845 as ID_TbHBedehiKosor,"
            _Sql &= "Tb34.Col851 as Id_TbHokms_Transfer,"
            _Sql &= "Tb34.Col365 as Id_TbPrs,"
            _Sql &= "Tb34.Col978 as SalExp,"
            _Sql &= "Tb34.Col979 as MahExp,"
            _Sql &= "Tb34.Col980 as RozExp,"
            _Sql &= "Tb34.Col981 as RotbeHerfei,"
            _Sql &= "Tb34.Col982 as TabagheTashvighi,"
            _Sql &= "Tb34.Col983 as Grade,"
            _Sql &= "Tb34.Col984 as NesbatByIsargar,"
            _Sql &= "Tb34.Col985 as StatusIsargari,"
            _Sql &= "Tb34.Col986 as RotbePast,"
            _Sql &= "Tb34.Col987 as RotbeHerfeiPast,"
            _Sql &= "Tb34.Col988 as GradePast,"
            ' In this branch RankPast is listed before Rank, the opposite of the first branch, so
            ' the column order differs between database types while the aliases stay the same.
            _Sql &= "Tb34.Col2146 as RankPast,"
            _Sql &= "Tb34.Col2145 as Rank,"
            ' Ends without a comma, consistent with the last item of the first branch.
            _Sql &= "Tb34.Col990 as DtRegister"
        End If
        ' If neither branch added text, the result would be empty, but both branches always append
        ' all 55 items.
        Return _Sql
    End Function
#End Region
End Class
