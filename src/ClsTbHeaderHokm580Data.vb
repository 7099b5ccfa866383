''' <summary>
''' In-memory table for decree headers. The shared members translate between three names for each
''' field: the logical name used as the DataTable column and SQL alias, the ColNNNN storage column,
''' and the display caption. Adding a field means touching the constants, _BuildTable, _GetCaption,
''' _AddColumns, _GetString_Value and every branch of _GetSqlCommand.
''' </summary>
Public Class ClsTbHeaderHokm580Data
    Inherits DataTable

#Region "TableName"
    ''' <summary>
    ''' Used as the DataTable name. The SQL text in _GetSqlCommand repeats the same value as a
    ''' literal prefix.
    ''' </summary>
    Public Const _TablesName As String = "Tb85"
#End Region

#Region "RealColumns"

    ''' <summary>
    ''' The logical names are used three ways in this class. They are the DataTable column names
    ''' added in _BuildTable, the Case keys that _GetCaption and _AddColumns match after trimming,
    ''' and the aliases that the select modes of _GetSqlCommand give to storage columns.
    ''' ID_TbHeaderHokm580 is the only field that both decrypt select modes read plainly, without
    ''' the ClsGlobal decrypt call, and the insert list of _GetSqlCommand leaves it out.
    ''' </summary>
    Public Const _ID_TbHeaderHokm580 As String = "ID_TbHeaderHokm580"
    ''' <summary>
    ''' ID_TbPrs, ID_TbH580, ID_TbUser and the transfer ID are Int64 columns in the DataTable and
    ''' Long fields in InfoTable, where ID_TbPrs is spelled _Id_TbPrs. Unlike the row ID, all four
    ''' are in the insert list and go through the decrypt call in both decrypt select modes, with
    ''' the "long" type word.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_TbUser As String = "ID_TbUser"
    ''' <summary>
    ''' The by-caption select reads this column without COALESCE, so a NULL in storage reaches the
    ''' caller as NULL. It does not arrive as the 0 that the DataTable default and the InfoTable
    ''' field start with.
    ''' </summary>
    Public Const _ID_TbHeaderHokm580_Transfer As String = "ID_TbHeaderHokm580_Transfer"


    ''' <summary>
    ''' The value is spelled with a lower-case "s" in "Dtstart". The string literals in
    ''' _GetSqlCommand use the same spelling, so both must change together.
    ''' </summary>
    Public Const _DtStart_TbHeaderHokm580 As String = "Dtstart_TbHeaderHokm580"
    ''' <summary>
    ''' DtEnd comes before DtStart in every column list _GetSqlCommand builds, insert and select
    ''' alike, although _BuildTable adds the start date first. Code that reads a result by position
    ''' has to follow the list order rather than the DataTable's column order.
    ''' </summary>
    Public Const _DtEnd_TbHeaderHokm580 As String = "DtEnd_TbHeaderHokm580"
    ''' <summary>
    ''' Per is an Int32 column here and an Integer field in InfoTable. The by-caption select wraps
    ''' its storage column in COALESCE, so a NULL arrives as 0, the same value the DataTable default
    ''' gives a new local row.
    ''' </summary>
    Public Const _Per_TbHeaderHokm580 As String = "Per_TbHeaderHokm580"
    ''' <summary>
    ''' Tabaghe, RotbeShoghli, PerfectTalent, RotbeHerfei, GradeRotbe, Course, Raste and
    ''' Post_Maghamat each have a _Hokm_ partner with its own storage column, caption and entry in
    ''' every list. The eight plain members are Int32 in the DataTable. Their partners are Int64,
    ''' except Post_Maghamat_Hokm, which stays Int32.
    ''' </summary>
    Public Const _Tabaghe_TbHeaderHokm580 As String = "Tabaghe_TbHeaderHokm580"
    Public Const _RotbeShoghli_TbHeaderHokm580 As String = "RotbeShoghli_TbHeaderHokm580"
    Public Const _PerfectTalent_TbHeaderHokm580 As String = "PerfectTalent_TbHeaderHokm580"
    ''' <summary>
    ''' Post is a String column and the decrypt select modes read it with the "string" type word.
    ''' InfoTable also carries a separate _ID_TbPost string field, which has no column constant in
    ''' this class.
    ''' </summary>
    Public Const _Post_TbHeaderHokm580 As String = "Post_TbHeaderHokm580"
    ''' <summary>
    ''' MSum has a partner, MSum_Hokm, but unlike the other _Hokm_ partners that partner has no
    ''' storage column. In the by-caption select MSum itself is wrapped in COALESCE, so a NULL
    ''' arrives as 0.
    ''' </summary>
    Public Const _MSum_TbHeaderHokm580 As String = "MSum_TbHeaderHokm580"
    ''' <summary>
    ''' Sal is declared Int64 in the DataTable and Long in InfoTable, unlike the Int32 fields around
    ''' it. The by-caption select also coalesces it to 0.
    ''' </summary>
    Public Const _Sal_TbHeaderHokm580 As String = "Sal_TbHeaderHokm580"
    Public Const _Raste_TbHeaderHokm580 As String = "Raste_TbHeaderHokm580"
    ''' <summary>
    ''' Type is read without COALESCE in the by-caption select, so a NULL can come through. Its
    ''' InfoTable field has no initializer and therefore starts at the Integer default of 0.
    ''' </summary>
    Public Const _Type_TbHeaderHokm580 As String = "Type_TbHeaderHokm580"
    ''' <summary>
    ''' ChildNo and Show_None_Calc are both coalesced to 0 in the by-caption select. Each has an
    ''' _Update_ flag in InfoTable that starts at _No.
    ''' </summary>
    Public Const _ChildNo_TbHeaderHokm580 As String = "ChildNo_TbHeaderHokm580"
    Public Const _Show_None_Calc_TbHeaderHokm580 As String = "Show_None_Calc_TbHeaderHokm580"
    ''' <summary>
    ''' The plain Course column is not coalesced in the by-caption select, while its _Hokm_ partner
    ''' is. A NULL therefore reaches only the plain one as NULL.
    ''' </summary>
    Public Const _Course_TbHeaderHokm580 As String = "Course_TbHeaderHokm580"
    ''' <summary>
    ''' TypeEstekhdam and TypeIsar have no _Hokm_ constant here. _GetString_Value sends the enum's
    ''' _Hokm_ members for them to these plain storage columns. Both are read without COALESCE in
    ''' the by-caption select.
    ''' </summary>
    Public Const _TypeEstekhdam_TbHeaderHokm580 As String = "TypeEstekhdam_TbHeaderHokm580"
    Public Const _TypeIsar_TbHeaderHokm580 As String = "TypeIsar_TbHeaderHokm580"
    Public Const _RotbeHerfei_TbHeaderHokm580 As String = "RotbeHerfei_TbHeaderHokm580"
    ''' <summary>
    ''' Score is Int32 in the DataTable but Long in InfoTable. Its _Update_ flag is declared first
    ''' among the flags, ahead of the others, which follow the value fields' order.
    ''' </summary>
    Public Const _Score_TbHeaderHokm580 As String = "Score_TbHeaderHokm580"
    Public Const _GradeRotbe_TbHeaderHokm580 As String = "GradeRotbe_TbHeaderHokm580"
    Public Const _Tabaghe_Hokm_TbHeaderHokm580 As String = "Tabaghe_Hokm_TbHeaderHokm580"
    Public Const _RotbeShoghli_Hokm_TbHeaderHokm580 As String = "RotbeShoghli_Hokm_TbHeaderHokm580"
    Public Const _PerfectTalent_Hokm_TbHeaderHokm580 As String = "PerfectTalent_Hokm_TbHeaderHokm580"
    Public Const _RotbeHerfei_Hokm_TbHeaderHokm580 As String = "RotbeHerfei_Hokm_TbHeaderHokm580"
    Public Const _GradeRotbe_Hokm_TbHeaderHokm580 As String = "GradeRotbe_Hokm_TbHeaderHokm580"
    Public Const _DarsadZarib_TbHeaderHokm580 As String = "DarsadZarib_TbHeaderHokm580"
    Public Const _Course_Hokm_TbHeaderHokm580 As String = "Course_Hokm_TbHeaderHokm580"
    Public Const _Raste_Hokm_TbHeaderHokm580 As String = "Raste_Hokm_TbHeaderHokm580"
    ''' <summary>
    ''' Load_From_Personli is an Int32 column that the by-caption select reads without COALESCE. The
    ''' DataTable default of 0 therefore holds only for rows added locally, not for values read from
    ''' storage.
    ''' </summary>
    Public Const _Load_From_Personli_TbHeaderHokm580 As String = "Load_From_Personli_TbHeaderHokm580"
    Public Const _Post_Maghamat_TbHeaderHokm580 As String = "Post_Maghamat_TbHeaderHokm580"
    Public Const _Post_Maghamat_Hokm_TbHeaderHokm580 As String = "Post_Maghamat_Hokm_TbHeaderHokm580"
    ''' <summary>
    ''' MSum_Hokm exists only in the DataTable and in the select results. _AddColumns maps it to
    ''' "*", _GetCaption and _GetString_Value have no branch for it, and the insert list leaves it
    ''' out. Every select mode except _Select_Source_Without_Caption appends a constant 0 under this
    ''' name.
    ''' </summary>
    Public Const _MSum_Hokm_TbHeaderHokm580 As String = "MSum_Hokm_TbHeaderHokm580"
    Public Const _Score_Vige_TbHeaderHokm580 As String = "Score_Vige_TbHeaderHokm580"

    ''' <summary>
    ''' Both parameter columns are String in the DataTable, start as empty strings there and in
    ''' InfoTable, and are read with the "string" type word. The by-caption select applies no
    ''' COALESCE to either, so a NULL stays NULL.
    ''' </summary>
    Public Const _Calculated_Parameter_TbHeaderHokm580 As String = "Calculated_Parameter_TbHeaderHokm580"
    Public Const _Current_Parameter_TbHeaderHokm580 As String = "Current_Parameter_TbHeaderHokm580"

    ''' <summary>
    ''' Rank and Rank_Hokm come after Raste_Hokm in the logical-name and decrypt select lists. In
    ''' the insert list and the raw ColNNNN select they come after the two parameter columns. A
    ''' positional mapping built for one of these groups does not fit the other.
    ''' </summary>
    Public Const _Rank_TbHeaderHokm580 As String = "Rank_TbHeaderHokm580"
    Public Const _Rank_Hokm_TbHeaderHokm580 As String = "Rank_Hokm_TbHeaderHokm580"

    ''' <summary>
    ''' The logical name starts with an underscore, unlike its neighbours. The select lists use the
    ''' same spelling both as source column and as alias, so a rename has to change the constant and
    ''' those string literals together.
    ''' </summary>
    Public Const _Last_Tadil_Hokm_TbHeaderHokm580 As String = "_Last_Tadil_Hokm_TbHeaderHokm580"
    ''' <summary>
    ''' Unlike its Tadil partner, this logical name has no leading underscore. The two are otherwise
    ''' paired: both are Int64 columns, both are Long in InfoTable, and both get captions built from
    ''' ClsGlobal.GetString_CodePardakht.
    ''' </summary>
    Public Const _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Last_TafavotBandYe98_Hokm_TbHeaderHokm580"

    ''' <summary>
    ''' The two Max_Score_..._Hokm names have captions composed at call time from the payment-code
    ''' text. The decrypt select modes read both with the "Double" type word.
    ''' </summary>
    Public Const _Max_Score_Tadil_Hokm_TbHeaderHokm580 As String = "Max_Score_Tadil_Hokm_TbHeaderHokm580"
    Public Const _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580"

    ''' <summary>
    ''' The plain Max_Score pair are Double columns with their own storage names, Col2142 and
    ''' Col2143. _GetCaption has no case for them, so asking for their captions returns Nothing.
    ''' </summary>
    Public Const _Max_Score_Tadil_TbHeaderHokm580 As String = "Max_Score_Tadil_TbHeaderHokm580"
    Public Const _Max_Score_TafavotBandYe98_TbHeaderHokm580 As String = "Max_Score_TafavotBandYe98_TbHeaderHokm580"

    ''' <summary>
    ''' The DataTable default and the InfoTable initializer for CodePost_Calrorio are both -1. The
    ''' by-caption select, however, wraps the column in COALESCE with 0, so a NULL read from storage
    ''' arrives as 0, not -1.
    ''' </summary>
    Public Const _CodePost_Calrorio_TbHeaderHokm580 As String = "CodePost_Calrorio_TbHeaderHokm580"

    ''' <summary>
    ''' Type_For_Form is a Double column that gets no DefaultValue, while its InfoTable field is a
    ''' Long starting at 0. It is last in every column list it appears in, and the by-caption select
    ''' coalesces it to 0.
    ''' </summary>
    Public Const _Type_For_Form_TbHeaderHokm580 As String = "Type_For_Form_TbHeaderHokm580"

#End Region

#Region "ColumnName"
    ''' <summary>
    ''' Storage column names, one for each logical name above except MSum_Hokm_TbHeaderHokm580,
    ''' which exists only as a computed 0 in selects.
    ''' </summary>
    Public Const _Col_ID_TbHeaderHokm580 As String = "Col1454"

    ''' <summary>
    ''' _AddColumns, _GetString_Value and the insert list of _GetSqlCommand read these storage
    ''' constants. The three source-reading select modes spell the same names as "Tb85.ColNNNN"
    ''' literals, so renaming a storage column means editing the constant and those literals
    ''' together.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col1455"
    Public Const _Col_ID_TbH580 As String = "Col1456"
    Public Const _Col_ID_TbUser As String = "Col1457"
    Public Const _Col_ID_TbHeaderHokm580_Transfer As String = "Col1458"

    Public Const _Col_DtStart_TbHeaderHokm580 As String = "Col1459"
    Public Const _Col_DtEnd_TbHeaderHokm580 As String = "Col1460"
    Public Const _Col_Per_TbHeaderHokm580 As String = "Col1461"
    Public Const _Col_Tabaghe_TbHeaderHokm580 As String = "Col1462"
    Public Const _Col_RotbeShoghli_TbHeaderHokm580 As String = "Col1463"
    ''' <summary>
    ''' PerfectTalent and its _Hokm_ partner use Col2132 and Col2133, while their neighbours are in
    ''' the 14xx range. The numbers do not follow the declaration order, so a storage name cannot be
    ''' worked out from a neighbour's.
    ''' </summary>
    Public Const _Col_PerfectTalent_TbHeaderHokm580 As String = "Col2132"
    Public Const _Col_Post_TbHeaderHokm580 As String = "Col1464"
    Public Const _Col_MSum_TbHeaderHokm580 As String = "Col1465"
    Public Const _Col_Sal_TbHeaderHokm580 As String = "Col1466"
    Public Const _Col_Raste_TbHeaderHokm580 As String = "Col1467"
    Public Const _Col_Type_TbHeaderHokm580 As String = "Col1468"
    Public Const _Col_ChildNo_TbHeaderHokm580 As String = "Col1469"
    Public Const _Col_Show_None_Calc_TbHeaderHokm580 As String = "Col1470"
    Public Const _Col_Course_TbHeaderHokm580 As String = "Col1471"
    Public Const _Col_TypeEstekhdam_TbHeaderHokm580 As String = "Col1472"
    Public Const _Col_TypeIsar_TbHeaderHokm580 As String = "Col1473"
    Public Const _Col_RotbeHerfei_TbHeaderHokm580 As String = "Col1474"
    Public Const _Col_Score_TbHeaderHokm580 As String = "Col1475"
    Public Const _Col_GradeRotbe_TbHeaderHokm580 As String = "Col1476"

    Public Const _Col_Tabaghe_Hokm_TbHeaderHokm580 As String = "Col1477"
    Public Const _Col_RotbeShoghli_Hokm_TbHeaderHokm580 As String = "Col1478"
    Public Const _Col_PerfectTalent_Hokm_TbHeaderHokm580 As String = "Col2133"
    Public Const _Col_RotbeHerfei_Hokm_TbHeaderHokm580 As String = "Col1479"
    Public Const _Col_GradeRotbe_Hokm_TbHeaderHokm580 As String = "Col1480"
    Public Const _Col_DarsadZarib_TbHeaderHokm580 As String = "Col1481"
    Public Const _Col_Course_Hokm_TbHeaderHokm580 As String = "Col1482"
    Public Const _Col_Raste_Hokm_TbHeaderHokm580 As String = "Col1483"
    Public Const _Col_Load_From_Personli_TbHeaderHokm580 As String = "Col1484"
    Public Const _Col_Post_Maghamat_TbHeaderHokm580 As String = "Col1485"
    Public Const _Col_Post_Maghamat_Hokm_TbHeaderHokm580 As String = "Col1486"


    Public Const _Col_Calculated_Parameter_TbHeaderHokm580 As String = "Col1488"
    Public Const _Col_Current_Parameter_TbHeaderHokm580 As String = "Col1489"

    Public Const _Col_Rank_TbHeaderHokm580 As String = "Col1490"
    Public Const _Col_Rank_Hokm_TbHeaderHokm580 As String = "Col1491"

    ''' <summary>
    ''' The _Col_ constant for the Tadil field is named without the extra leading underscore that
    ''' the logical value carries. The constant names follow the _Col_ prefix plus field pattern,
    ''' not the logical string.
    ''' </summary>
    Public Const _Col_Last_Tadil_Hokm_TbHeaderHokm580 As String = "Col1492"
    Public Const _Col_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Col1493"

    Public Const _Col_Max_Score_Tadil_Hokm_TbHeaderHokm580 As String = "Col1494"
    Public Const _Col_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Col1495"

    ''' <summary>
    ''' These two storage columns belong to the plain Max_Score pair. They are in the insert list
    ''' and in every select mode, even though _GetCaption has no case for them.
    ''' </summary>
    Public Const _Col_Max_Score_Tadil_TbHeaderHokm580 As String = "Col2142"
    Public Const _Col_Max_Score_TafavotBandYe98_TbHeaderHokm580 As String = "Col2143"

    Public Const _Col_CodePost_Calrorio_TbHeaderHokm580 As String = "Col2144"

    ''' <summary>
    ''' Col2180 is the last entry of the insert list, of the raw select and of the three select
    ''' modes that end with the MSum_Hokm placeholder, where it sits just before the placeholder.
    ''' </summary>
    Public Const _Col_Type_For_Form_TbHeaderHokm580 As String = "Col2180"
#End Region

    ''' <summary>
    ''' The schema is built in the constructor, so every instance already has all columns and
    ''' defaults before any row is added.
    ''' </summary>
    Sub New()
        ' _BuildTable adds columns by name. Calling it a second time on the same instance would
        ' make DataColumnCollection.Add throw on the first duplicate name, so it is only safe once
        ' per table.
        Call _BuildTable()
    End Sub

    ''' <summary>
    ''' The order of Columns.Add here sets the DataTable's column ordinals. That order differs from
    ''' the order of the constants and from every list in _GetSqlCommand, so rows are filled
    ''' reliably by column name, not by position.
    ''' </summary>
    Sub _BuildTable()

        ' TableName takes the same value that the select lists use as their table prefix.
        Me.TableName = _TablesName

        ' Both dates are String columns, not DateTime columns. The default loop below therefore
        ' gives them an empty string, and the decrypt modes read them with the "string" type word.
        Me.Columns.Add(_DtStart_TbHeaderHokm580, System.Type.GetType("System.String"))
        Me.Columns.Add(_DtEnd_TbHeaderHokm580, System.Type.GetType("System.String"))
        Me.Columns.Add(_Per_TbHeaderHokm580, System.Type.GetType("System.Int32"))

        Me.Columns.Add(_Tabaghe_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_RotbeShoghli_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_PerfectTalent_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Post_TbHeaderHokm580, System.Type.GetType("System.String"))

        ' MSum is the only plain-field column declared as Double in this first group. Per, Tabaghe
        ' and the rank fields around it are Int32.
        Me.Columns.Add(_MSum_TbHeaderHokm580, System.Type.GetType("System.Double"))

        ' The four ID columns added here and the two added a few lines later are Int64, matching
        ' the Long fields of InfoTable. The default loop sets all six to 0.
        Me.Columns.Add(_ID_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_ID_TbPrs, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_Sal_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_Raste_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Type_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_TypeEstekhdam_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_TypeIsar_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_RotbeHerfei_TbHeaderHokm580, System.Type.GetType("System.Int32"))

        Me.Columns.Add(_ID_TbH580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_ID_TbUser, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_ID_TbHeaderHokm580_Transfer, System.Type.GetType("System.Int64"))

        Me.Columns.Add(_Score_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_GradeRotbe_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_ChildNo_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Show_None_Calc_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Course_TbHeaderHokm580, System.Type.GetType("System.Int32"))


        ' Most _Hokm_ columns are Int64, even where their plain partner is Int32. A value copied
        ' from a plain column into its partner widens, and a copy the other way must fit in 32
        ' bits.
        Me.Columns.Add(_Tabaghe_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_RotbeShoghli_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_PerfectTalent_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_RotbeHerfei_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_GradeRotbe_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        ' DarsadZarib is a Double column and has no plain or _Hokm_ partner.
        Me.Columns.Add(_DarsadZarib_TbHeaderHokm580, System.Type.GetType("System.Double"))
        Me.Columns.Add(_Course_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_Raste_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))

        Me.Columns.Add(_Load_From_Personli_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Post_Maghamat_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Post_Maghamat_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        ' MSum_Hokm gets a real DataTable column so that select results, which always carry a 0
        ' under this name, have a place to land. It is added before the default loop, so it also
        ' defaults to 0.
        Me.Columns.Add(_MSum_Hokm_TbHeaderHokm580, System.Type.GetType("System.Double"))


        ' The two parameter columns are the only String columns besides the dates and Post, so
        ' they are the only others the loop gives an empty-string default.
        Me.Columns.Add(_Calculated_Parameter_TbHeaderHokm580, System.Type.GetType("System.String"))
        Me.Columns.Add(_Current_Parameter_TbHeaderHokm580, System.Type.GetType("System.String"))

        Me.Columns.Add(_Rank_TbHeaderHokm580, System.Type.GetType("System.Int32"))
        Me.Columns.Add(_Rank_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int32"))

        ' The Last pair are Int64 and the Max_Score_..._Hokm pair are Double and Int64
        ' respectively. All four are added before the loop and so default to 0.
        Me.Columns.Add(_Last_Tadil_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_Last_TafavotBandYe98_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))
        Me.Columns.Add(_Max_Score_Tadil_Hokm_TbHeaderHokm580, System.Type.GetType("System.Double"))
        Me.Columns.Add(_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580, System.Type.GetType("System.Int64"))


        ' The plain Max_Score pair are the last columns added before the default loop, so they are
        ' the last to get the 0 default.
        Me.Columns.Add(_Max_Score_Tadil_TbHeaderHokm580, System.Type.GetType("System.Double"))
        Me.Columns.Add(_Max_Score_TafavotBandYe98_TbHeaderHokm580, System.Type.GetType("System.Double"))


        ' This loop only sees columns added above it. String columns get an empty string as
        ' default and every other type gets 0, so new rows start with values instead of DBNull.
        ' The comparison is by type name, so only System.String counts as text.
        Dim item As System.Data.DataColumn
        For Each item In Me.Columns
            If item.DataType.Name = System.Type.GetType("System.String").Name Then
                item.DefaultValue = String.Empty
            Else
                ' A row from NewRow() therefore reads Post as an empty string and Per, Sal and
                ' MSum as 0 before any assignment. Only the two columns added after this loop
                ' behave differently.
                item.DefaultValue = 0
            End If
        Next

        ' Added after the default loop on purpose, so the loop's 0 never touches it. Its default
        ' is set to -1 on the next line, matching the -1 initial value of the same field in
        ' InfoTable.
        Me.Columns.Add(_CodePost_Calrorio_TbHeaderHokm580, System.Type.GetType("System.Double"))
        ' The column is looked up by its logical name right after being added. The default has to
        ' be set after Add, because the column object exists only from then on.
        Me.Columns.Item(_CodePost_Calrorio_TbHeaderHokm580).DefaultValue = -1

        ' Also added after the loop and given no DefaultValue, so new rows hold DBNull in this
        ' column until it is set.
        Me.Columns.Add(_Type_For_Form_TbHeaderHokm580, System.Type.GetType("System.Double"))
    End Sub


    ''' <summary>
    ''' Maps a logical column name to its display caption after trimming spaces. A Nothing argument
    ''' fails at the Trim call. Names without a case, such as MSum_Hokm_TbHeaderHokm580,
    ''' CodePost_Calrorio_TbHeaderHokm580 or the two non-Hokm Max_Score columns, return Nothing, so
    ''' callers must handle a missing caption.
    ''' </summary>
    Public Shared Function _GetCaption(ByVal _Var_Str As String) As String
        ' Trim lets padded names match. For example, " Sal_TbHeaderHokm580 " becomes
        ' "Sal_TbHeaderHokm580" and hits the Sal case. Only leading and trailing spaces are
        ' removed, not inner ones.
        _Var_Str = _Var_Str.Trim

        ' String Case matching follows the project's Option Compare setting. Under the default
        ' Binary setting it is exact and case-sensitive, so "per_tbheaderhokm580" finds no case
        ' and the function returns Nothing.
        Select Case _Var_Str
            ' The ID fields all share the same caption, so a caption alone does not tell which ID
            ' column is shown.
            Case _ID_TbPrs
                ' The five ID cases spread through this Select all return this same text. A grid
                ' showing several ID columns would show identical headers for them.
                Return "سریال"
            Case _DtEnd_TbHeaderHokm580
                Return "تاریخ پایان"
            Case _DtStart_TbHeaderHokm580
                Return "تاریخ شروع"
            Case _MSum_TbHeaderHokm580
                Return "مجموع"
            Case _Per_TbHeaderHokm580
                Return "مدت"
            Case _Post_TbHeaderHokm580
                Return "پست"
            Case _RotbeShoghli_TbHeaderHokm580
                Return "رتبه"
            Case _PerfectTalent_TbHeaderHokm580
                Return "استعداد"
            Case _Sal_TbHeaderHokm580
                Return "سال"
            Case _Raste_TbHeaderHokm580
                Return "رسته شغلی"
            Case _Tabaghe_TbHeaderHokm580
                Return "طبقه شغلی"
            Case _Type_TbHeaderHokm580
                Return "نوع حکم"
            Case _TypeEstekhdam_TbHeaderHokm580
                Return "نوع استخدام"
            Case _TypeIsar_TbHeaderHokm580
                Return "نوع ایثارگری"
            Case _ID_TbH580
                Return "سریال"
            Case _RotbeHerfei_TbHeaderHokm580
                Return "رتبه حرفه ای"
            Case _ID_TbUser
                Return "سریال"
            Case _ID_TbHeaderHokm580
                Return "سریال"
            Case _ID_TbHeaderHokm580_Transfer
                Return "سریال"
            Case _Score_TbHeaderHokm580
                Return "ضریب"
            Case _GradeRotbe_TbHeaderHokm580
                ' GradeRotbe returns the same caption text as RotbeShoghli. A user cannot tell
                ' those two columns apart by header alone.
                Return "رتبه"
            Case _ChildNo_TbHeaderHokm580
                Return "تعداد فرزندان"
            Case _Show_None_Calc_TbHeaderHokm580
                Return "نوع محاسبه حکم"
            Case _Course_TbHeaderHokm580
                Return "دوره تحصیلی"

            Case _Tabaghe_Hokm_TbHeaderHokm580
                Return "طبقه شغلی حکم"
            Case _RotbeShoghli_Hokm_TbHeaderHokm580
                Return "رتبه شغلی حکم"
            ' PerfectTalent_Hokm returns exactly the same text as PerfectTalent. Most other _Hokm_
            ' partners instead append an extra word to their plain caption.
            Case _PerfectTalent_Hokm_TbHeaderHokm580
                Return "استعداد"
            Case _RotbeHerfei_Hokm_TbHeaderHokm580
                Return "رتبه حرفه ای حکم"
            Case _GradeRotbe_Hokm_TbHeaderHokm580
                Return "رتبه حکم"
            Case _DarsadZarib_TbHeaderHokm580
                ' The returned text starts with a space. The Trim at the top of this function
                ' applies only to the input name, not to the caption returned.
                Return " ضریب حکم"
            Case _Course_Hokm_TbHeaderHokm580
                Return "دوره تحصیلی حکم"
            Case _Raste_Hokm_TbHeaderHokm580
                Return "رسته شغلی حکم"
            Case _Load_From_Personli_TbHeaderHokm580
                Return "دریافت شده از پرسنلی"

            Case _Post_Maghamat_TbHeaderHokm580
                Return "نوع پست مقامات"
            Case _Post_Maghamat_Hokm_TbHeaderHokm580
                Return "نوع پست مقامات حکم"

            Case _Calculated_Parameter_TbHeaderHokm580
                Return "محاسبات انجام شده"
            Case _Current_Parameter_TbHeaderHokm580
                Return "تنظیمات جاری"

            Case _Rank_TbHeaderHokm580
                Return "رتبه بندی معلمان"
            Case _Rank_Hokm_TbHeaderHokm580
                Return "رتبه بندی معلمان حکم"

            Case _Last_Tadil_Hokm_TbHeaderHokm580
                ' These four captions are built at call time from
                ' ClsGlobal.GetString_CodePardakht, so their text follows whatever that returns
                ' for each payment code.
                Return "بزرگ ترین " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil) & " حکم"
            Case _Last_TafavotBandYe98_Hokm_TbHeaderHokm580
                Return "بزرگ ترین " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98) & " حکم"


            ' The Max_Score captions use the same prefix, payment-code text and suffix as the Last
            ' captions above, with one extra word after the prefix. Each call re-reads the
            ' payment-code text from ClsGlobal.
            Case _Max_Score_Tadil_Hokm_TbHeaderHokm580
                Return "بزرگ ترین امتیاز " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil) & " حکم"
            Case _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580
                Return "بزرگ ترین امتیاز " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98) & " حکم"

            Case _Type_For_Form_TbHeaderHokm580
                Return "نوع اطلاعات"
            ' The empty Case Else exits the Select. Control then reaches the final Return, so any
            ' unmatched name yields Nothing rather than an error.
            Case Else

        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Maps a logical column name, trimmed, to its storage column name. A Nothing argument fails at
    ''' the Trim call and an unknown name returns Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Same trimming as _GetCaption. For example, _AddColumns("Per_TbHeaderHokm580 ") trims to
        ' the logical name and returns "Col1461".
        _Var_Str = _Var_Str.Trim
        Select Case _Var_Str
            Case _ID_TbPrs
                Return _Col_ID_TbPrs
            Case _DtEnd_TbHeaderHokm580
                Return _Col_DtEnd_TbHeaderHokm580
            Case _DtStart_TbHeaderHokm580
                Return _Col_DtStart_TbHeaderHokm580
            Case _MSum_TbHeaderHokm580
                Return _Col_MSum_TbHeaderHokm580
            Case _Per_TbHeaderHokm580
                Return _Col_Per_TbHeaderHokm580
            Case _Post_TbHeaderHokm580
                Return _Col_Post_TbHeaderHokm580
            Case _RotbeShoghli_TbHeaderHokm580
                Return _Col_RotbeShoghli_TbHeaderHokm580
            Case _PerfectTalent_TbHeaderHokm580
                Return _Col_PerfectTalent_TbHeaderHokm580
            Case _Sal_TbHeaderHokm580
                Return _Col_Sal_TbHeaderHokm580
            Case _Raste_TbHeaderHokm580
                Return _Col_Raste_TbHeaderHokm580
            Case _Tabaghe_TbHeaderHokm580
                Return _Col_Tabaghe_TbHeaderHokm580
            Case _Type_TbHeaderHokm580
                Return _Col_Type_TbHeaderHokm580
            Case _TypeEstekhdam_TbHeaderHokm580
                Return _Col_TypeEstekhdam_TbHeaderHokm580
            Case _TypeIsar_TbHeaderHokm580
                Return _Col_TypeIsar_TbHeaderHokm580
            Case _ID_TbH580
                Return _Col_ID_TbH580
            Case _RotbeHerfei_TbHeaderHokm580
                Return _Col_RotbeHerfei_TbHeaderHokm580
            Case _ID_TbUser
                Return _Col_ID_TbUser
            ' The row ID maps to Col1454, the one storage column that the insert list of
            ' _GetSqlCommand leaves out. A caller building its own column list from this function
            ' can still reach it.
            Case _ID_TbHeaderHokm580
                Return _Col_ID_TbHeaderHokm580
            Case _ID_TbHeaderHokm580_Transfer
                Return _Col_ID_TbHeaderHokm580_Transfer
            Case _Score_TbHeaderHokm580
                Return _Col_Score_TbHeaderHokm580

            Case _GradeRotbe_TbHeaderHokm580
                Return _Col_GradeRotbe_TbHeaderHokm580
            Case _ChildNo_TbHeaderHokm580
                Return _Col_ChildNo_TbHeaderHokm580
            Case _Show_None_Calc_TbHeaderHokm580
                Return _Col_Show_None_Calc_TbHeaderHokm580
            Case _Course_TbHeaderHokm580
                Return _Col_Course_TbHeaderHokm580

            Case _Tabaghe_Hokm_TbHeaderHokm580
                Return _Col_Tabaghe_Hokm_TbHeaderHokm580
            Case _RotbeShoghli_Hokm_TbHeaderHokm580
                Return _Col_RotbeShoghli_Hokm_TbHeaderHokm580
            Case _PerfectTalent_Hokm_TbHeaderHokm580
                Return _Col_PerfectTalent_Hokm_TbHeaderHokm580
            Case _RotbeHerfei_Hokm_TbHeaderHokm580
                Return _Col_RotbeHerfei_Hokm_TbHeaderHokm580
            Case _GradeRotbe_Hokm_TbHeaderHokm580
                Return _Col_GradeRotbe_Hokm_TbHeaderHokm580
            Case _DarsadZarib_TbHeaderHokm580
                Return _Col_DarsadZarib_TbHeaderHokm580
            Case _Course_Hokm_TbHeaderHokm580
                Return _Col_Course_Hokm_TbHeaderHokm580
            Case _Raste_Hokm_TbHeaderHokm580
                Return _Col_Raste_Hokm_TbHeaderHokm580
            Case _Load_From_Personli_TbHeaderHokm580
                Return _Col_Load_From_Personli_TbHeaderHokm580

            Case _Post_Maghamat_TbHeaderHokm580
                Return _Col_Post_Maghamat_TbHeaderHokm580
            Case _Post_Maghamat_Hokm_TbHeaderHokm580
                Return _Col_Post_Maghamat_Hokm_TbHeaderHokm580

            Case _MSum_Hokm_TbHeaderHokm580
                ' MSum_Hokm_TbHeaderHokm580 has no _Col_ constant, so "*" comes back instead of a
                ' storage column name. Callers that splice this into SQL get a star.
                Return "*"

            Case _Calculated_Parameter_TbHeaderHokm580
                Return _Col_Calculated_Parameter_TbHeaderHokm580
            Case _Current_Parameter_TbHeaderHokm580
                Return _Col_Current_Parameter_TbHeaderHokm580

            Case _Rank_TbHeaderHokm580
                Return _Col_Rank_TbHeaderHokm580
            Case _Rank_Hokm_TbHeaderHokm580
                Return _Col_Rank_Hokm_TbHeaderHokm580

            Case _Last_Tadil_Hokm_TbHeaderHokm580
                Return _Col_Last_Tadil_Hokm_TbHeaderHokm580
            Case _Last_TafavotBandYe98_Hokm_TbHeaderHokm580
                Return _Col_Last_TafavotBandYe98_Hokm_TbHeaderHokm580
            Case _Max_Score_Tadil_Hokm_TbHeaderHokm580
                Return _Col_Max_Score_Tadil_Hokm_TbHeaderHokm580
            Case _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580
                Return _Col_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580

            Case _Max_Score_Tadil_TbHeaderHokm580
                Return _Col_Max_Score_Tadil_TbHeaderHokm580
            Case _Max_Score_TafavotBandYe98_TbHeaderHokm580
                Return _Col_Max_Score_TafavotBandYe98_TbHeaderHokm580

            Case _CodePost_Calrorio_TbHeaderHokm580
                Return _Col_CodePost_Calrorio_TbHeaderHokm580

            Case _Type_For_Form_TbHeaderHokm580
                Return _Col_Type_For_Form_TbHeaderHokm580
            ' Unknown names fall through the empty Case Else to Return Nothing. The result has to
            ' be checked before it is spliced into SQL text.
            Case Else

        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes a member of ClsGlobal._Columns_HeaderHokm580 rather than a string, so there is no
    ''' trimming or text matching. No branch in either half produces any of the five ID columns or
    ''' MSum_Hokm.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Columns_HeaderHokm580 As ClsGlobal._Columns_HeaderHokm580, Optional ByVal _Var_Index As Int32 = 0) As String


        ' With index 0 the result is "storage as logical", ready for a select list. Any other
        ' index returns the bare storage name, e.g. for a WHERE or ORDER BY. An enum value with no
        ' case returns Nothing in both branches.
        If _Var_Index = 0 Then
            ' Only the value 0 picks this aliased branch. Any other index, negative ones included,
            ' takes the bare-name branch below.
            Select Case _Var_Columns_HeaderHokm580

                ' For example, the DtEnd member with index 0 returns "Col1460 as
                ' DtEnd_TbHeaderHokm580", and with index 1 it returns just "Col1460".
                Case ClsGlobal._Columns_HeaderHokm580._DtEnd_TbHeaderHokm580
                    Return _Col_DtEnd_TbHeaderHokm580 & " as " & _DtEnd_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._DtStart_TbHeaderHokm580
                    ' The alias here is the constant's value, so it carries the lower-case "s" of
                    ' Dtstart_TbHeaderHokm580. It matches the DataTable column name and the
                    ' literals in the select modes.
                    Return _Col_DtStart_TbHeaderHokm580 & " as " & _DtStart_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._MSum_TbHeaderHokm580
                    Return _Col_MSum_TbHeaderHokm580 & " as " & _MSum_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Per_TbHeaderHokm580
                    Return _Col_Per_TbHeaderHokm580 & " as " & _Per_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Post_TbHeaderHokm580
                    Return _Col_Post_TbHeaderHokm580 & " as " & _Post_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeShoghli_TbHeaderHokm580
                    Return _Col_RotbeShoghli_TbHeaderHokm580 & " as " & _RotbeShoghli_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._PerfectTalent_TbHeaderHokm580
                    Return _Col_PerfectTalent_TbHeaderHokm580 & " as " & _PerfectTalent_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Sal_TbHeaderHokm580
                    Return _Col_Sal_TbHeaderHokm580 & " as " & _Sal_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Raste_TbHeaderHokm580
                    Return _Col_Raste_TbHeaderHokm580 & " as " & _Raste_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Tabaghe_TbHeaderHokm580
                    Return _Col_Tabaghe_TbHeaderHokm580 & " as " & _Tabaghe_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Type_TbHeaderHokm580
                    Return _Col_Type_TbHeaderHokm580 & " as " & _Type_TbHeaderHokm580
                ' The enum members named with _Hokm_ for TypeEstekhdam and TypeIsar resolve to the
                ' plain TypeEstekhdam and TypeIsar columns. This class defines no separate Hokm
                ' column for either.
                Case ClsGlobal._Columns_HeaderHokm580._TypeEstekhdam_Hokm_TbHeaderHokm580
                    Return _Col_TypeEstekhdam_TbHeaderHokm580 & " as " & _TypeEstekhdam_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._TypeIsar_Hokm_TbHeaderHokm580
                    Return _Col_TypeIsar_TbHeaderHokm580 & " as " & _TypeIsar_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeHerfei_TbHeaderHokm580
                    Return _Col_RotbeHerfei_TbHeaderHokm580 & " as " & _RotbeHerfei_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Score_TbHeaderHokm580
                    Return _Col_Score_TbHeaderHokm580 & " as " & _Score_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._GradeRotbe_TbHeaderHokm580
                    Return _Col_GradeRotbe_TbHeaderHokm580 & " as " & _GradeRotbe_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._ChildNo_TbHeaderHokm580
                    Return _Col_ChildNo_TbHeaderHokm580 & " as " & _ChildNo_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Show_None_Calc_TbHeaderHokm580
                    Return _Col_Show_None_Calc_TbHeaderHokm580 & " as " & _Show_None_Calc_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Course_TbHeaderHokm580
                    Return _Col_Course_TbHeaderHokm580 & " as " & _Course_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Tabaghe_Hokm_TbHeaderHokm580
                    Return _Col_Tabaghe_Hokm_TbHeaderHokm580 & " as " & _Tabaghe_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeShoghli_Hokm_TbHeaderHokm580
                    Return _Col_RotbeShoghli_Hokm_TbHeaderHokm580 & " as " & _RotbeShoghli_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._PerfectTalent_Hokm_TbHeaderHokm580
                    Return _Col_PerfectTalent_Hokm_TbHeaderHokm580 & " as " & _PerfectTalent_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeHerfei_Hokm_TbHeaderHokm580
                    Return _Col_RotbeHerfei_Hokm_TbHeaderHokm580 & " as " & _RotbeHerfei_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._GradeRotbe_Hokm_TbHeaderHokm580
                    Return _Col_GradeRotbe_Hokm_TbHeaderHokm580 & " as " & _GradeRotbe_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._DarsadZarib_TbHeaderHokm580
                    Return _Col_DarsadZarib_TbHeaderHokm580 & " as " & _DarsadZarib_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Course_Hokm_TbHeaderHokm580
                    Return _Col_Course_Hokm_TbHeaderHokm580 & " as " & _Course_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Raste_Hokm_TbHeaderHokm580
                    Return _Col_Raste_Hokm_TbHeaderHokm580 & " as " & _Raste_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Load_From_Personli_TbHeaderHokm580
                    Return _Col_Load_From_Personli_TbHeaderHokm580 & " as " & _Load_From_Personli_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Post_Maghamat_TbHeaderHokm580
                    Return _Col_Post_Maghamat_TbHeaderHokm580 & " as " & _Post_Maghamat_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Post_Maghamat_Hokm_TbHeaderHokm580
                    Return _Col_Post_Maghamat_Hokm_TbHeaderHokm580 & " as " & _Post_Maghamat_Hokm_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Calculated_Parameter_TbHeaderHokm580
                    Return _Col_Calculated_Parameter_TbHeaderHokm580 & " as " & _Calculated_Parameter_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Current_Parameter_TbHeaderHokm580
                    Return _Col_Current_Parameter_TbHeaderHokm580 & " as " & _Current_Parameter_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Rank_TbHeaderHokm580
                    Return _Col_Rank_TbHeaderHokm580 & " as " & _Rank_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Rank_Hokm_TbHeaderHokm580
                    Return _Col_Rank_Hokm_TbHeaderHokm580 & " as " & _Rank_Hokm_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Last_Tadil_Hokm_TbHeaderHokm580
                    Return _Col_Last_Tadil_Hokm_TbHeaderHokm580 & " as " & _Last_Tadil_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Last_TafavotBandYe98_Hokm_TbHeaderHokm580
                    Return _Col_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 & " as " & _Last_TafavotBandYe98_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_Tadil_Hokm_TbHeaderHokm580
                    Return _Col_Max_Score_Tadil_Hokm_TbHeaderHokm580 & " as " & _Max_Score_Tadil_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580
                    Return _Col_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 & " as " & _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_Tadil_TbHeaderHokm580
                    Return _Col_Max_Score_Tadil_TbHeaderHokm580 & " as " & _Max_Score_Tadil_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_TafavotBandYe98_TbHeaderHokm580
                    Return _Col_Max_Score_TafavotBandYe98_TbHeaderHokm580 & " as " & _Max_Score_TafavotBandYe98_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._CodePost_Calrorio_TbHeaderHokm580
                    Return _Col_CodePost_Calrorio_TbHeaderHokm580 & " as " & _CodePost_Calrorio_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Type_For_Form_TbHeaderHokm580
                    Return _Col_Type_For_Form_TbHeaderHokm580 & " as " & _Type_For_Form_TbHeaderHokm580
                ' The empty Case Else leaves the Select and then the If, ending at the final
                ' Return Nothing.
                Case Else

            End Select

        Else
            ' This branch has the same member list as the aliased one and returns the storage
            ' names alone. The two Selects must be kept in step when a field is added.
            Select Case _Var_Columns_HeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._DtEnd_TbHeaderHokm580
                    Return _Col_DtEnd_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._DtStart_TbHeaderHokm580
                    Return _Col_DtStart_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._MSum_TbHeaderHokm580
                    Return _Col_MSum_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Per_TbHeaderHokm580
                    Return _Col_Per_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Post_TbHeaderHokm580
                    Return _Col_Post_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeShoghli_TbHeaderHokm580
                    Return _Col_RotbeShoghli_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._PerfectTalent_TbHeaderHokm580
                    Return _Col_PerfectTalent_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Sal_TbHeaderHokm580
                    Return _Col_Sal_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Raste_TbHeaderHokm580
                    Return _Col_Raste_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Tabaghe_TbHeaderHokm580
                    Return _Col_Tabaghe_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Type_TbHeaderHokm580
                    Return _Col_Type_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._TypeEstekhdam_Hokm_TbHeaderHokm580
                    Return _Col_TypeEstekhdam_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._TypeIsar_Hokm_TbHeaderHokm580
                    Return _Col_TypeIsar_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeHerfei_TbHeaderHokm580
                    Return _Col_RotbeHerfei_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Score_TbHeaderHokm580
                    Return _Col_Score_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._GradeRotbe_TbHeaderHokm580
                    Return _Col_GradeRotbe_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._ChildNo_TbHeaderHokm580
                    Return _Col_ChildNo_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Show_None_Calc_TbHeaderHokm580
                    Return _Col_Show_None_Calc_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Course_TbHeaderHokm580
                    Return _Col_Course_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Tabaghe_Hokm_TbHeaderHokm580
                    Return _Col_Tabaghe_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeShoghli_Hokm_TbHeaderHokm580
                    Return _Col_RotbeShoghli_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._PerfectTalent_Hokm_TbHeaderHokm580
                    Return _Col_PerfectTalent_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._RotbeHerfei_Hokm_TbHeaderHokm580
                    Return _Col_RotbeHerfei_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._GradeRotbe_Hokm_TbHeaderHokm580
                    Return _Col_GradeRotbe_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._DarsadZarib_TbHeaderHokm580
                    Return _Col_DarsadZarib_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Course_Hokm_TbHeaderHokm580
                    Return _Col_Course_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Raste_Hokm_TbHeaderHokm580
                    Return _Col_Raste_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Load_From_Personli_TbHeaderHokm580
                    Return _Col_Load_From_Personli_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Post_Maghamat_TbHeaderHokm580
                    Return _Col_Post_Maghamat_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Post_Maghamat_Hokm_TbHeaderHokm580
                    Return _Col_Post_Maghamat_Hokm_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Calculated_Parameter_TbHeaderHokm580
                    Return _Col_Calculated_Parameter_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Current_Parameter_TbHeaderHokm580
                    Return _Col_Current_Parameter_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Rank_TbHeaderHokm580
                    Return _Col_Rank_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Rank_Hokm_TbHeaderHokm580
                    Return _Col_Rank_Hokm_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Last_Tadil_Hokm_TbHeaderHokm580
                    Return _Col_Last_Tadil_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Last_TafavotBandYe98_Hokm_TbHeaderHokm580
                    Return _Col_Last_TafavotBandYe98_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_Tadil_Hokm_TbHeaderHokm580
                    Return _Col_Max_Score_Tadil_Hokm_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580
                    Return _Col_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_Tadil_TbHeaderHokm580
                    Return _Col_Max_Score_Tadil_TbHeaderHokm580
                Case ClsGlobal._Columns_HeaderHokm580._Max_Score_TafavotBandYe98_TbHeaderHokm580
                    Return _Col_Max_Score_TafavotBandYe98_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._CodePost_Calrorio_TbHeaderHokm580
                    Return _Col_CodePost_Calrorio_TbHeaderHokm580

                Case ClsGlobal._Columns_HeaderHokm580._Type_For_Form_TbHeaderHokm580
                    Return _Col_Type_For_Form_TbHeaderHokm580
            End Select
        End If
        ' This line is reached only when neither Select has a matching case. Any enum value
        ' without a branch yields Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds one comma-separated column list for the requested mode. A mode not listed here
    ''' returns an empty string, not Nothing.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' The text is built by appending to one local string. A mode with no case leaves it at
        ' String.Empty, which is what the caller receives.
        Dim _Str_Query As String = String.Empty
        ' Each mode's list starts with its first column and ends without a trailing comma. The
        ' caller supplies the surrounding SELECT or INSERT keywords and the FROM clause.
        Select Case _Var_Type_Value_Return_Select

            ' Bare storage names for an insert column list: 46 columns, ending without a trailing
            ' comma. Col1454 (the row ID) and MSum_Hokm are not part of it. Any value list paired
            ' with this one has to match it in count and order.
            Case ClsGlobal._Type_Value_Return._Insert_Header 'اجرای دستور های کوئری برای درج
                ' The result begins "Col1460,Col1459,Col1465,Col1461,Col1464,...", with DtEnd
                ' first and DtStart second, the same order used by every other list in this
                ' function.
                _Str_Query &= _Col_DtEnd_TbHeaderHokm580 & ","
                _Str_Query &= _Col_DtStart_TbHeaderHokm580 & ","
                _Str_Query &= _Col_MSum_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Per_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Post_TbHeaderHokm580 & ","

                _Str_Query &= _Col_RotbeShoghli_TbHeaderHokm580 & ","
                _Str_Query &= _Col_PerfectTalent_TbHeaderHokm580 & ","

                ' ID_TbPrs and ID_TbH580 sit between PerfectTalent and Tabaghe here, not at the
                ' start. The order of this list is the contract for any value list paired with it.
                _Str_Query &= _Col_ID_TbPrs & ","
                _Str_Query &= _Col_ID_TbH580 & ","
                _Str_Query &= _Col_Tabaghe_TbHeaderHokm580 & ","

                _Str_Query &= _Col_Sal_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Raste_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Type_TbHeaderHokm580 & ","

                _Str_Query &= _Col_TypeEstekhdam_TbHeaderHokm580 & ","
                _Str_Query &= _Col_TypeIsar_TbHeaderHokm580 & ","
                _Str_Query &= _Col_RotbeHerfei_TbHeaderHokm580 & ","

                _Str_Query &= _Col_ID_TbUser & ","
                _Str_Query &= _Col_ID_TbHeaderHokm580_Transfer & ","


                _Str_Query &= _Col_Score_TbHeaderHokm580 & ","
                _Str_Query &= _Col_GradeRotbe_TbHeaderHokm580 & ","

                _Str_Query &= _Col_ChildNo_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Show_None_Calc_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Course_TbHeaderHokm580 & ","

                ' Several entries use " ," with a space before the comma. SQL ignores that
                ' whitespace, so the column list is unaffected, but a text comparison or split on
                ' "," would see the trailing space.
                _Str_Query &= _Col_Tabaghe_Hokm_TbHeaderHokm580 & " ,"
                _Str_Query &= _Col_RotbeShoghli_Hokm_TbHeaderHokm580 & " ,"
                _Str_Query &= _Col_PerfectTalent_Hokm_TbHeaderHokm580 & " ,"

                _Str_Query &= _Col_RotbeHerfei_Hokm_TbHeaderHokm580 & " ,"
                _Str_Query &= _Col_GradeRotbe_Hokm_TbHeaderHokm580 & " ,"
                _Str_Query &= _Col_DarsadZarib_TbHeaderHokm580 & " ,"
                _Str_Query &= _Col_Course_Hokm_TbHeaderHokm580 & " ,"

                _Str_Query &= _Col_Raste_Hokm_TbHeaderHokm580 & ","

                _Str_Query &= _Col_Load_From_Personli_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Post_Maghamat_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Post_Maghamat_Hokm_TbHeaderHokm580 & ","

                _Str_Query &= _Col_Calculated_Parameter_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Current_Parameter_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Rank_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Rank_Hokm_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Last_Tadil_Hokm_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Max_Score_Tadil_Hokm_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 & ","

                _Str_Query &= _Col_Max_Score_Tadil_TbHeaderHokm580 & ","
                _Str_Query &= _Col_Max_Score_TafavotBandYe98_TbHeaderHokm580 & ","

                ' CodePost_Calrorio is in the insert list, so the value supplied for it is stored
                ' as given. The -1 default applies only to DataTable rows and InfoTable objects.
                _Str_Query &= _Col_CodePost_Calrorio_TbHeaderHokm580 & ","

                ' The last entry has no comma, which leaves the list ready to be closed by the
                ' caller.
                _Str_Query &= _Col_Type_For_Form_TbHeaderHokm580

            ' The list has 47 real columns, the insert list's 46 plus the row ID, followed by the
            ' 0 placeholder, giving 48 result columns. The source aliased Tb85 must already expose
            ' the logical names, because no ColNNNN name is used here.
            Case ClsGlobal._Type_Value_Return._Select_Header 'انتخاب رکورد
                ' The "Tb85." prefix is written as a literal here, not taken from _TablesName. The
                ' surrounding query has to expose these logical-named columns under that exact
                ' alias.
                _Str_Query &= "Tb85.ID_TbHeaderHokm580,"
                _Str_Query &= "Tb85.DtEnd_TbHeaderHokm580,"
                ' The select literal uses the same lower-case "s" as the constant, so the source
                ' must expose exactly Dtstart_TbHeaderHokm580 for this to resolve.
                _Str_Query &= "Tb85.Dtstart_TbHeaderHokm580,"
                _Str_Query &= "Tb85.MSum_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Per_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Post_TbHeaderHokm580,"
                _Str_Query &= "Tb85.RotbeShoghli_TbHeaderHokm580,"
                _Str_Query &= "Tb85.PerfectTalent_TbHeaderHokm580,"

                _Str_Query &= "Tb85.ID_TbPrs,"
                _Str_Query &= "Tb85.Tabaghe_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Sal_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Raste_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Type_TbHeaderHokm580,"
                _Str_Query &= "Tb85.TypeEstekhdam_TbHeaderHokm580,"
                _Str_Query &= "Tb85.TypeIsar_TbHeaderHokm580,"

                _Str_Query &= "Tb85.ID_TbH580,"
                _Str_Query &= "Tb85.RotbeHerfei_TbHeaderHokm580,"
                _Str_Query &= "Tb85.ID_TbUser,"
                _Str_Query &= "Tb85.ID_TbHeaderHokm580_Transfer,"

                _Str_Query &= "Tb85.Score_TbHeaderHokm580,"
                _Str_Query &= "Tb85.GradeRotbe_TbHeaderHokm580,"

                _Str_Query &= "Tb85.ChildNo_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Show_None_Calc_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Course_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Tabaghe_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.RotbeShoghli_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.PerfectTalent_Hokm_TbHeaderHokm580,"

                _Str_Query &= "Tb85.RotbeHerfei_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.GradeRotbe_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.DarsadZarib_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Course_Hokm_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Raste_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Rank_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Rank_Hokm_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Load_From_Personli_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Post_Maghamat_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Post_Maghamat_Hokm_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Calculated_Parameter_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Current_Parameter_TbHeaderHokm580,"

                ' The source column name also begins with an underscore here. The select therefore
                ' depends on the underlying source exposing that exact name.
                _Str_Query &= "Tb85._Last_Tadil_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Last_TafavotBandYe98_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Max_Score_Tadil_Hokm_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Max_Score_Tadil_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Max_Score_TafavotBandYe98_TbHeaderHokm580,"

                _Str_Query &= "Tb85.CodePost_Calrorio_TbHeaderHokm580,"


                ' This is the only place in the select modes where the last real column has no
                ' trailing comma before the placeholder. The next line supplies the separator.
                _Str_Query &= "Tb85.Type_For_Form_TbHeaderHokm580"

                ' MSum_Hokm_TbHeaderHokm580 has no storage column. Every select mode appends a
                ' constant 0 under that name so the result still has a column for it. In this mode
                ' the last real column has no trailing comma and this part brings its own leading
                ' comma.
                _Str_Query &= ", 0 As MSum_Hokm_TbHeaderHokm580"

            ' The ID is selected plainly under its logical name. Every other column goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase with its logical name and a type word:
            ' "string", "long" or "Double". The ordering matches _Select_Header, with the 0
            ' MSum_Hokm placeholder last.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase 'مقدار دهی به هنگل
                ' The row ID is written as a plain aliased column. Every column from here on is
                ' produced by ClsGlobal._GetString_DecryptByPassPhrase, and its returned text is
                ' followed by a comma.
                _Str_Query &= "Tb85.ID_TbHeaderHokm580 as " & _ID_TbHeaderHokm580 & ","
                ' Each call passes the source expression, the logical alias,
                ' _TypeItem._Select_Hedear, True, a type word and False. Only the first two and
                ' the type word vary between calls in this function.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.DtEnd_TbHeaderHokm580", _DtEnd_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Dtstart_TbHeaderHokm580", _DtStart_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.MSum_TbHeaderHokm580", _MSum_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Per_TbHeaderHokm580", _Per_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Post_TbHeaderHokm580", _Post_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.RotbeShoghli_TbHeaderHokm580", _RotbeShoghli_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.PerfectTalent_TbHeaderHokm580", _PerfectTalent_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' ID_TbPrs, unlike the row ID, goes through the decrypt call with "long", as do
                ' ID_TbH580, ID_TbUser and the transfer ID further down.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.ID_TbPrs", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Tabaghe_TbHeaderHokm580", _Tabaghe_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Sal_TbHeaderHokm580", _Sal_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Raste_TbHeaderHokm580", _Raste_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Type_TbHeaderHokm580", _Type_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.TypeEstekhdam_TbHeaderHokm580", _TypeEstekhdam_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.TypeIsar_TbHeaderHokm580", _TypeIsar_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.ID_TbH580", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.RotbeHerfei_TbHeaderHokm580", _RotbeHerfei_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.ID_TbUser", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.ID_TbHeaderHokm580_Transfer", _ID_TbHeaderHokm580_Transfer, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Score_TbHeaderHokm580", _Score_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.GradeRotbe_TbHeaderHokm580", _GradeRotbe_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.ChildNo_TbHeaderHokm580", _ChildNo_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Show_None_Calc_TbHeaderHokm580", _Show_None_Calc_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Course_TbHeaderHokm580", _Course_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Tabaghe_Hokm_TbHeaderHokm580", _Tabaghe_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.RotbeShoghli_Hokm_TbHeaderHokm580", _RotbeShoghli_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.PerfectTalent_Hokm_TbHeaderHokm580", _PerfectTalent_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.RotbeHerfei_Hokm_TbHeaderHokm580", _RotbeHerfei_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.GradeRotbe_Hokm_TbHeaderHokm580", _GradeRotbe_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.DarsadZarib_TbHeaderHokm580", _DarsadZarib_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Course_Hokm_TbHeaderHokm580", _Course_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Raste_Hokm_TbHeaderHokm580", _Raste_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Rank_TbHeaderHokm580", _Rank_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Rank_Hokm_TbHeaderHokm580", _Rank_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Load_From_Personli_TbHeaderHokm580", _Load_From_Personli_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Post_Maghamat_TbHeaderHokm580", _Post_Maghamat_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Post_Maghamat_Hokm_TbHeaderHokm580", _Post_Maghamat_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' The two parameter columns and the two dates and Post are the only ones read with
                ' the "string" type word in this mode. Every other column uses "long" or "Double".
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Calculated_Parameter_TbHeaderHokm580", _Calculated_Parameter_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Current_Parameter_TbHeaderHokm580", _Current_Parameter_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85._Last_Tadil_Hokm_TbHeaderHokm580", _Last_Tadil_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Last_TafavotBandYe98_Hokm_TbHeaderHokm580", _Last_TafavotBandYe98_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' From here on the Max_Score columns, CodePost_Calrorio and Type_For_Form use the
                ' "Double" type word, while the two Last columns just above use "long".
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Max_Score_Tadil_Hokm_TbHeaderHokm580", _Max_Score_Tadil_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580", _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Max_Score_Tadil_TbHeaderHokm580", _Max_Score_Tadil_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Max_Score_TafavotBandYe98_TbHeaderHokm580", _Max_Score_TafavotBandYe98_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.CodePost_Calrorio_TbHeaderHokm580", _CodePost_Calrorio_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                ' This item keeps its trailing comma because the placeholder that follows has no
                ' leading comma.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Type_For_Form_TbHeaderHokm580", _Type_For_Form_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                ' Here the preceding item already ends with a comma and this part starts with a
                ' space instead. Changing the comma on either side leaves the column list one
                ' comma short or one too many.
                _Str_Query &= " 0 As MSum_Hokm_TbHeaderHokm580"

            ' Raw storage names written as literals rather than through the _Col_ constants. The
            ' order is the insert list's order with Col1454 put first, and unlike the other select
            ' modes there is no MSum_Hokm placeholder. If a _Col_ constant changes, these literals
            ' do not follow it.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                'Return_Value_From_SourceTable_Without_Caption

                _Str_Query &= "Tb85.Col1454,"

                ' After Col1454, the ColNNNN order here is exactly the insert list's order:
                ' Col1460, Col1459, Col1465 and so on. The result's column names are the storage
                ' names, not the logical names that this DataTable's columns use.
                _Str_Query &= "Tb85.Col1460,"
                _Str_Query &= "Tb85.Col1459,"
                _Str_Query &= "Tb85.Col1465,"
                _Str_Query &= "Tb85.Col1461,"
                _Str_Query &= "Tb85.Col1464,"
                _Str_Query &= "Tb85.Col1463,"
                _Str_Query &= "Tb85.Col2132,"

                _Str_Query &= "Tb85.Col1455,"
                _Str_Query &= "Tb85.Col1456,"
                _Str_Query &= "Tb85.Col1462,"

                _Str_Query &= "Tb85.Col1466,"
                _Str_Query &= "Tb85.Col1467,"
                _Str_Query &= "Tb85.Col1468,"

                _Str_Query &= "Tb85.Col1472,"
                _Str_Query &= "Tb85.Col1473,"
                _Str_Query &= "Tb85.Col1474,"

                _Str_Query &= "Tb85.Col1457,"
                _Str_Query &= "Tb85.Col1458,"

                _Str_Query &= "Tb85.Col1475,"
                _Str_Query &= "Tb85.Col1476,"
                _Str_Query &= "Tb85.Col1469,"
                _Str_Query &= "Tb85.Col1470,"
                _Str_Query &= "Tb85.Col1471,"

                ' The " ," spacing copies the insert list's spacing for the same columns and has
                ' no effect on the SQL.
                _Str_Query &= "Tb85.Col1477 ,"
                _Str_Query &= "Tb85.Col1478 ,"
                _Str_Query &= "Tb85.Col2133 ,"

                _Str_Query &= "Tb85.Col1479 ,"
                _Str_Query &= "Tb85.Col1480 ,"
                _Str_Query &= "Tb85.Col1481 ,"
                _Str_Query &= "Tb85.Col1482 ,"
                _Str_Query &= "Tb85.Col1483,"

                _Str_Query &= "Tb85.Col1484,"
                _Str_Query &= "Tb85.Col1485,"
                _Str_Query &= "Tb85.Col1486,"

                _Str_Query &= "Tb85.Col1488,"
                _Str_Query &= "Tb85.Col1489,"
                _Str_Query &= "Tb85.Col1490,"
                _Str_Query &= "Tb85.Col1491,"
                _Str_Query &= "Tb85.Col1492,"
                _Str_Query &= "Tb85.Col1493,"
                _Str_Query &= "Tb85.Col1494,"
                _Str_Query &= "Tb85.Col1495,"

                _Str_Query &= "Tb85.Col2142,"
                _Str_Query &= "Tb85.Col2143,"
                _Str_Query &= "Tb85.Col2144,"
                ' The list ends here with no MSum_Hokm placeholder, so this mode returns 47
                ' columns while the other select modes return 48.
                _Str_Query &= "Tb85.Col2180"

            ' Reads storage columns under their logical names. Only the columns wrapped in
            ' COALESCE come back as 0 when NULL. The ID, dates, Post, RotbeShoghli, PerfectTalent,
            ' ID_TbPrs, Type, TypeEstekhdam, TypeIsar, ID_TbH580, ID_TbUser, the transfer ID,
            ' Course, Load_From_Personli and both parameter strings can still arrive as NULL.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                'Return_Value_From_SourceTable

                _Str_Query &= "Tb85.Col1454 as ID_TbHeaderHokm580,"

                ' Unlike _Select_Header, this mode reads the ColNNNN storage names and renames
                ' them to the logical names itself. The result then matches the DataTable's column
                ' names without decryption.
                _Str_Query &= "Tb85.Col1460 as DtEnd_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1459 as Dtstart_TbHeaderHokm580,"
                ' COALESCE(x,0) returns the storage value when it is not NULL and 0 otherwise. A
                ' NULL MSum therefore arrives as 0, while the unwrapped Post just after it can
                ' arrive as NULL.
                _Str_Query &= "COALESCE(Tb85.Col1465,0) as MSum_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1461,0) as Per_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1464 as Post_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1463 as RotbeShoghli_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col2132 as PerfectTalent_TbHeaderHokm580,"


                ' ID_TbPrs is read unwrapped, while Tabaghe, Sal and Raste after it are coalesced.
                ' Within one row some numeric columns can be NULL and others cannot.
                _Str_Query &= "Tb85.Col1455 as ID_TbPrs,"
                _Str_Query &= "COALESCE(Tb85.Col1462,0) as Tabaghe_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1466,0) as Sal_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1467,0) as Raste_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1468 as Type_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Col1472 as TypeEstekhdam_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1473 as TypeIsar_TbHeaderHokm580,"

                _Str_Query &= "Tb85.Col1456 as ID_TbH580,"
                _Str_Query &= "COALESCE(Tb85.Col1474,0) as RotbeHerfei_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1457 as ID_TbUser,"
                _Str_Query &= "Tb85.Col1458 as ID_TbHeaderHokm580_Transfer,"


                _Str_Query &= "COALESCE(Tb85.Col1475,0) as Score_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1476 , 0) as GradeRotbe_TbHeaderHokm580,"

                _Str_Query &= "COALESCE(Tb85.Col1469 , 0) as ChildNo_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1470 , 0) as Show_None_Calc_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1471 as Course_TbHeaderHokm580,"

                _Str_Query &= "COALESCE(Tb85.Col1477 , 0) as Tabaghe_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1478 , 0) as RotbeShoghli_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col2133 , 0) as PerfectTalent_Hokm_TbHeaderHokm580,"

                _Str_Query &= "COALESCE(Tb85.Col1479 , 0) as RotbeHerfei_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1480 , 0) as GradeRotbe_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1481 , 0) as DarsadZarib_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1482 , 0) as Course_Hokm_TbHeaderHokm580,"

                _Str_Query &= "COALESCE(Tb85.Col1483 , 0) as Raste_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1490 , 0) as Rank_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1491 , 0) as Rank_Hokm_TbHeaderHokm580,"
                ' Load_From_Personli sits after the two Rank columns, as in _Select_Header, and is
                ' read without COALESCE, unlike the Post_Maghamat pair that follows.
                _Str_Query &= "Tb85.Col1484 as Load_From_Personli_TbHeaderHokm580,"

                _Str_Query &= "COALESCE(Tb85.Col1485 , 0) as Post_Maghamat_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1486 , 0) as Post_Maghamat_Hokm_TbHeaderHokm580,"


                _Str_Query &= "Tb85.Col1488 as Calculated_Parameter_TbHeaderHokm580,"
                _Str_Query &= "Tb85.Col1489 as Current_Parameter_TbHeaderHokm580,"

                ' The alias keeps the leading underscore of the logical constant, so the result
                ' column matches the DataTable column named by _Last_Tadil_Hokm_TbHeaderHokm580.
                _Str_Query &= "COALESCE(Tb85.Col1492 , 0) as _Last_Tadil_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1493 , 0) as Last_TafavotBandYe98_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1494 , 0) as Max_Score_Tadil_Hokm_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col1495 , 0) as Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580,"

                _Str_Query &= "COALESCE(Tb85.Col2142 , 0) as Max_Score_Tadil_TbHeaderHokm580,"
                _Str_Query &= "COALESCE(Tb85.Col2143 , 0) as Max_Score_TafavotBandYe98_TbHeaderHokm580,"


                ' NULL storage here becomes 0, not the -1 that the DataTable and InfoTable use as
                ' their starting value for CodePost_Calrorio.
                _Str_Query &= "COALESCE(Tb85.Col2144 , 0) as CodePost_Calrorio_TbHeaderHokm580,"

                ' A NULL here becomes 0, whereas a row added locally to the DataTable holds DBNull
                ' in this column until it is set.
                _Str_Query &= "COALESCE(Tb85.Col2180 , 0) as Type_For_Form_TbHeaderHokm580,"

                ' The preceding item ends with a comma, so the placeholder needs none. The result
                ' has 48 columns, matching _Select_Header.
                _Str_Query &= " 0 As MSum_Hokm_TbHeaderHokm580"

            ' Same column order and same type words as the logical-name decrypt mode above, but
            ' reading the ColNNNN storage columns. The ID Col1454 is again left out of the decrypt
            ' call.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                'Return_Value_By_Decryptbypassphrase_From_SourceTable 

                _Str_Query &= "Tb85.Col1454 as ID_TbHeaderHokm580,"
                ' For example, this call passes "Tb85.Col1460" with alias DtEnd_TbHeaderHokm580
                ' and "string", the storage-column counterpart of the same call in the
                ' logical-name decrypt mode.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1460", _DtEnd_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1459", _DtStart_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1465", _MSum_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1461", _Per_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1464", _Post_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1463", _RotbeShoghli_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2132", _PerfectTalent_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' As in the other decrypt mode, ID_TbPrs goes through the decrypt call and only
                ' Col1454 is read plainly above.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1455", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1462", _Tabaghe_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1466", _Sal_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1467", _Raste_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1468", _Type_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1472", _TypeEstekhdam_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1473", _TypeIsar_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1456", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1474", _RotbeHerfei_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1457", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1458", _ID_TbHeaderHokm580_Transfer, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1475", _Score_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1476", _GradeRotbe_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1469", _ChildNo_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1470", _Show_None_Calc_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1471", _Course_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1477", _Tabaghe_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1478", _RotbeShoghli_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2133", _PerfectTalent_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1479", _RotbeHerfei_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1480", _GradeRotbe_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1481", _DarsadZarib_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1482", _Course_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1483", _Raste_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1490", _Rank_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1491", _Rank_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Load_From_Personli comes after Rank_Hokm here, the same position it has in
                ' _Select_Header and in the other decrypt mode.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1484", _Load_From_Personli_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1485", _Post_Maghamat_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1486", _Post_Maghamat_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1488", _Calculated_Parameter_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1489", _Current_Parameter_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1492", _Last_Tadil_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1493", _Last_TafavotBandYe98_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1494", _Max_Score_Tadil_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1495", _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2142", _Max_Score_Tadil_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2143", _Max_Score_TafavotBandYe98_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2144", _CodePost_Calrorio_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","

                ' This entry keeps its trailing comma because the placeholder below has none.
                _Str_Query &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2180", _Type_For_Form_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, True, "Double", False) & ","


                ' The placeholder is the same in all three modes that include it. The column count
                ' here is 48, as in _Select_Header and the by-caption select.
                _Str_Query &= " 0 As MSum_Hokm_TbHeaderHokm580"

        End Select
        ' For any mode with no case, this returns the String.Empty the accumulator started with,
        ' so callers can test for an empty string.
        Return _Str_Query
    End Function


#Region "Selection"


    ''' <summary>
    ''' Values start at 1. A field of this type left at 0 holds no named member.
    ''' </summary>
    Public Enum Selection
        ''' <summary>
        ''' The values are set explicitly, so reordering the members does not change the numbers
        ''' stored in a field of this type.
        ''' </summary>
        LastHokm = 1
        LastHokm_Nserial = 2
        LastHokm_Find_By_Exist_Fi = 3
    End Enum
#End Region

    ''' <summary>
    ''' Plain field record for one decree header. Its fields reuse the names of the outer constants.
    ''' Inside this class an unqualified name such as _DtStart_TbHeaderHokm580 therefore means the
    ''' field, not the column-name constant. VB names ignore case, so _Id_TbHeaderHokm580 also hides
    ''' _ID_TbHeaderHokm580. Qualify with ClsTbHeaderHokm580Data to reach a constant from here.
    ''' </summary>
    Public Class InfoTable
        ' The update text that ClsTbHeaderHokm580Access._Update builds inside With on this object.
        Public _StrSql As String = String.Empty
        ''' <summary>
        ''' Both lists hold strings whatever the column's type, and each InfoTable instance starts
        ''' with its own empty pair because of As New.
        ''' </summary>
        Public _lstParameterName As New List(Of String)
        Public _lstParameterValue As New List(Of String)


        ''' <summary>
        ''' The dates are held as strings, matching the String DataTable columns, and start empty
        ''' rather than Nothing.
        ''' </summary>
        Public _DtStart_TbHeaderHokm580 As String = String.Empty
        Public _DtEnd_TbHeaderHokm580 As String = String.Empty
        Public _Per_TbHeaderHokm580 As Integer = 0
        Public _Tabaghe_TbHeaderHokm580 As Integer = 0
        Public _RotbeShoghli_TbHeaderHokm580 As Integer = 0
        Public _PerfectTalent_TbHeaderHokm580 As Integer = 0
        Public _Post_TbHeaderHokm580 As String = String.Empty
        ''' <summary>
        ''' Has no initializer, so it is Nothing, not an empty string like the other string fields.
        ''' </summary>
        Public _ID_TbPost As String
        ''' <summary>
        ''' MSum is a Long here, while its DataTable column is Double.
        ''' </summary>
        Public _MSum_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' The lower-case "d" in _Id makes no difference to VB, so this field hides the
        ''' _ID_TbHeaderHokm580 constant inside InfoTable. Long matches the Int64 DataTable column.
        ''' </summary>
        Public _Id_TbHeaderHokm580 As Long = 0
        Public _Id_TbPrs As Long = 0


        ''' <summary>
        ''' The transfer ID starts at 0 here, the same value the DataTable default gives it.
        ''' </summary>
        Public _ID_TbHeaderHokm580_Transfer As Long = 0

        ''' <summary>
        ''' Sal and Raste are Long here, while Raste is Int32 in the DataTable. Values written back
        ''' must fit the column's range.
        ''' </summary>
        Public _Sal_TbHeaderHokm580 As Long = 0

        Public _Raste_TbHeaderHokm580 As Long = 0
        ''' <summary>
        ''' Starts at 0, which is none of the named Selection members, until a caller assigns one.
        ''' </summary>
        Public _Selection_TbHeaderHokm580 As ClsTbHeaderHokm580Data.Selection = 0
        ''' <summary>
        ''' No initializer, so it starts at the Integer default of 0.
        ''' </summary>
        Public _Type_TbHeaderHokm580 As Integer

        ''' <summary>
        ''' Score is Long here and Int32 in the DataTable.
        ''' </summary>
        Public _Score_TbHeaderHokm580 As Long = 0

        Public _TypeEstekhdam_TbHeaderHokm580 As Integer = 0
        Public _TypeIsar_TbHeaderHokm580 As Integer = 0


        Public _ID_TbH580 As Long = 0
        Public _RotbeHerfei_TbHeaderHokm580 As Integer = 0

        Public _ChildNo_TbHeaderHokm580 As Integer = 0

        Public _ID_TbUser As Long = 0

        ''' <summary>
        ''' _ID_TbRegion_TbHeaderHokm580 has no column constant, storage name or DataTable column in
        ''' this class.
        ''' </summary>
        Public _ID_TbRegion_TbHeaderHokm580 As Long = 0

        Public _DarsadZarib_TbHeaderHokm580 As Long = 0

        Public _GradeRotbe_TbHeaderHokm580 As Long = 0
        Public _Show_None_Calc_TbHeaderHokm580 As Long = 0
        Public _Course_TbHeaderHokm580 As Integer = 0


        ''' <summary>
        ''' The _Hokm_ fields use Long, Double and Integer in turn. Tabaghe, RotbeShoghli and
        ''' PerfectTalent _Hokm_ are Long, matching their Int64 columns.
        ''' </summary>
        Public _Tabaghe_Hokm_TbHeaderHokm580 As Long = 0
        Public _RotbeShoghli_Hokm_TbHeaderHokm580 As Long = 0
        Public _PerfectTalent_Hokm_TbHeaderHokm580 As Long = 0

        Public _RotbeHerfei_Hokm_TbHeaderHokm580 As Double = 0
        Public _GradeRotbe_Hokm_TbHeaderHokm580 As Double = 0
        Public _Course_Hokm_TbHeaderHokm580 As Integer = 0
        Public _Raste_Hokm_TbHeaderHokm580 As Integer = 0
        Public _Load_From_Personli_TbHeaderHokm580 As Integer = 0
        Public _Post_Maghamat_TbHeaderHokm580 As Integer = 0
        Public _Post_Maghamat_Hokm_TbHeaderHokm580 As Integer = 0

        ''' <summary>
        ''' Both parameter strings start empty, like their DataTable defaults. They have no _Update_
        ''' flag among the flags below.
        ''' </summary>
        Public _Calculated_Parameter_TbHeaderHokm580 As String = String.Empty
        Public _Current_Parameter_TbHeaderHokm580 As String = String.Empty

        Public _Rank_TbHeaderHokm580 As Long = 0
        Public _Rank_Hokm_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' The Last pair are Long here and Int64 in the DataTable.
        ''' </summary>
        Public _Last_Tadil_Hokm_TbHeaderHokm580 As Long = 0
        Public _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' Both Max_Score_..._Hokm fields are Double here, while the TafavotBandYe98 one is an
        ''' Int64 column in the DataTable.
        ''' </summary>
        Public _Max_Score_Tadil_Hokm_TbHeaderHokm580 As Double = 0
        Public _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As Double = 0

        ''' <summary>
        ''' The plain Max_Score pair are Double here and in the DataTable.
        ''' </summary>
        Public _Max_Score_Tadil_TbHeaderHokm580 As Double = 0
        Public _Max_Score_TafavotBandYe98_TbHeaderHokm580 As Double = 0

        ''' <summary>
        ''' Starts at -1, the same default the DataTable gives this column, rather than 0 like the
        ''' other numeric fields.
        ''' </summary>
        Public _CodePost_Calrorio_TbHeaderHokm580 As Long = -1

        ''' <summary>
        ''' Type_For_Form starts at 0 here, while a new DataTable row holds DBNull for it.
        ''' </summary>
        Public _Type_For_Form_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' Defaults to _By_Prs, so an InfoTable used without setting this field behaves as
        ''' selection by _By_Prs.
        ''' </summary>
        Public _selected_TbHeaderHokm580 As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs

        ''' <summary>
        ''' Each _Update_ flag starts at _No and is paired with the value field of the same name.
        ''' </summary>
        Public _Update_Score_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The flags after Score follow the value fields' declaration order, except for
        ''' Status_Hokm, which has no value field of that name in this class.
        ''' </summary>
        Public _Update_DtStart_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEnd_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Per_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tabaghe_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeShoghli_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_PerfectTalent_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MSum_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sal_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeEstekhdam_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsar_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The only flag without an initializer, so it starts at the enum's zero value instead of
        ''' an explicit _No.
        ''' </summary>
        Public _Update_Status_Hokm_TbHeaderHokm580 As ClsGlobal._Updated
        Public _Update_Show_None_Calc_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No


        ''' <summary>
        ''' One flag for each _Hokm_ value field, plus DarsadZarib, Load_From_Personli and the
        ''' Post_Maghamat pair, all starting at _No.
        ''' </summary>
        Public _Update_Tabaghe_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeShoghli_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_PerfectTalent_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DarsadZarib_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Load_From_Personli_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post_Maghamat_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post_Maghamat_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The Rank pair's flags start at _No like the rest.
        ''' </summary>
        Public _Update_Rank_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The Last pair of flags use the same spelling without a leading underscore after _Update_
        ''' for both fields.
        ''' </summary>
        Public _Update_Last_Tadil_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' These two flags belong to the Max_Score_..._Hokm fields.
        ''' </summary>
        Public _Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' These two flags belong to the plain Max_Score fields.
        ''' </summary>
        Public _Update_Max_Score_Tadil_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' CodePost_Calrorio is the last field with a flag, so Type_For_Form and the two parameter
        ''' strings have no _Update_ flag here.
        ''' </summary>
        Public _Update_CodePost_Calrorio_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
End Class
