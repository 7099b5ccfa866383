''' <summary>
''' In-memory table for one employee's pay-decree record. The constructor adds its columns: salary
''' components, decree fields, post fields, and four extra payment slots. The shared _GetSqlCommand
''' builds the matching select list, either from plain columns or from passphrase-encrypted ones.
''' </summary>
Public Class ClsHokm_CalrorioView
    Inherits DataTable
    ''' <summary>
    ''' Used as the table name and as the alias Tb21 that every column in _GetSqlCommand is
    ''' qualified with. The FROM clause a caller writes must give the source table this alias.
    ''' </summary>
    Public Const _TablesName As String = "Tb21"
    ''' <summary>
    ''' Names of the four string columns holding the code of each extra payment item. Slot n here
    ''' pairs with the amount column _Sayer_n below.
    ''' </summary>
    Public Const _CodePardakht_Sayer1 = "CodePardakht_Sayer1"
    ''' <summary>
    ''' Each of these constants holds text identical to its own name, and _BuildTable adds the four
    ''' code columns through the constants rather than through literals. Changing a value therefore
    ''' renames the column at every place that uses the constant.
    ''' </summary>
    Public Const _CodePardakht_Sayer2 = "CodePardakht_Sayer2"
    Public Const _CodePardakht_Sayer3 = "CodePardakht_Sayer3"
    Public Const _CodePardakht_Sayer4 = "CodePardakht_Sayer4"

    ''' <summary>
    ''' Names of the four Long amount columns for the extra payment items. The decrypt branch of
    ''' _GetSqlCommand also passes these constants as the alias for each slot, so renaming one
    ''' renames the alias too.
    ''' </summary>
    Public Const _Sayer_1 = "Sayer_1"
    ''' <summary>
    ''' Slot numbering is positional. Entry n of the code list passed to _GetSqlCommand lands under
    ''' the alias Sayer_n, whichever of the handled codes it holds. For example, the list {13, 126}
    ''' puts the Col893 value in Sayer_1 and the Col1050 value in Sayer_2.
    ''' </summary>
    Public Const _Sayer_2 = "Sayer_2"
    Public Const _Sayer_3 = "Sayer_3"
    Public Const _Sayer_4 = "Sayer_4"

    ''' <summary>
    ''' Plain field holder for one decree's values. Numbers start at 0 and strings at empty, apart
    ''' from _CodePost_Calrorio, which starts at -1. Field names do not always match the table's column
    ''' names, for example _Rotbe against RotbeShoghli and _Show_None_Calc against Show.
    ''' </summary>
    Class InfoTable
        ''' <summary>
        ''' Nothing in this class reads or writes InfoTable, so copying values between it and a
        ''' table row is a separate step. Where types differ, that copy must convert. For example,
        ''' the FogholadeShoghl column is Long while _FogholadeShoghl is Double, and the MSum column
        ''' is Double while _MSum is Long.
        ''' </summary>
        Public _Aelemandi As Long = 0
        Public _Olad As Long = 0
        Public _ToseaYafteh As Long = 0
        Public _BadiAbohava As Long = 0
        Public _GradeRotbe As Long = 0
        Public _Show_None_Calc As Long = 0
        ''' <summary>
        ''' _Course is Integer, matching the Integer Course column, while most of the counters
        ''' around it are Long. A Course value loaded from the plain select can be DBNull, and this
        ''' field cannot hold DBNull without a check first.
        ''' </summary>
        Public _Course As Integer = 0
        Public _HadeaghlDaryafti As Long = 0
        Public _FogholAdeNeshanhaiDolai As Long = 0
        Public _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Long = 0
        Public _TafavotTatbighSal90 As Long = 0
        Public _TafavotTatbighKalanshahr As Long = 0
        Public _FogholadeHemayatGhazai As Long = 0
        ''' <summary>
        ''' The four payment-code fields are Long here, but the matching table columns are String.
        ''' Moving a code between the two needs a conversion in each direction. An unset code column
        ''' holds DBNull rather than text that converts to a number.
        ''' </summary>
        Public _CodePardakht_Sayer1 As Long = 0
        Public _CodePardakht_Sayer2 As Long = 0
        Public _CodePardakht_Sayer3 As Long = 0
        Public _CodePardakht_Sayer4 As Long = 0
        ''' <summary>
        ''' Start and end dates are kept as text here, the same as the String columns Dtstart and
        ''' DtEnd in the table.
        ''' </summary>
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        ''' <summary>
        ''' _Per, _Tabaghe and _Rotbe are Integer, like the Per, Tabaghe and RotbeShoghli columns.
        ''' Both select branches fill RotbeShoghli from Col115, so _Rotbe is the field that pairs
        ''' with that column despite the different name.
        ''' </summary>
        Public _Per As Integer = 0
        Public _Tabaghe As Integer = 0
        Public _Rotbe As Integer = 0
        Public _PerfectTalent As Integer = 0
        ''' <summary>
        ''' _Post is text and _ID_TbPost a Long, in line with the table's Post (String) and
        ''' ID_TbPost (Long) columns. In the decrypt branch, Post is the only value passed to the
        ''' helper with the type word "string".
        ''' </summary>
        Public _Post As String = String.Empty
        Public _ID_TbPost As Long = 0
        ''' <summary>
        ''' The fields from _Shoghl to _Vige are mostly Double. Their types do not always match the
        ''' table: _FogholadeShoghl, _FogholadeSakhtiKar and _FogholadeIsargari51 are Double here
        ''' but Long as columns. _TafavotTatbigh is Long in both places.
        ''' </summary>
        Public _Shoghl As Double = 0
        Public _FogholadeModiriat As Double = 0
        Public _Shaghel As Double = 0
        Public _TafavotTatbigh As Long = 0
        Public _FogholadeIsargari As Double = 0
        Public _KhGang As Double = 0
        Public _Barjestegi As Double = 0
        Public _FogholadeShoghl As Double = 0
        Public _FogholadeSakhtiKar As Double = 0
        Public _Tadil As Double = 0
        Public _FogholadeIsargari51 As Double = 0
        Public _MabeoTefavoteT2BandZM87Isaragran As Double = 0
        Public _Vige As Double = 0
        ''' <summary>
        ''' _MSum is Long while the MSum column is Double, so a total carrying a fraction loses it
        ''' when converted into this field. The select reads MSum from Col130. MSum_Hokm, from
        ''' Col2496, has no field here and no column in the table.
        ''' </summary>
        Public _MSum As Long = 0
        Public _Id_TbHokm As Long = 0
        Public _Id_TbPrs As Long = 0
        Public _ID_TbHokm_Transfer As Long = 0
        Public _Sal As Long = 0
        Public _Raste As Long = 0
        ''' <summary>
        ''' _Type is Integer, like the Type column. The select also returns TypeEstekhdam_Hokm and
        ''' TypeIsar_Hokm, which have neither a field here nor a column in the table.
        ''' </summary>
        Public _Type As Integer = 0
        Public _ID_TbH580 As Long = 0
        Public _RotbeHerfei As Integer = 0
        Public _ChildNo As Integer = 0
        Public _ID_TbUser As Long = 0
        Public _ID_TbRegion As Long = 0
        ''' <summary>
        ''' _selected has no table column and no select alias, and it starts at
        ''' ClsGlobal._Selection._By_Prs. _ID_TbRegion, two lines above, likewise has no column in
        ''' the table and no alias in either select branch.
        ''' </summary>
        Public _selected As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs
        ''' <summary>
        ''' _Score has no column in the table, although both select branches return a Score alias
        ''' read from Col849. When the separator is not ".", that alias comes back as text such as
        ''' '12/5', which must have its separator swapped back before it can be converted to a
        ''' Double.
        ''' </summary>
        Public _Score As Double = 0
        Public _TafavotBandYe98 As Long = 0
        Public _Post_Maghamat As Integer = 0
        Public _TafavotTatbigh_Maghamat As Long = 0
        ''' <summary>
        ''' Both parameter fields are String and have no table column. The plain select returns them
        ''' from Col938 and Col939 without COALESCE, so they can arrive as NULL rather than as empty
        ''' text.
        ''' </summary>
        Public _Calculated_Parameter As String = String.Empty
        Public _Current_Parameter As String = String.Empty
        ''' <summary>
        ''' The five yearly parts are Long here but Double as table columns. Only the 1403, 1402 and
        ''' 1401 parts enter the TafavotTatbigh_J_1_B_Alef_T_12 total, and this class has no field
        ''' for that total.
        ''' </summary>
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1403 As Long = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1402 As Long = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1401 As Long = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1400 As Long = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1399 As Long = 0
        ''' <summary>
        ''' _RotbeBandi pairs with the Double FogholadeRotbeBandi column, and _Rank is Long against
        ''' an Integer Rank column. _Tarmim pairs with Tarmim, whose source Col1050 is also the one
        ''' that payment code 126 places in a Sayer slot.
        ''' </summary>
        Public _RotbeBandi As Long = 0
        Public _Rank As Long = 0
        Public _Tarmim As Long = 0
        ''' <summary>
        ''' The -1 start value matches the -1 default that _BuildTable gives the CodePost_Calrorio
        ''' column, so an unset post code reads the same in both places.
        ''' </summary>
        Public _CodePost_Calrorio As Long = -1
        ''' <summary>
        ''' _FogholadeTakhassosi and _FogholadeMashaghelKhadamati hold the two values that payment
        ''' code 112 chooses between: Col2148 first, then Col2225 when Col2148 is NULL.
        ''' _FogholadeKhas takes no part in that choice.
        ''' </summary>
        Public _FogholadeTakhassosi As Long = 0
        Public _FogholadeMashaghelKhadamati As Long = 0
        Public _FogholadeKhas As Long = 0
    End Class
#Region "BuildTable"
    '------------------------------------------------------
    Public Sub New()
        ' Columns are added once, at construction. Calling _BuildTable again on the same instance
        ' would add a column name that already exists, which DataTable rejects with an exception.
        MyBase.New()
        ' The table is complete when the constructor returns. All columns and defaults exist, and
        ' rows can be added with no further call.
        _BuildTable()
    End Sub
    '------------------------------------------------------
    Public Sub _BuildTable()
        ' From here to the defaults loop, the order of Columns.Add only matters in one respect.
        ' Each column added before the loop gets a default value and each column added after it
        ' does not.
        TableName = _TablesName
        ' Dtstart is spelled with a lower-case s, and the select aliases use the same spelling.
        ' DataColumnCollection looks up names without regard to case when only one column matches,
        ' so "DtStart" also reaches this column.
        Columns.Add("Dtstart", GetType(String))
        Columns.Add("DtEnd", GetType(String))
        ' The Integer columns Per, Tabaghe, RotbeShoghli and PerfectTalent get 0 from the defaults
        ' loop below. That 0 only fills cells nothing else sets, and a value loaded from a query,
        ' NULL included, takes its place.
        Columns.Add("Per", GetType(Integer))
        Columns.Add("Tabaghe", GetType(Integer))
        Columns.Add("RotbeShoghli", GetType(Integer))
        Columns.Add("PerfectTalent", GetType(Integer))
        ' Post is the first String column to get a default, and the loop below gives it empty
        ' text. The two date columns above it get the same empty-text default.
        Columns.Add("Post", GetType(String))
        Columns.Add("ID_TbPost", GetType(Long))
        Columns.Add("Shoghl", GetType(Double))
        Columns.Add("FogholadeModiriat", GetType(Double))
        Columns.Add("Shaghel", GetType(Double))
        Columns.Add("TafavotTatbigh", GetType(Long))
        Columns.Add("FogholadeIsarGari", GetType(Double))
        Columns.Add("KhGang", GetType(Double))
        Columns.Add("Barjestegi", GetType(Double))
        ' FogholadeShoghl, FogholadeSakhtiKar and FogholadeIsarGari51 are Long columns, while
        ' neighbours such as Barjestegi, Tadil and Vige are Double. Their InfoTable fields are all
        ' Double, so a copy into these three columns drops any fraction.
        Columns.Add("FogholadeShoghl", GetType(Long))
        Columns.Add("FogholadeSakhtiKar", GetType(Long))
        Columns.Add("Tadil", GetType(Double))
        Columns.Add("FogholadeIsarGari51", GetType(Long))
        Columns.Add("MabeoTefavoteT2BandZM87Isaragran", GetType(Double))
        Columns.Add("Vige", GetType(Double))
        ' MSum is a Double column. It is filled from the MSum alias that closes both select lists,
        ' while the MSum_Hokm alias that follows it has nowhere to go in this table.
        Columns.Add("MSum", GetType(Double))
        ' Id_TbHokm, Id_TbPrs and Sal are Long columns, while Raste, right after them, is Integer
        ' even though InfoTable._Raste is Long. In the decrypt branch, Id_TbHokm is the first
        ' alias emitted.
        Columns.Add("Id_TbHokm", GetType(Long))
        Columns.Add("Id_TbPrs", GetType(Long))
        Columns.Add("Sal", GetType(Long))
        Columns.Add("Raste", GetType(Integer))
        Columns.Add("Type", GetType(Integer))
        Columns.Add("RotbeHerfei", GetType(Integer))
        Columns.Add("ID_TbH580", GetType(Long))
        Columns.Add("ID_TbUser", GetType(Long))
        Columns.Add("ID_TbHokm_Transfer", GetType(Long))
        Columns.Add("TafavotBandYe98", GetType(Long))
        ' Aelemandi through BadiAbohava are Long, and GradeRotbe, ChildNo, Show and Course are
        ' Integer. Show pairs with InfoTable._Show_None_Calc. In the decrypt branch, Show is one
        ' of the few values passed to the helper with False and an empty type word.
        Columns.Add("Aelemandi", GetType(Long))
        Columns.Add("Olad", GetType(Long))
        Columns.Add("ToseaYafteh", GetType(Long))
        Columns.Add("BadiAbohava", GetType(Long))
        Columns.Add("GradeRotbe", GetType(Integer))
        Columns.Add("ChildNo", GetType(Integer))
        Columns.Add("Show", GetType(Integer))
        Columns.Add("Course", GetType(Integer))
        ' The mixed capitals in FogholAdeNeshanhaiDolai are repeated exactly in both select
        ' branches and in the InfoTable field, so the names line up without relying on
        ' case-insensitive lookup.
        Columns.Add("FogholAdeNeshanhaiDolai", GetType(Long))
        Columns.Add("HadeaghlDaryafti", GetType(Long))
        Columns.Add("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", GetType(Long))
        ' TafavotTatbighSal90, TafavotTatbighKalanshahr and FogholadeHemayatGhazai are Double
        ' columns here, while their InfoTable fields are Long.
        Columns.Add("TafavotTatbighSal90", GetType(Double))
        Columns.Add("TafavotTatbighKalanshahr", GetType(Double))
        Columns.Add("FogholadeHemayatGhazai", GetType(Double))

        ' Post_Maghamat (Integer) and TafavotTatbigh_Maghamat (Long) fill from aliases of the same
        ' names. Their _Hokm variants, read from Col931 and Col932, have no column here.
        Columns.Add("Post_Maghamat", GetType(Integer))
        Columns.Add("TafavotTatbigh_Maghamat", GetType(Long))
        ' The yearly parts and the total just below are Double columns, so a plain-branch value
        ' keeps any fraction. In the decrypt branch the total is built from numeric(18,0)
        ' conversions and is always whole.
        Columns.Add("TafavotTatbigh_J_1_B_Alef_T_12_1403", GetType(Double))
        Columns.Add("TafavotTatbigh_J_1_B_Alef_T_12_1402", GetType(Double))
        Columns.Add("TafavotTatbigh_J_1_B_Alef_T_12_1401", GetType(Double))
        Columns.Add("TafavotTatbigh_J_1_B_Alef_T_12_1400", GetType(Double))
        Columns.Add("TafavotTatbigh_J_1_B_Alef_T_12_1399", GetType(Double))
        ' Holds the total of the 1403, 1402 and 1401 parts, as _GetSqlCommand computes it. The
        ' 1400 and 1399 parts are separate columns and are not part of this total.
        Columns.Add("TafavotTatbigh_J_1_B_Alef_T_12", GetType(Double))

        ' FogholadeRotbeBandi is Double, Rank Integer and Tarmim Long. All three are read in the
        ' select as a pair of current and _Hokm values from neighbouring source columns, and only
        ' the current value reaches the table.
        Columns.Add("FogholadeRotbeBandi", GetType(Double))
        Columns.Add("Rank", GetType(Integer))
        Columns.Add("Tarmim", GetType(Long))
        ' FogholadeTakhassosi and FogholadeMashaghelKhadamati hold the two sources that payment
        ' code 112 chooses between in _GetSqlCommand. FogholadeKhas, from Col2215, is used by no
        ' payment code.
        Columns.Add("FogholadeTakhassosi", GetType(Long))
        Columns.Add("FogholadeKhas", GetType(Long))
        Columns.Add("FogholadeMashaghelKhadamati", GetType(Long))
        ' Gives a default to every column added so far, so that new rows start with empty text or
        ' zero instead of DBNull. Any column added below this loop keeps DBNull as its default
        ' unless it is set explicitly.
        For Each col As DataColumn In Columns
            ' The test is on the type name, so only String columns get empty text. Integer, Long
            ' and Double columns all fall to the zero branch.
            If (col.DataType.Name = GetType(String).Name) Then
                ' A default fills only those cells of a new row that nothing assigns. A value that
                ' a query loads, DBNull included, takes its place. The 0 and empty-text defaults
                ' therefore protect rows built in code, not rows read from the database.
                col.DefaultValue = String.Empty
            Else
                ' The Integer 0 is converted by DataColumn to the column's own type (Long or
                ' Double), so one literal serves every numeric column.
                col.DefaultValue = 0
            End If
        Next
        ' Added after the loop and given -1 rather than 0 as its empty value, matching
        ' InfoTable._CodePost_Calrorio. Because it is set after the loop, the loop's 0 cannot replace
        ' it.
        Columns.Add("CodePost_Calrorio", GetType(Long))
        ' The Integer -1 is converted to the column's Long type, the same way the zeros above are
        ' converted.
        Columns("CodePost_Calrorio").DefaultValue = -1

        ' These three post columns are all String and are added after the defaults loop, so new
        ' rows hold DBNull in them, not empty text.
        Columns.Add("Text_TbXPost", GetType(String))
        ' None of the three TbXPost columns appears in either select list of _GetSqlCommand, so
        ' that query never fills them. ID_TbXPost is String here, unlike the Long ID_TbPost
        ' column.
        Columns.Add("ID_TbXPost", GetType(String))
        Columns.Add("Code_TbXPost", GetType(String))


        ' Payment codes for the four extra slots. They are strings with DBNull as the default, and
        ' code n describes the amount in Sayer_n.
        Columns.Add(_CodePardakht_Sayer1, GetType(String))
        ' No expression in _GetSqlCommand produces a column named CodePardakht_Sayer1 through
        ' CodePardakht_Sayer4. The select list carries only the Sayer amounts, so these four code
        ' columns stay DBNull in rows loaded from it.
        Columns.Add(_CodePardakht_Sayer2, GetType(String))
        Columns.Add(_CodePardakht_Sayer3, GetType(String))
        Columns.Add(_CodePardakht_Sayer4, GetType(String))

        ' Amounts for the four extra slots. They are Long with DBNull as the default, and they
        ' share names with the Sayer_1 to Sayer_4 aliases that _GetSqlCommand emits.
        Columns.Add(_Sayer_1, GetType(Long))
        ' Without a code list, _GetSqlCommand emits no Sayer alias, and these columns stay DBNull
        ' in rows loaded from that query. With one to three codes, the unused slots come back as
        ' the literal 0 rather than DBNull.
        Columns.Add(_Sayer_2, GetType(Long))
        Columns.Add(_Sayer_3, GetType(Long))
        Columns.Add(_Sayer_4, GetType(Long))
    End Sub

    '------------------------------------------------------
#End Region

#Region "Default CreateSelectCommand"
    ''' <summary>
    ''' Returns only a comma-separated list of select expressions, with no SELECT keyword and no
    ''' FROM clause. Every expression reads from the alias Tb21, and the caller supplies the rest of
    ''' the statement. For an enum value other than the two handled cases, the result is an empty
    ''' string. _var_lst_Code lists up to four payment codes, and the position of a code in the list
    ''' decides which Sayer slot it fills.
    ''' </summary>
    Public Shared Function _GetSqlCommand(_Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return,
                                          Optional ByVal _var_lst_Code As List(Of Integer) = Nothing) As String
        ' Sql starts empty, so an enum value that matches neither Case is returned unchanged.
        ' Every completed expression in both branches ends with a comma except MSum_Hokm. That
        ' lets the fixed expressions and the optional Sayer block be chained in any order before
        ' the closing MSum pair.
        Dim Sql As String = String.Empty

        Select Case _Var_Type_Value_Return_Select 'Create Command From Caption
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Plain-column branch. Most numeric values are wrapped in COALESCE(...,0), so a
                ' NULL cell reads as 0. Expressions without COALESCE can come back NULL.
                Sql &= "COALESCE(Tb21.Col123,0) as Barjestegi,"
                ' DtEnd and Dtstart pass through without COALESCE, so an empty date stays NULL.
                ' Loaded into the String date columns, that NULL replaces their empty-text
                ' default.
                Sql &= "Tb21.Col112 as DtEnd,"
                Sql &= "Tb21.Col111 as Dtstart,"
                Sql &= "COALESCE(Tb21.Col125,0) as FogholadeSakhtiKar,"
                Sql &= "COALESCE(Tb21.Col124,0) as FogholadeShoghl,"
                Sql &= "COALESCE(Tb21.Col121,0) as FogholadeIsarGari,"
                Sql &= "COALESCE(Tb21.Col122,0) as KhGang,"
                Sql &= "COALESCE(Tb21.Col118,0) as FogholadeModiriat,"
                'Score
                Dim _sql_score As String = String.Empty
                ' Score values are collected apart from Sql so that the decimal-separator rewrite
                ' below touches only these expressions and nothing else in the list.
                _sql_score &= "COALESCE(Tb21.Col100,0) as Score_FogholadeSakhtiKar,"
                ' None of the score aliases in this block has a column in the table built by
                ' _BuildTable. Apart from Score, none has a field in InfoTable either.
                _sql_score &= "COALESCE(Tb21.Col99,0) as Score_FogholadeShoghl,"
                _sql_score &= "COALESCE(Tb21.Col97,0) as Score_FogholadeIsarGari,"
                _sql_score &= "COALESCE(Tb21.Col98,0) as Score_KhGang,"
                _sql_score &= "COALESCE(Tb21.Col95,0) as Score_FogholadeModiriat,"
                _sql_score &= "COALESCE(Tb21.Col96,0) as Score_Shaghel,"
                _sql_score &= "COALESCE(Tb21.Col94,0) as Score_Shoghl,"
                _sql_score &= "COALESCE(Tb21.Col2002,0) as Score_Tadil,"
                ' Score, from Col849, is the one score alias that InfoTable has a field for:
                ' _Score, typed Double.
                _sql_score &= "COALESCE(Tb21.Col849,0) as Score,"
                _sql_score &= "COALESCE(Tb21.Col2003,0) as Score_TafavotBandYe98,"
                _sql_score &= "COALESCE(Tb21.Col385,0) as Score_Aelemandi,"
                _sql_score &= "COALESCE(Tb21.Col386,0) as Score_Olad,"
                _sql_score &= "COALESCE(Tb21.Col885,0) as Score_Tadil_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col387,0) as Score_FogholAdeNeshanhaiDolai,"
                _sql_score &= "COALESCE(Tb21.Col900,0) as Score_TafavotBandYe98_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col420,0) as Score_FogholadeHemayatGhazai_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col422,0) as Score_FogholadeHemayatGhazai,"
                _sql_score &= "COALESCE(Tb21.Col388,0) as Score_Shoghl_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col384,0) as Score_FogholadeModiriat_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col399,0) as Score_Shaghel_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col400,0) as Score_FogholadeIsarGari_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col2004,0) as Score_KhGang_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col401,0) as Score_FogholadeShoghl_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col415,0) as Score_FogholadeSakhtiKar_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col417,0) as Score_FogholAdeNeshanhaiDolai_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col418,0) as Score_Aelemandi_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col419,0) as Score_Olad_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col423,0) as Score_Tarmim,"
                _sql_score &= "COALESCE(Tb21.Col424,0) as Score_Tarmim_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col933,0) as Score_Vige,"
                _sql_score &= "COALESCE(Tb21.Col416,0) as Score_Vige_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col1055,0) as Score_FogholadeRotbeBandi,"
                _sql_score &= "COALESCE(Tb21.Col421,0) as Score_RotbeBandi_Hokm,"
                ' The Max_Score aliases sit inside _sql_score too. With a separator other than
                ' ".", they come back as text like every other score in this block.
                _sql_score &= "COALESCE(Tb21.Col1177,0) as Max_Score_Tadil_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col1178,0) as Max_Score_TafavotBandYe98_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col2140,0) as Max_Score_Tadil,"
                _sql_score &= "COALESCE(Tb21.Col2141,0) as Max_Score_TafavotBandYe98,"
                _sql_score &= "COALESCE(Tb21.Col2149,0) as Score_FogholadeTakhassosi,"
                _sql_score &= "COALESCE(Tb21.Col2151,0) as Score_FogholadeTakhassosi_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col2216,0) as Score_FogholadeKhas,"
                _sql_score &= "COALESCE(Tb21.Col2218,0) as Score_FogholadeKhas_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col2226,0) as Score_FogholadeMashaghelKhadamati,"
                _sql_score &= "COALESCE(Tb21.Col2228,0) as Score_FogholadeMashaghelKhadamati_Hokm,"

                _sql_score &= "COALESCE(Tb21.Col2166,0) as Score_FogholadeModiriat_BandZ_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col2163,0) as Score_FogholadeModiriat_BandZ,"
                _sql_score &= "COALESCE(Tb21.Col2170,0) as Score_FogholadeShoghl_BandZ_Hokm,"
                _sql_score &= "COALESCE(Tb21.Col2168,0) as Score_FogholadeShoghl_BandZ,"
                ' When the separator is ".", scores stay numeric. Otherwise each score is turned
                ' into text with the separator swapped in.
                If ClsGlobal._Double_Seplator = "." Then
                    ' In this case each score keeps the numeric type of its source column, with
                    ' NULL turned into 0 by the COALESCE.
                    Sql &= _sql_score
                Else
                    ' Rewrites each score into text. For example, "COALESCE(Tb21.Col100,0) as
                    ' Score_FogholadeSakhtiKar," becomes
                    ' "Replace(convert(nvarchar(20),COALESCE(Tb21.Col100,0)),'.','/') as
                    ' Score_FogholadeSakhtiKar," when the separator is "/". A score of 12.5 then
                    ' reads as '12/5'.
                    _sql_score = _sql_score.Replace("COALESCE(", "Replace(convert(nvarchar(20),COALESCE(")
                    ' Both Replace calls match exact text. A score entry only takes part if it is
                    ' spelled "COALESCE(" in capitals and ends in ",0) as ". Any other spelling is
                    ' appended unchanged, and that score keeps "." and stays numeric while the
                    ' rest become text. A converted value must fit in 20 characters.
                    _sql_score = _sql_score.Replace(",0) as ", ",0)),'.','" & ClsGlobal._Double_Seplator & "') as ")
                    ' After the rewrite every converted score is nvarchar text. A caller that
                    ' sorts or compares these aliases works on strings, not numbers: '10/5' sorts
                    ' before '9/5' because '1' comes before '9'.
                    Sql &= _sql_score
                End If

                ' The expressions from here on are not part of the score rewrite. They stay
                ' numeric whatever the separator is.
                Sql &= "COALESCE(Tb21.Col2161,0) as Year_Last_Fi_Tadil,"
                Sql &= "COALESCE(Tb21.Col2162,0) as Year_Last_Fi_TafavotBandYe98,"
                Sql &= "COALESCE(Tb21.Col2164,0) as FogholadeModiriat_BandZ,"
                Sql &= "COALESCE(Tb21.Col2169,0) as FogholadeShoghl_BandZ,"
                Sql &= "COALESCE(Tb21.Col2179,0) as BandZ,"
                Sql &= "COALESCE(Tb21.Col2172,0) as Type_For_Form_Hokm,"
                Sql &= "COALESCE(Tb21.Col113,0) as Per,"
                ' Post, ID_TbPost, RotbeShoghli, PerfectTalent, the two Id columns, Type, the two
                ' Hokm type columns, ID_TbH580, ID_TbUser, ID_TbHokm_Transfer and Course have no
                ' COALESCE here. A NULL in any of them reaches the result as NULL rather than 0.
                Sql &= "Tb21.Col116 as Post,"
                Sql &= "Tb21.Col2127 as ID_TbPost,"
                Sql &= "Tb21.Col115 as RotbeShoghli,"
                Sql &= "Tb21.Col2135 as PerfectTalent,"
                Sql &= "COALESCE(Tb21.Col127,0) as FogholadeIsarGari51,"
                Sql &= "Tb21.Col131 as Id_TbHokm,"
                Sql &= "Tb21.Col132 as Id_TbPrs,"
                Sql &= "COALESCE(Tb21.Col128,0) as MabeoTefavoteT2BandZM87Isaragran,"
                Sql &= "COALESCE(Tb21.Col119,0) as Shaghel,"
                Sql &= "COALESCE(Tb21.Col117,0) as Shoghl,"
                Sql &= "COALESCE(Tb21.Col126,0) as Tadil,"
                Sql &= "COALESCE(Tb21.Col120,0) as TafavotTatbigh,"
                Sql &= "COALESCE(Tb21.Col114,0) as Tabaghe,"
                Sql &= "COALESCE(Tb21.Col133,0) as Sal,"
                Sql &= "COALESCE(Tb21.Col134,0) as Raste,"
                Sql &= "COALESCE(Tb21.Col129,0) as Vige,"
                Sql &= "Tb21.Col723 as Type,"
                ' TypeEstekhdam_Hokm and TypeIsar_Hokm are read from Col801 and Col802. They have
                ' no column in the table and no field in InfoTable.
                Sql &= "Tb21.Col801 as TypeEstekhdam_Hokm,"
                Sql &= "Tb21.Col802 as TypeIsar_Hokm,"
                Sql &= "Tb21.Col813 as ID_TbH580,"
                ' RotbeHerfei is coalesced from Col830, so a missing value arrives as 0, the same
                ' as the Integer column's default.
                Sql &= "COALESCE(Tb21.Col830,0) as RotbeHerfei,"
                Sql &= "Tb21.Col833 as ID_TbUser,"
                Sql &= "Tb21.Col846 as ID_TbHokm_Transfer,"
                Sql &= "COALESCE(Tb21.Col871,0) as TafavotBandYe98,"
                Sql &= "COALESCE(Tb21.Col872,0) as Aelemandi,"
                Sql &= "COALESCE(Tb21.Col873,0) as Olad,"
                Sql &= "COALESCE(Tb21.Col874,0) as ToseaYafteh,"
                Sql &= "COALESCE(Tb21.Col875,0) as BadiAbohava,"
                Sql &= "COALESCE(Tb21.Col876,0) as GradeRotbe,"
                Sql &= "COALESCE(Tb21.Col877,0) as ChildNo,"
                ' Show is coalesced from Col878, so an empty source gives 0, which matches the
                ' column default. Show is one of the aliases whose name differs from its InfoTable
                ' field, _Show_None_Calc.
                Sql &= "COALESCE(Tb21.Col878,0) as Show,"
                Sql &= "Tb21.Col879 as Course,"
                ' Fi_Tadil_Calc, from Col886, has no column in the table.
                Sql &= "COALESCE(Tb21.Col886,0) as Fi_Tadil_Calc,"
                Sql &= "COALESCE(Tb21.Col894,0) as FogholAdeNeshanhaiDolai,"
                ' HadeaghlDaryafti reads Col893, and payment code 13 reads the same column. When
                ' code 13 is in the list, the value appears twice in each row: once under this
                ' name and once as Sayer_n.
                Sql &= "COALESCE(Tb21.Col893,0) as HadeaghlDaryafti,"
                Sql &= "COALESCE(Tb21.Col895,0) as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                Sql &= "COALESCE(Tb21.Col972,0) as TafavotTatbighSal90,"
                Sql &= "COALESCE(Tb21.Col973,0) as TafavotTatbighKalanshahr,"
                Sql &= "COALESCE(Tb21.Col974,0) as FogholadeHemayatGhazai,"

                ' From here, each _Hokm alias mirrors a current value read from a different
                ' column, for example Shoghl from Col117 and Shoghl_Hokm from Col904. None of the
                ' _Hokm aliases has a table column, so only the current values reach the table's
                ' salary columns.
                Sql &= "COALESCE(Tb21.Col902,0) as Tabaghe_Hokm,"
                Sql &= "COALESCE(Tb21.Col903,0) as Rotbe_Hokm,"
                Sql &= "COALESCE(Tb21.Col2136,0) as PerfectTalent_Hokm,"
                Sql &= "COALESCE(Tb21.Col904,0) as Shoghl_Hokm,"
                Sql &= "COALESCE(Tb21.Col905,0) as FogholadeModiriat_Hokm,"
                Sql &= "COALESCE(Tb21.Col906,0) as Shaghel_Hokm,"
                Sql &= "COALESCE(Tb21.Col907,0) as TafavotTatbigh_Hokm,"
                Sql &= "COALESCE(Tb21.Col908,0) as FogholadeIsarGari_Hokm,"
                Sql &= "COALESCE(Tb21.Col909,0) as KhGang_Hokm,"
                Sql &= "COALESCE(Tb21.Col2167,0) as FogholadeModiriat_BandZ_Hokm,"
                Sql &= "COALESCE(Tb21.Col2171,0) as FogholadeShoghl_BandZ_Hokm,"
                Sql &= "COALESCE(Tb21.Col910,0) as Barjestegi_Hokm,"
                Sql &= "COALESCE(Tb21.Col911,0) as FogholadeShoghl_Hokm,"
                Sql &= "COALESCE(Tb21.Col912,0) as FogholadeSakhtiKar_Hokm,"
                Sql &= "COALESCE(Tb21.Col913,0) as FogholadeIsarGari51_Hokm,"
                Sql &= "COALESCE(Tb21.Col914,0) as MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                Sql &= "COALESCE(Tb21.Col915,0) as Vige_Hokm,"
                Sql &= "COALESCE(Tb21.Col916,0) as RotbeHerfei_Hokm,"
                Sql &= "COALESCE(Tb21.Col917,0) as GradeRotbe_Hokm,"
                Sql &= "COALESCE(Tb21.Col918,0) as HadeaghlDaryafti_Hokm,"
                Sql &= "COALESCE(Tb21.Col919,0) as FogholAdeNeshanhaiDolai_Hokm,"
                Sql &= "COALESCE(Tb21.Col920,0) as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                ' DarsadZarib, from Col921, is the one alias in this run with no _Hokm suffix and
                ' no current-value twin. Like the rest of the run, it has no table column.
                Sql &= "COALESCE(Tb21.Col921,0) as DarsadZarib,"
                Sql &= "COALESCE(Tb21.Col922,0) as Course_Hokm,"
                Sql &= "COALESCE(Tb21.Col923,0) as Raste_Hokm,"
                Sql &= "COALESCE(Tb21.Col924,0) as Aelemandi_Hokm,"
                Sql &= "COALESCE(Tb21.Col925,0) as Olad_Hokm,"
                Sql &= "COALESCE(Tb21.Col926,0) as ToseaYafteh_Hokm,"
                Sql &= "COALESCE(Tb21.Col927,0) as BadiAbohava_Hokm,"
                ' The five yearly decree parts come from Col2153, Col969, Col1181, Col1183 and
                ' Col1185. The current parts further down come from Col2152, Col968, Col1180,
                ' Col1182 and Col1184, each one number lower than its decree part.
                Sql &= "COALESCE(Tb21.Col2153,0) as TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm,"
                Sql &= "COALESCE(Tb21.Col969,0) as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                Sql &= "COALESCE(Tb21.Col1181,0) as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                Sql &= "COALESCE(Tb21.Col1183,0) as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                Sql &= "COALESCE(Tb21.Col1185,0) as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"
                ' The decree total adds only the 1403, 1402 and 1401 decree parts. Each part is
                ' coalesced first, so an empty part counts as 0 instead of turning the sum NULL.
                ' For example, parts 1200, 300 and NULL give 1500.
                Sql &= "COALESCE(Tb21.Col2153,0) + "
                Sql &= "COALESCE(Tb21.Col969,0) + "
                Sql &= "COALESCE(Tb21.Col1181,0) as TafavotTatbigh_J_1_B_Alef_T_12_Hokm,"

                ' Each current value here is read from column N and its _Hokm value from N+1:
                ' Col970 and Col971, Col1048 and Col1049, Col1050 and Col1051.
                Sql &= "COALESCE(Tb21.Col970,0) as FogholadeRotbeBandi,"
                Sql &= "COALESCE(Tb21.Col971,0) as FogholadeRotbeBandi_Hokm,"
                Sql &= "COALESCE(Tb21.Col1048,0) as Rank,"
                Sql &= "COALESCE(Tb21.Col1049,0) as Rank_Hokm,"
                ' Tarmim reads Col1050, the same column that payment code 126 maps into a Sayer
                ' slot. With code 126 in the list, the two aliases hold equal values in every row.
                Sql &= "COALESCE(Tb21.Col1050,0) as Tarmim,"
                Sql &= "COALESCE(Tb21.Col1051,0) as Tarmim_Hokm,"
                ' Load_From_Personli, from Col928, is passed through without COALESCE and has no
                ' table column.
                Sql &= "Tb21.Col928 as Load_From_Personli,"
                ' Post_Maghamat and TafavotTatbigh_Maghamat fill columns of the same names. Their
                ' _Hokm variants, from Col931 and Col932, fill none.
                Sql &= "COALESCE(Tb21.Col929,0) as Post_Maghamat,"
                Sql &= "COALESCE(Tb21.Col930,0) as TafavotTatbigh_Maghamat,"
                Sql &= "COALESCE(Tb21.Col931,0) as Post_Maghamat_Hokm,"
                Sql &= "COALESCE(Tb21.Col932,0) as TafavotTatbigh_Maghamat_Hokm,"

                ' The current counterparts of these three _Hokm values were read earlier from
                ' Col972, Col973 and Col974, three below each of these sources.
                Sql &= "COALESCE(Tb21.Col975,0) as TafavotTatbighSal90_Hokm,"
                Sql &= "COALESCE(Tb21.Col976,0) as TafavotTatbighKalanshahr_Hokm,"
                Sql &= "COALESCE(Tb21.Col977,0) as FogholadeHemayatGhazai_Hokm,"

                ' Calculated_Parameter and Current_Parameter are passed through without COALESCE
                ' and fill no table column. InfoTable holds them as Strings.
                Sql &= "Tb21.Col938 as Calculated_Parameter,"
                Sql &= "Tb21.Col939 as Current_Parameter,"

                Sql &= "COALESCE(Tb21.Col2152,0) as TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                Sql &= "COALESCE(Tb21.Col968,0) as TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                Sql &= "COALESCE(Tb21.Col1180,0) as TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                Sql &= "COALESCE(Tb21.Col1182,0) as TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                Sql &= "COALESCE(Tb21.Col1184,0) as TafavotTatbigh_J_1_B_Alef_T_12_1399,"
                ' Same total for the current values: Col2152 + Col968 + Col1180, each coalesced to
                ' 0. For example, 500, 0 and 250 give 750. Sayer code 128 below repeats exactly
                ' this expression.
                Sql &= "COALESCE(Tb21.Col2152,0) + "
                Sql &= "COALESCE(Tb21.Col968,0) + "
                Sql &= "COALESCE(Tb21.Col1180,0) as TafavotTatbigh_J_1_B_Alef_T_12,"

                ' Tadil_Hokm and TafavotBandYe98_Hokm come from Col1173 and Col1174, while the
                ' current Tadil and TafavotBandYe98 were read from Col126 and Col871. The Last_
                ' variants, from Col1175 and Col1176, have no table column.
                Sql &= "COALESCE(Tb21.Col1173,0) as Tadil_Hokm,"
                Sql &= "COALESCE(Tb21.Col1174,0) as TafavotBandYe98_Hokm,"
                Sql &= "COALESCE(Tb21.Col1175,0) as Last_Tadil_Hokm,"
                Sql &= "COALESCE(Tb21.Col1176,0) as Last_TafavotBandYe98_Hokm,"
                ' A NULL Col2121 reads back as 0 here, not the -1 the table column uses as its
                ' default.
                Sql &= "COALESCE(Tb21.Col2121,0) as CodePost_Calrorio,"

                ' FogholadeTakhassosi (Col2148) is read on its own here and again, as the first
                ' choice, inside the fallback used for payment code 112. Its score columns are
                ' Col2149 and Col2151.
                Sql &= "COALESCE(Tb21.Col2148,0) as FogholadeTakhassosi,"
                Sql &= "COALESCE(Tb21.Col2150,0) as FogholadeTakhassosi_Hokm,"

                ' These pairs read the current value from N and the _Hokm value from N+2: Col2215
                ' and Col2217, Col2225 and Col2227. Their scores sit in between, at Col2216 and
                ' Col2218, and at Col2226 and Col2228.
                Sql &= "COALESCE(Tb21.Col2215,0) as FogholadeKhas,"
                Sql &= "COALESCE(Tb21.Col2217,0) as FogholadeKhas_Hokm,"
                Sql &= "COALESCE(Tb21.Col2225,0) as FogholadeMashaghelKhadamati,"
                Sql &= "COALESCE(Tb21.Col2227,0) as FogholadeMashaghelKhadamati_Hokm,"

                ' Builds the Sayer_1 to Sayer_4 expressions from the payment codes. With no list,
                ' an empty list, or more than four codes, no Sayer expression is added. With one
                ' to four codes, code i fills Sayer_(i+1), and each slot past the list's length is
                ' filled with a literal 0, so all four aliases are present.
                If Not IsNothing(_var_lst_Code) Then
                    ' The four count branches repeat the same code-to-expression mapping. Any new
                    ' code, or a change to an existing one, has to be made in every branch, and in
                    ' the matching branches of the decrypt case as well.
                    If _var_lst_Code.Count = 1 Then
                        ' With the one-code list {126}, the result gains "COALESCE(Tb21.Col1050,0)
                        ' as Sayer_1" followed by literal zeros for Sayer_2 to Sayer_4.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            ' Only the codes 126, 128, 13 and 112 produce an expression. With any
                            ' other code this slot adds nothing, and its Sayer alias is absent
                            ' from the result.
                            If _var_lst_Code(0) = 126 Then
                                ' Code 126 reads Col1050, the same source as the Tarmim alias
                                ' above.
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 128 Then
                                ' Code 128 uses the same three-part total as
                                ' TafavotTatbigh_J_1_B_Alef_T_12. For example, 1000, 200 and 0
                                ' give 1200.
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                ' Code 13 reads Col893, the same source as HadeaghlDaryafti.
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 112 Then ' Fogholadetakhasosi
                                ' Takes Col2148 when it is not NULL, otherwise Col2225, otherwise
                                ' 0. Col2148 is the FogholadeTakhassosi source and Col2225 the
                                ' FogholadeMashaghelKhadamati one, so one slot carries whichever
                                ' of the two is present.
                                Sql &= "COALESCE(Tb21.Col2148,"
                                ' The first append leaves COALESCE open and this line closes it,
                                ' so the two appends form valid SQL only together and must always
                                ' be kept as a pair.
                                Sql &= "Col2225,0) as Sayer_1,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        ' Slots beyond the list's length are filled with 0 so the result always
                        ' carries all four aliases.
                        Sql &= " 0 as  Sayer_2,"
                        Sql &= " 0 as  Sayer_3,"
                        Sql &= " 0 as  Sayer_4,"
                    ElseIf _var_lst_Code.Count = 2 Then
                        ' Two codes: the first fills Sayer_1 and the second Sayer_2, using the
                        ' same mapping as above, and Sayer_3 and Sayer_4 are filled with 0.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            ' Worked example with two codes, {128, 13}: Sayer_1 is the Col2152 +
                            ' Col968 + Col1180 total, Sayer_2 is Col893, and Sayer_3 and Sayer_4
                            ' are zeros.
                            If _var_lst_Code(0) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_1,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        ' The second code goes through the same four-way test as the first, and
                        ' only the alias changes to Sayer_2. Repeated codes are allowed: {13, 13}
                        ' gives the Col893 value in both slots.
                        If Not IsDBNull(_var_lst_Code(1)) Then
                            If _var_lst_Code(1) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_2,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_2,"
                        End If
                        ' The padding is a literal 0, so Sayer_3 and Sayer_4 come back as integer
                        ' zeros even when slot 1 or 2 holds a total.
                        Sql &= " 0 as  Sayer_3,"
                        Sql &= " 0 as  Sayer_4,"
                    ElseIf _var_lst_Code.Count = 3 Then
                        ' Three codes fill Sayer_1 to Sayer_3 in list order, and Sayer_4 is filled
                        ' with 0.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            ' Worked example with three codes, {112, 126, 999}: Sayer_1 is the
                            ' Col2148-then-Col2225 fallback and Sayer_2 is Col1050. Code 999 adds
                            ' nothing, and Sayer_4 is 0, so the result has no Sayer_3 alias.
                            If _var_lst_Code(0) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_1,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        If Not IsDBNull(_var_lst_Code(1)) Then
                            If _var_lst_Code(1) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_2,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_2,"
                        End If
                        If Not IsDBNull(_var_lst_Code(2)) Then
                            If _var_lst_Code(2) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_3,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_3,"
                        End If
                        ' Sayer_4 is the only slot padded in the three-code case.
                        Sql &= " 0 as  Sayer_4,"
                    ElseIf _var_lst_Code.Count = 4 Then
                        ' Four codes fill all four slots in list order. No slot is padded in this
                        ' case.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            ' Worked example with four codes, {13, 999, 126, 128}: Sayer_1 comes
                            ' from Col893, the second code adds nothing, Sayer_3 comes from
                            ' Col1050 and Sayer_4 is the three-part total. Only three Sayer
                            ' aliases come back.
                            If _var_lst_Code(0) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_1,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        If Not IsDBNull(_var_lst_Code(1)) Then
                            If _var_lst_Code(1) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_2,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_2,"
                        End If
                        If Not IsDBNull(_var_lst_Code(2)) Then
                            If _var_lst_Code(2) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_3,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_3,"
                        End If
                        ' The fourth code fills Sayer_4. A fifth code would take the count past
                        ' every branch and drop all four slots, not just the fifth.
                        If Not IsDBNull(_var_lst_Code(3)) Then
                            If _var_lst_Code(3) = 126 Then
                                Sql &= "COALESCE(Tb21.Col1050,0) as Sayer_4,"
                            ElseIf _var_lst_Code(3) = 128 Then
                                Sql &= "COALESCE(Tb21.Col2152,0) + "
                                Sql &= "COALESCE(Tb21.Col968,0) + "
                                Sql &= "COALESCE(Tb21.Col1180,0) as Sayer_4,"
                            ElseIf _var_lst_Code(3) = 13 Then
                                Sql &= "COALESCE(Tb21.Col893,0) as Sayer_4,"
                            ElseIf _var_lst_Code(3) = 112 Then
                                Sql &= "COALESCE(Tb21.Col2148,"
                                Sql &= "Col2225,0) as Sayer_4,"
                            End If
                        Else
                            Sql &= " 0 as Sayer_4,"
                        End If
                    End If
                End If
                ' The MSum pair closes the list. MSum_Hokm has no trailing comma, so it must stay
                ' last, and anything added after it needs a leading comma.
                Sql &= "COALESCE(Tb21.Col130,0) as MSum,"
                ' MSum_Hokm reads Col2496 and has no table column, while MSum reads Col130.
                Sql &= "COALESCE(Tb21.Col2496,0) as MSum_Hokm"
            ' Encrypted-column branch. Each value is produced by _GetString_DecryptByPassPhrase
            ' under the same aliases as the plain branch, so callers get the same names from
            ' either source.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' Col131 is read as stored, with no decryption and no Tb21 qualifier, unlike the
                ' rest of this branch.
                Sql &= "Col131 as Id_TbHokm,"
                ' Each helper call here passes the qualified source, the alias, _Select_Hedear, a
                ' flag, a type word and False, and the code appends the comma itself. The returned
                ' text must therefore end without a comma, or the list would contain ",,".
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col123", "Barjestegi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' DtEnd and Dtstart pass False with an empty type word, unlike the amounts around
                ' them, which pass True and "long". What expression that produces is decided
                ' inside the helper.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col112", "DtEnd", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col111", "Dtstart", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col125", "FogholadeSakhtiKar", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col124", "FogholadeShoghl", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col121", "FogholadeIsarGari", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col122", "KhGang", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col118", "FogholadeModiriat", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                'Score and Score_Hokm
                Dim _sql_score As String = String.Empty
                ' Score expressions are collected apart from Sql, as in the plain branch, so that
                ' the separator rewrite below is limited to them.
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col388", "Score_Shoghl_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col384", "Score_FogholadeModiriat_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col399", "Score_Shaghel_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2004", "Score_KhGang_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col400", "Score_FogholadeIsarGari_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col401", "Score_FogholadeShoghl_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col415", "Score_FogholadeSakhtiKar_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col417", "Score_FogholAdeNeshanhaiDolai_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col418", "Score_Aelemandi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col419", "Score_Olad_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col423", "Score_Tarmim", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col424", "Score_Tarmim_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Score_FogholadeHemayatGhazai_Hokm (Col420) passes False and an empty type word,
                ' while Score_FogholadeHemayatGhazai (Col422) further down passes True and "long".
                ' The two may therefore come back in different forms.
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col420", "Score_FogholadeHemayatGhazai_Hokm", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col933", "Score_Vige", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col416", "Score_Vige_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1055", "Score_FogholadeRotbeBandi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col421", "Score_RotbeBandi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1177", "Max_Score_Tadil_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1178", "Max_Score_TafavotBandYe98_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2140", "Max_Score_Tadil", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2141", "Max_Score_TafavotBandYe98", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2149", "Score_FogholadeTakhassosi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2151", "Score_FogholadeTakhassosi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2216", "Score_FogholadeKhas", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2218", "Score_FogholadeKhas_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2226", "Score_FogholadeMashaghelKhadamati", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2228", "Score_FogholadeMashaghelKhadamati_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' The current scores start here, after the _Hokm scores, which is the reverse of
                ' the plain branch. Aliases, not positions, tie the two branches together, so a
                ' caller reading columns by index would see a different layout in each.
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col100", "Score_FogholadeSakhtiKar", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col99", "Score_FogholadeShoghl", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col97", "Score_FogholadeIsarGari", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col98", "Score_KhGang", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col95", "Score_FogholadeModiriat", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col96", "Score_Shaghel", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col94", "Score_Shoghl", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2002", "Score_Tadil", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col849", "Score", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2003", "Score_TafavotBandYe98", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col385", "Score_Aelemandi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col386", "Score_Olad", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col387", "Score_FogholAdeNeshanhaiDolai", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col885", "Score_Tadil_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col900", "Score_TafavotBandYe98_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col422", "Score_FogholadeHemayatGhazai", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2166", "Score_FogholadeModiriat_BandZ_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2163", "Score_FogholadeModiriat_BandZ", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2170", "Score_FogholadeShoghl_BandZ_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                _sql_score &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2168", "Score_FogholadeShoghl_BandZ", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' With "." as the separator, the decrypted score text is appended unchanged.
                If ClsGlobal._Double_Seplator = "." Then
                    Sql &= _sql_score
                Else
                    ' The rewrite depends on the text returned by _GetString_DecryptByPassPhrase
                    ' containing "Coalesce(" in exactly that case and ",'0')as" with no space
                    ' before "as". String.Replace is case-sensitive. If that text takes another
                    ' shape, nothing is replaced and the scores keep ".".
                    _sql_score = _sql_score.Replace("Coalesce(", "Replace(Coalesce(")
                    ' The result is shaped as Replace(Coalesce(...,'0'),'.','/') as Score_X when
                    ' the separator is "/". A decrypted '7.25' then reads as '7/25'.
                    _sql_score = _sql_score.Replace(",'0')as", ",'0'),'.','" & ClsGlobal._Double_Seplator & "') as ")
                    ' A decrypted score with no '.' in it, such as '8', is left unchanged by the
                    ' inner Replace and reads '8' under either separator.
                    Sql &= _sql_score
                End If

                ' The expressions from here on are outside the score rewrite and keep whatever
                ' separator decryption yields.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col113", "Per", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Post is the only value in this branch passed with the type word "string". The
                ' others pass "long" or an empty word.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col116", "Post", ClsGlobal._TypeItem._Select_Hedear, True, "string", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2127", "ID_TbPost", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col115", "RotbeShoghli", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2135", "PerfectTalent", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col127", "FogholadeIsarGari51", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col132", "Id_TbPrs", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col128", "MabeoTefavoteT2BandZM87Isaragran", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col119", "Shaghel", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col117", "Shoghl", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col126", "Tadil", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col120", "TafavotTatbigh", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col114", "Tabaghe", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col133", "Sal", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col134", "Raste", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col129", "Vige", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Type, the two Hokm type values and the Id columns after them all pass True and
                ' "long", the same arguments as the amounts around them.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col723", "Type", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col801", "TypeEstekhdam_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col802", "TypeIsar_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col813", "ID_TbH580", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col830", "RotbeHerfei", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col833", "ID_TbUser", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col846", "ID_TbHokm_Transfer", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col871", "TafavotBandYe98", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col872", "Aelemandi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col873", "Olad", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col874", "ToseaYafteh", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col875", "BadiAbohava", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col876", "GradeRotbe", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col877", "ChildNo", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Show passes False and an empty type word where its neighbours pass True and
                ' "long", so its expression form comes from a different path in the helper.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col878", "Show", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col879", "Course", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col886", "Fi_Tadil_Calc", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col894", "FogholAdeNeshanhaiDolai", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' HadeaghlDaryafti decrypts Col893, the same source that payment code 13 decrypts
                ' for its Sayer slot.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", "HadeaghlDaryafti", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col895", "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col972", "TafavotTatbighSal90", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col973", "TafavotTatbighKalanshahr", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col974", "FogholadeHemayatGhazai", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col902", "Tabaghe_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col903", "Rotbe_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2136", "PerfectTalent_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col904", "Shoghl_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col905", "FogholadeModiriat_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col906", "Shaghel_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col907", "TafavotTatbigh_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col908", "FogholadeIsarGari_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col909", "KhGang_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col910", "Barjestegi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col911", "FogholadeShoghl_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col912", "FogholadeSakhtiKar_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col913", "FogholadeIsarGari51_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col914", "MabeoTefavoteT2BandZM87Isaragran_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col915", "Vige_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col916", "RotbeHerfei_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col917", "GradeRotbe_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col918", "HadeaghlDaryafti_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col919", "FogholAdeNeshanhaiDolai_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col920", "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' DarsadZarib is decrypted from Col921 with the same arguments as the _Hokm values
                ' around it.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col921", "DarsadZarib", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col922", "Course_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col923", "Raste_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col924", "Aelemandi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col925", "Olad_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col926", "ToseaYafteh_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col927", "BadiAbohava_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2153", "TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col969", "TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1181", "TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1183", "TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1185", "TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' The decree total is built from three bare decrypted parts, each converted to
                ' numeric(18,0), and the alias is given once after the last part. numeric(18,0)
                ' holds whole numbers of up to 18 digits. For example, parts 1200, 300 and 0 give
                ' 1500.
                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2153", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col969", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                ' Unlike the plain branch, no COALESCE wraps the three parts here. Whether a
                ' missing part counts as 0 or makes the sum NULL depends on the text the helper
                ' returns when given an empty alias.
                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1181", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as TafavotTatbigh_J_1_B_Alef_T_12_Hokm,"

                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col970", "FogholadeRotbeBandi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col971", "FogholadeRotbeBandi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1048", "Rank", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1049", "Rank_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", "Tarmim", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1051", "Tarmim_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Load_From_Personli is decrypted here but passed through untouched in the plain
                ' branch.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col928", "Load_From_Personli", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col929", "Post_Maghamat", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col930", "TafavotTatbigh_Maghamat", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col931", "Post_Maghamat_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col932", "TafavotTatbigh_Maghamat_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col975", "TafavotTatbighSal90_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col976", "TafavotTatbighKalanshahr_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' FogholadeHemayatGhazai_Hokm (Col977) passes False and an empty type word, as its
                ' score Col420 does, while the current FogholadeHemayatGhazai (Col974) passes True
                ' and "long".
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col977", "FogholadeHemayatGhazai_Hokm", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col938", "Calculated_Parameter", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col939", "Current_Parameter", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' The current yearly parts decrypt Col2152, Col968, Col1180, Col1182 and Col1184,
                ' each one below its decree counterpart.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "TafavotTatbigh_J_1_B_Alef_T_12_1403", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "TafavotTatbigh_J_1_B_Alef_T_12_1402", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "TafavotTatbigh_J_1_B_Alef_T_12_1401", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1182", "TafavotTatbigh_J_1_B_Alef_T_12_1400", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1184", "TafavotTatbigh_J_1_B_Alef_T_12_1399", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Same three-part total for the current values, Col2152, Col968 and Col1180. It
                ' must stay in step with the plain branch and with Sayer code 128.
                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                ' Decrypted parts 500, 250 and 0 give 750 once each is converted to numeric(18,0).
                ' The result is always a whole number, unlike the plain branch's sum of raw
                ' values.
                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as TafavotTatbigh_J_1_B_Alef_T_12,"


                ' Tadil_Hokm and TafavotBandYe98_Hokm decrypt Col1173 and Col1174. Last_Tadil_Hokm
                ' and Last_TafavotBandYe98_Hokm, from Col1175 and Col1176, fill no table column.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1173", "Tadil_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1174", "TafavotBandYe98_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1175", "Last_Tadil_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1176", "Last_TafavotBandYe98_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' Whether an empty CodePost_Calrorio comes back as 0 or -1 here depends on
                ' _GetString_DecryptByPassPhrase, not on the -1 column default.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2121", "CodePost_Calrorio", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2148", "FogholadeTakhassosi", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2150", "FogholadeTakhassosi_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2215", "FogholadeKhas", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2217", "FogholadeKhas_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2225", "FogholadeMashaghelKhadamati", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2227", "FogholadeMashaghelKhadamati_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","

                ' Year_Last_Fi_Tadil, the BandZ values and Type_For_Form_Hokm come near the end of
                ' this branch but near the start of the plain branch.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2161", "Year_Last_Fi_Tadil", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2162", "Year_Last_Fi_TafavotBandYe98", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2164", "FogholadeModiriat_BandZ", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2167", "FogholadeModiriat_BandZ_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2169", "FogholadeShoghl_BandZ", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2171", "FogholadeShoghl_BandZ_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2179", "BandZ", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2172", "Type_For_Form_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' This mirrors the plain branch's Sayer block with the same codes 126, 128, 13 and
                ' 112, the same slot order, and the same 0 padding. The aliases come from the
                ' _Sayer_n constants.
                If Not IsNothing(_var_lst_Code) Then
                    ' As in the plain branch, a code other than the four handled ones adds nothing
                    ' for its slot. No list, an empty list, or more than four codes adds no Sayer
                    ' expression at all.
                    If _var_lst_Code.Count = 1 Then
                        ' Worked example with one code, {126}: Sayer_1 is the decrypted Col1050
                        ' under the alias held in _Sayer_1, and Sayer_2 to Sayer_4 are literal
                        ' zeros.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            If _var_lst_Code(0) = 126 Then
                                ' Code 126 decrypts Col1050, the same source as Tarmim.
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 128 Then
                                ' Code 128 repeats the numeric(18,0) three-part total used for
                                ' TafavotTatbigh_J_1_B_Alef_T_12.
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                ' The 128 and 112 cases write the alias as literal text ("as
                                ' Sayer_1") instead of using _Sayer_1, and so does the zero
                                ' padding. A change to a _Sayer_n constant does not reach these
                                ' places.
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                ' Code 13 decrypts Col893, the same source as HadeaghlDaryafti.
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 112 Then
                                ' Code 112 decrypts both sources inline with ClsDataBase._Keys and
                                ' converts each to nvarchar(max). DecryptByPassPhrase yields NULL
                                ' for a NULL input, so an empty Col2148 falls through to Col2225,
                                ' and then to 0.
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                ' This line closes the coalesce opened on the previous line and
                                ' supplies the final 0, so the two appends make valid SQL only
                                ' together.
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_1,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        ' These padding literals have one space after "as", where the plain branch
                        ' has two, and the SQL reads the same either way.
                        Sql &= " 0 as Sayer_2,"
                        Sql &= " 0 as Sayer_3,"
                        Sql &= " 0 as Sayer_4,"
                    ElseIf _var_lst_Code.Count = 2 Then
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            If _var_lst_Code(0) = 126 Then
                                ' The two-code case repeats the one-code mapping for slot 1, then
                                ' again for slot 2 with _Sayer_2. For {13, 112}, Sayer_1 is the
                                ' decrypted Col893 and Sayer_2 the Col2148-then-Col2225 fallback.
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_1,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        If Not IsDBNull(_var_lst_Code(1)) Then
                            If _var_lst_Code(1) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_2, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(1) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_2, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(1) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_2,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_2,"
                        End If
                        Sql &= " 0 as Sayer_3,"
                        Sql &= " 0 as Sayer_4,"
                    ElseIf _var_lst_Code.Count = 3 Then
                        ' Worked example with three codes, {128, 128, 126}: Sayer_1 and Sayer_2
                        ' both hold the numeric(18,0) three-part total, Sayer_3 the decrypted
                        ' Col1050, and Sayer_4 is 0.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            If _var_lst_Code(0) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_1,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        If Not IsDBNull(_var_lst_Code(1)) Then
                            If _var_lst_Code(1) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_2, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(1) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_2, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(1) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_2,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_2,"
                        End If
                        ' The third code is tested against the same four values, and a handled
                        ' code gets the alias from _Sayer_3 when it goes through the helper.
                        If Not IsDBNull(_var_lst_Code(2)) Then
                            If _var_lst_Code(2) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_3, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(2) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_3, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(2) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_3,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_3,"
                        End If
                        Sql &= " 0 as Sayer_4,"
                    ElseIf _var_lst_Code.Count = 4 Then
                        ' The four-code case pads no slot, so every Sayer alias it emits comes
                        ' from a handled code. Each unhandled code leaves its alias out.
                        If Not IsDBNull(_var_lst_Code(0)) Then
                            If _var_lst_Code(0) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_1,"
                            ElseIf _var_lst_Code(0) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_1, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(0) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_1,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_1,"
                        End If
                        If Not IsDBNull(_var_lst_Code(1)) Then
                            If _var_lst_Code(1) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_2, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(1) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_2,"
                            ElseIf _var_lst_Code(1) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_2, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(1) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_2,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_2,"
                        End If
                        If Not IsDBNull(_var_lst_Code(2)) Then
                            If _var_lst_Code(2) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_3, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(2) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_3,"
                            ElseIf _var_lst_Code(2) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_3, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(2) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_3,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_3,"
                        End If
                        ' The fourth code fills Sayer_4. In the decrypt branch, codes 126 and 13
                        ' take the alias from _Sayer_4, while codes 128 and 112 write it
                        ' literally.
                        If Not IsDBNull(_var_lst_Code(3)) Then
                            If _var_lst_Code(3) = 126 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Sayer_4, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(3) = 128 Then
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ")+"
                                Sql &= "convert(numeric(18,0)," & ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", "", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ") as Sayer_4,"
                            ElseIf _var_lst_Code(3) = 13 Then
                                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _Sayer_4, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                            ElseIf _var_lst_Code(3) = 112 Then
                                Sql &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)),"
                                Sql &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2225)),0) as Sayer_4,"

                            End If
                        Else
                            Sql &= " 0 as Sayer_4,"
                        End If
                    End If
                End If
                ' The MSum pair is last here too. MSum_Hokm carries no trailing comma, so anything
                ' appended after it must start with a comma.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col130", "MSum", ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                ' This is the only expression not followed by a comma, so its text ends the list
                ' and the caller's statement continues right after it.
                Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2496", "MSum_Hokm", ClsGlobal._TypeItem._Select_Hedear, True, "long", False)
        End Select

        ' The list is returned without SELECT or FROM. Callers join it into their own statement
        ' under the alias Tb21.
        Return Sql
    End Function
#End Region
End Class
