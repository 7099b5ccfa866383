''' <summary>
''' DataTable for decree rows of form 580. Three sets of names meet here. The field names in the
''' plain constants serve as DataTable columns and SQL aliases. The _Col_ constants are database
''' columns. Display labels come from _GetStringName.
''' </summary>
Public Class ClsTbInputRowHokm_ForForm580Data : Inherits DataTable


#Region "Field Table"
    ''' <summary>
    ''' Used both as the DataTable name and as the column prefix in _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb78"
    ''' <summary>
    ''' Row key. Its value equals the constant's name without the leading underscore, as for most
    ''' field constants. Among the field constants, the three whose values differ from their names
    ''' are _Fi_RotbeBandi, the 1399 tafavot constant and the modified-time constant.
    ''' </summary>
    Public Const _ID_TbInputRowHokm_ForForm580 As String = "ID_TbInputRowHokm_ForForm580"
    ''' <summary>
    ''' Person key carried by every row. _AddColumns maps it to Col1106 and back, and unlike the row
    ''' key above it has a display label.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"


    ''' <summary>
    ''' Serial is labelled and mapped to Col1107. InfoTable keeps it as Int64, but the DataTable
    ''' column built for it is a String column, so copying between the two needs a conversion.
    ''' </summary>
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' EventCode and DtEjra are Int64 in InfoTable and text in this DataTable, so any value moved
    ''' between a row and an InfoTable must be converted by the caller.
    ''' </summary>
    Public Const _EventCode As String = "EventCode"
    Public Const _DtEjra As String = "DtEjra"

    '------------------------عمومی
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _Raste As String = "Raste"
    Public Const _TypeIsargari As String = "TypeIsargari"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    ''' <summary>
    ''' Tabaghe is held as Int64 in InfoTable, while its neighbours here are Strings there. In this
    ''' DataTable all of them are String columns.
    ''' </summary>
    Public Const _Tabaghe As String = "Tabaghe"

    Public Const _Post As String = "Post"
    Public Const _RotbeHerfei As String = "RotbeHerfei"
    ''' <summary>
    ''' GradeRotbe is the other general field held as Int64 in InfoTable, alongside Tabaghe. Post,
    ''' RotbeHerfei and Rank are Strings there.
    ''' </summary>
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Rank As String = "Rank"

    ''' <summary>
    ''' Course closes the general block. Every field constant after it is a Score_ or Fi_ pay item,
    ''' up to the modified-time, issue and education fields at the end.
    ''' </summary>
    Public Const _Course As String = "Course"


    ''' <summary>
    ''' Score_ and Fi_ constants with the same suffix form a pair: the score column is Double
    ''' and the amount column is String.
    ''' </summary>
    Public Const _Score_Shoghl As String = "Score_Shoghl"
    ''' <summary>
    ''' Amount paired with _Score_Shoghl. Because the DataTable column for it is text, sorting it
    ''' directly compares strings: "900" sorts after "1000". Numeric work on it needs conversion.
    ''' </summary>
    Public Const _Fi_Shoghl As String = "Fi_Shoghl"

    ''' <summary>
    ''' The labels of this pair extend the labels of the plain Shoghl pair by one trailing word.
    ''' They do not clash, because Select Case compares whole strings, not prefixes.
    ''' </summary>
    Public Const _Score_Shoghl_Herfei As String = "Score_Shoghl_Herfei"
    Public Const _Fi_Shoghl_Herfei As String = "Fi_Shoghl_Herfei"


    ''' <summary>
    ''' Management pair. The score goes into a Double column and the amount into a String column,
    ''' following the pair rule above.
    ''' </summary>
    Public Const _Score_FogholadeModiriat As String = "Score_FogholadeModiriat"
    Public Const _Fi_FogholadeModiriat As String = "Fi_FogholadeModiriat"

    ''' <summary>
    ''' Shaghel pair. Its score is the last Double column before a run of amount-only fields.
    ''' </summary>
    Public Const _Score_Shaghel As String = "Score_Shaghel"
    Public Const _Fi_Shaghel As String = "Fi_Shaghel"

    ''' <summary>
    ''' Fi_TafavotTatbigh starts a run of amount-only fields, ending at Fi_BadiAbohava, that have no
    ''' matching Score_ constant. They take consecutive database columns Col1128 to Col1136 in the
    ''' same order.
    ''' </summary>
    Public Const _Fi_TafavotTatbigh As String = "Fi_TafavotTatbigh"

    ''' <summary>
    ''' Its label begins with the label of Fi_TafavotTatbigh. Lookups still keep the two apart,
    ''' because matching is on the whole trimmed and normalised string.
    ''' </summary>
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"

    ''' <summary>
    ''' Amount-only field mapped to Col1130. Its label is written with non-ASCII digits, which
    ''' matters for label lookups in _GetStringName.
    ''' </summary>
    Public Const _Fi_AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"

    ''' <summary>
    ''' Each tafavot variant here has its own column and label, and none of them has a score column.
    ''' </summary>
    Public Const _Fi_TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"

    Public Const _Fi_TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"

    Public Const _Fi_TafavotTatbigh_Maghamat As String = "Fi_TafavotTatbigh_Maghamat"


    ''' <summary>
    ''' Last of the tafavot variants before the two regional amounts that close the amount-only run.
    ''' </summary>
    Public Const _Fi_TafavotTatbighKalanshahr As String = "Fi_TafavotTatbighKalanshahr"

    ''' <summary>
    ''' Its label is compared only after _FixFarsi_Hokm has run on both sides. Differences that
    ''' function removes do not affect matching, and anything it keeps must be typed exactly as in
    ''' the literal.
    ''' </summary>
    Public Const _Fi_ToseaYafteh As String = "Fi_ToseaYafteh"

    Public Const _Fi_BadiAbohava As String = "Fi_BadiAbohava"

    ''' <summary>
    ''' Isargari pair. The score is a Double column and the amount a String column.
    ''' </summary>
    Public Const _Score_FogholadeIsargari As String = "Score_FogholadeIsargari"
    Public Const _Fi_FogholadeIsargari As String = "Fi_FogholadeIsargari"

    ''' <summary>
    ''' Amount-only field placed after the isargari pair. It maps to Col1139, between the isargari
    ''' pair's columns and the KhGang pair's.
    ''' </summary>
    Public Const _Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"

    '------------خدمت در مناطق جنگ زده 
    Public Const _Score_KhGang As String = "Score_KhGang"
    ''' <summary>
    ''' KhGang pair, mapped to Col1140 and Col1141, score first.
    ''' </summary>
    Public Const _Fi_KhGang As String = "Fi_KhGang"

    '-------------کمک هزینه عائله مندی.اولاد
    Public Const _Score_Aelemandi As String = "Score_Aelemandi"
    ''' <summary>
    ''' Aelemandi pair. Like every other pair, it has separate labels for score and amount, and each
    ''' label maps back to its own field.
    ''' </summary>
    Public Const _Fi_Aelemandi As String = "Fi_Aelemandi"

    Public Const _Score_Olad As String = "Score_Olad"
    ''' <summary>
    ''' Olad pair, mapped to Col1144 and Col1145.
    ''' </summary>
    Public Const _Fi_Olad As String = "Fi_Olad"

    Public Const _Score_FogholadeSakhtiKar As String = "Score_FogholadeSakhtiKar"
    ''' <summary>
    ''' SakhtiKar pair. The score becomes a Double column, and the amount becomes text.
    ''' </summary>
    Public Const _Fi_FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"

    ''' <summary>
    ''' Amount-only field between two score pairs. It takes the single column Col1148, so numbering
    ''' stays contiguous.
    ''' </summary>
    Public Const _Fi_Vige As String = "Fi_Vige"

    '--------------فوق العاده شغل
    Public Const _Score_FogholadeShoghl As String = "Score_FogholadeShoghl"

    ''' <summary>
    ''' Amount of the FogholadeShoghl pair, mapped to Col1150. Its name differs from _Fi_Shoghl only
    ''' by the Foghol prefix, so pick the constant carefully.
    ''' </summary>
    Public Const _Fi_FogholadeShoghl As String = "Fi_FogholadeShoghl"


    ''' <summary>
    ''' A second isargari amount, separate from _Fi_FogholadeIsargari. Its label extends that
    ''' field's label, and whole-string matching keeps the two distinct.
    ''' </summary>
    Public Const _Fi_FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"


    ''' <summary>
    ''' Its labels contain parentheses and ASCII digits. Select Case compares them as plain text
    ''' with no pattern meaning, so input must carry the same characters and spacing.
    ''' </summary>
    Public Const _Score_TafavotBandYe98 As String = "Score_TafavotBandYe98"

    ''' <summary>
    ''' Amount of the BandYe98 pair, mapped to Col1153 just after its score.
    ''' </summary>
    Public Const _Fi_TafavotBandYe98 As String = "Fi_TafavotBandYe98"

    ''' <summary>
    ''' Tadil pair. Its labels also contain parentheses and digits that must match exactly after
    ''' normalisation.
    ''' </summary>
    Public Const _Score_Tadil As String = "Score_Tadil"

    Public Const _Fi_Tadil As String = "Fi_Tadil"


    ''' <summary>
    ''' These names write "FogholAde" with a capital A, unlike the other Fogholade constants. Column
    ''' lookups compare the exact text, so the spelling must be kept as written.
    ''' </summary>
    Public Const _Score_FogholAdeNeshanhaiDolai As String = "Score_FogholAdeNeshanhaiDolai"

    ''' <summary>
    ''' Amount of the Neshanhai pair, mapped to Col1157.
    ''' </summary>
    Public Const _Fi_FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"

    ''' <summary>
    ''' The value differs from the constant's name. The DataTable column, the SQL alias and both
    ''' lookups all use "Fi_FogholadeRotbeBandi", so code that reads a row by string must use
    ''' that value.
    ''' </summary>
    Public Const _Fi_RotbeBandi As String = "Fi_FogholadeRotbeBandi"

    ''' <summary>
    ''' Tarmim pair, the last pair in the contiguous Col1120 to Col1160 range.
    ''' </summary>
    Public Const _Score_Tarmim As String = "Score_Tarmim"

    Public Const _Fi_Tarmim As String = "Fi_Tarmim"

    ''' <summary>
    ''' First of three pairs that use the Col2244 to Col2249 range while sitting between Tarmim and
    ''' Kahesh in field order.
    ''' </summary>
    Public Const _Score_FogholadeTakhassosi As String = "Score_FogholadeTakhassosi"
    Public Const _Fi_FogholadeTakhassosi As String = "Fi_FogholadeTakhassosi"

    ''' <summary>
    ''' Khas pair, mapped to Col2246 and Col2247.
    ''' </summary>
    Public Const _Score_FogholadeKhas As String = "Score_FogholadeKhas"
    Public Const _Fi_FogholadeKhas As String = "Fi_FogholadeKhas"

    ''' <summary>
    ''' MashaghelKhadamati pair, mapped to Col2248 and Col2249, the highest column numbers in the
    ''' table.
    ''' </summary>
    Public Const _Score_FogholadeMashaghelKhadamati As String = "Score_FogholadeMashaghelKhadamati"
    Public Const _Fi_FogholadeMashaghelKhadamati As String = "Fi_FogholadeMashaghelKhadamati"

    ''' <summary>
    ''' The value uses "_B_Alef_", like the 1399 constant's value, whereas the 1401 constant's value
    ''' uses "_BandAlef_". Take names from the constants rather than writing them from the pattern.
    ''' </summary>
    Public Const _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    ''' <summary>
    ''' Amount-only field mapped to Col1162.
    ''' </summary>
    Public Const _Fi_HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"

    ''' <summary>
    ''' Here the constant's name and value agree, unlike the 1399 constant below.
    ''' </summary>
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"

    ''' <summary>
    ''' The value has "_B_Alef_" where the constant's name has "_BandAlef_". Rows and aliases
    ''' carry the value.
    ''' </summary>
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"

    ''' <summary>
    ''' Amount-only field mapped to Col1165.
    ''' </summary>
    Public Const _Fi_TafavotTatbighSal90 As String = "Fi_TafavotTatbighSal90"

    ''' <summary>
    ''' Hemayat pair, the last score and amount pair in every list in the class.
    ''' </summary>
    Public Const _Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    Public Const _Fi_FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"


    ''' <summary>
    ''' The value ends in ForForm580 although the constant's name does not. Rows and aliases
    ''' carry the value.
    ''' </summary>
    Public Const _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi As String = "DtTimeModified_TbInputRowHokm_ForForm580"



    ''' <summary>
    ''' DtSodor and NoSodor are text everywhere: as DataTable columns and as InfoTable fields. Both
    ''' also have _Update_ flags.
    ''' </summary>
    Public Const _DtSodor As String = "DtSodor"
    Public Const _NoSodor As String = "NoSodor"

    ''' <summary>
    ''' The education pair closes every list. ReshteMadrak is the final DataTable column, select
    ''' item and _Update_ flag.
    ''' </summary>
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"

    '''''''''''''''''''''''''''''''''''''' Col
    Public Const _Col_ID_TbInputRowHokm_ForForm580 As String = "Col1105"
    ''' <summary>
    ''' Database column names. Each must differ from every field name and from every other
    ''' column name, so _AddColumns can map both ways.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col1106"


    ''' <summary>
    ''' Col1107 to Col1113 follow the field order one for one.
    ''' </summary>
    Public Const _Col_Serial As String = "Col1107"
    Public Const _Col_EventCode As String = "Col1108"
    Public Const _Col_DtEjra As String = "Col1109"

    '------------------------عمومی
    Public Const _Col_TypeEstekhdam As String = "Col1110"
    Public Const _Col_Raste As String = "Col1111"
    Public Const _Col_TypeIsargari As String = "Col1112"
    Public Const _Col_RotbehShoghli As String = "Col1113"
    ''' <summary>
    ''' The number is out of sequence with its neighbours. The select list repeats this literal,
    ''' so the two must change together.
    ''' </summary>
    Public Const _Col_PerfectTalent As String = "Col2138"

    ''' <summary>
    ''' Numbering resumes at Col1114 after PerfectTalent's Col2138, so Col1113 and Col1114 sit on
    ''' either side of it in every list.
    ''' </summary>
    Public Const _Col_Tabaghe As String = "Col1114"

    Public Const _Col_Post As String = "Col1115"
    Public Const _Col_RotbeHerfei As String = "Col1116"
    Public Const _Col_GradeRotbe As String = "Col1117"
    Public Const _Col_Rank As String = "Col1118"

    Public Const _Col_Course As String = "Col1119"


    ''' <summary>
    ''' From here every Score_ and Fi_ pair takes two consecutive numbers, score first.
    ''' </summary>
    Public Const _Col_Score_Shoghl As String = "Col1120"
    Public Const _Col_Fi_Shoghl As String = "Col1121"

    Public Const _Col_Score_Shoghl_Herfei As String = "Col1122"
    Public Const _Col_Fi_Shoghl_Herfei As String = "Col1123"


    Public Const _Col_Score_FogholadeModiriat As String = "Col1124"
    Public Const _Col_Fi_FogholadeModiriat As String = "Col1125"

    Public Const _Col_Score_Shaghel As String = "Col1126"
    Public Const _Col_Fi_Shaghel As String = "Col1127"

    ''' <summary>
    ''' Amount-only fields take one number each, so the numbering runs without gaps from Col1120 up
    ''' to Col1160.
    ''' </summary>
    Public Const _Col_Fi_TafavotTatbigh As String = "Col1128"

    Public Const _Col_Fi_TafavotTatbighHedeaghlAfzayesh As String = "Col1129"

    Public Const _Col_Fi_AfzayeshJezeBBand11 As String = "Col1130"

    Public Const _Col_Fi_TafavotTatbighIsargaran As String = "Col1131"

    Public Const _Col_Fi_TafavotTatbighModiriat As String = "Col1132"

    Public Const _Col_Fi_TafavotTatbigh_Maghamat As String = "Col1133"


    Public Const _Col_Fi_TafavotTatbighKalanshahr As String = "Col1134"

    Public Const _Col_Fi_ToseaYafteh As String = "Col1135"

    Public Const _Col_Fi_BadiAbohava As String = "Col1136"

    Public Const _Col_Score_FogholadeIsargari As String = "Col1137"
    Public Const _Col_Fi_FogholadeIsargari As String = "Col1138"

    Public Const _Col_Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Col1139"

    '------------خدمت در مناطق جنگ زده 
    Public Const _Col_Score_KhGang As String = "Col1140"
    Public Const _Col_Fi_KhGang As String = "Col1141"

    '-------------کمک هزینه عائله مندی.اولاد
    Public Const _Col_Score_Aelemandi As String = "Col1142"
    Public Const _Col_Fi_Aelemandi As String = "Col1143"

    Public Const _Col_Score_Olad As String = "Col1144"
    Public Const _Col_Fi_Olad As String = "Col1145"

    Public Const _Col_Score_FogholadeSakhtiKar As String = "Col1146"
    Public Const _Col_Fi_FogholadeSakhtiKar As String = "Col1147"

    Public Const _Col_Fi_Vige As String = "Col1148"

    '--------------فوق العاده شغل
    Public Const _Col_Score_FogholadeShoghl As String = "Col1149"

    Public Const _Col_Fi_FogholadeShoghl As String = "Col1150"


    Public Const _Col_Fi_FogholadeIsargari51 As String = "Col1151"


    Public Const _Col_Score_TafavotBandYe98 As String = "Col1152"

    Public Const _Col_Fi_TafavotBandYe98 As String = "Col1153"

    Public Const _Col_Score_Tadil As String = "Col1154"

    Public Const _Col_Fi_Tadil As String = "Col1155"


    Public Const _Col_Score_FogholAdeNeshanhaiDolai As String = "Col1156"

    Public Const _Col_Fi_FogholAdeNeshanhaiDolai As String = "Col1157"

    ''' <summary>
    ''' Col1158 belongs to the constant whose value is Fi_FogholadeRotbeBandi.
    ''' _AddColumns("Col1158") therefore returns "Fi_FogholadeRotbeBandi", not "Fi_RotbeBandi".
    ''' </summary>
    Public Const _Col_Fi_RotbeBandi As String = "Col1158"

    Public Const _Col_Score_Tarmim As String = "Col1159"

    Public Const _Col_Fi_Tarmim As String = "Col1160"

    ''' <summary>
    ''' The column numbers jump here. The select list follows the field order, not the numeric
    ''' order.
    ''' </summary>
    Public Const _Col_Score_FogholadeTakhassosi As String = "Col2244"
    Public Const _Col_Fi_FogholadeTakhassosi As String = "Col2245"

    Public Const _Col_Score_FogholadeKhas As String = "Col2246"
    Public Const _Col_Fi_FogholadeKhas As String = "Col2247"

    Public Const _Col_Score_FogholadeMashaghelKhadamati As String = "Col2248"
    Public Const _Col_Fi_FogholadeMashaghelKhadamati As String = "Col2249"
    ''' <summary>
    ''' Numbering returns to the 11xx range at Col1161, carrying on directly from Col1160.
    ''' </summary>
    Public Const _Col_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Col1161"
    Public Const _Col_Fi_HadeaghlDaryafti As String = "Col1162"
    Public Const _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As String = "Col1163"
    ''' <summary>
    ''' Col1164 pairs with the constant whose value has "_B_Alef_". A reverse lookup of Col1164
    ''' returns that value.
    ''' </summary>
    Public Const _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As String = "Col1164"


    Public Const _Col_Fi_TafavotTatbighSal90 As String = "Col1165"

    Public Const _Col_Score_FogholadeHemayatGhazai As String = "Col1166"
    Public Const _Col_Fi_FogholadeHemayatGhazai As String = "Col1167"
    ''' <summary>
    ''' Col1168 is the modified-time column. _AddColumns maps it both ways and the select list reads
    ''' it, so it reaches the DataTable even though the label lookup skips it.
    ''' </summary>
    Public Const _Col_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi As String = "Col1168"
    Public Const _Col_DtSodor As String = "Col1169"
    Public Const _Col_NoSodor As String = "Col1170"

    Public Const _Col_Madrak As String = "Col1171"
    ''' <summary>
    ''' Col1172 is the last item in the select list. Together, the database columns are Col1105 to
    ''' Col1172, Col2138 and Col2244 to Col2249, 75 in all.
    ''' </summary>
    Public Const _Col_ReshteMadrak As String = "Col1172"
#End Region

#Region "Constractor"

    ''' <summary>
    ''' The table is built with all its columns at construction, so it can be filled straight
    ''' away.
    ''' </summary>
    Sub New()
        ' This is the constructor's only statement, so a new instance has its 75 columns and no
        ' rows.
        _BuildTable()
    End Sub

#End Region

#Region "Method Constractor"

    ''' <summary>
    ''' Only score fields get Double columns. Every other column is added with the default
    ''' String type, amounts included, even though InfoTable holds those amounts as Int64.
    ''' Adding a name that already exists throws DuplicateNameException, so this runs once per
    ''' instance. The constructor already calls it.
    ''' </summary>
    Public Sub _BuildTable()
        ' Set before any column is added. The same constant prefixes every column in
        ' _GetSqlCommand, so changing it renames the table and the SQL prefix together.
        TableName = _TablesName

        ' Column names are the field-name constants, the same strings _GetSqlCommand uses as
        ' aliases.
        Columns.Add(_ID_TbInputRowHokm_ForForm580)
        ' Columns are added in the same order the select list reads them, so positions match as
        ' well as names: index 0 is the row key and index 1 the person key.
        Columns.Add(_ID_TbPrs)

        ' Serial, EventCode and DtEjra become String columns here, although InfoTable types them
        ' as Int64.
        Columns.Add(_Serial)
        Columns.Add(_EventCode)
        Columns.Add(_DtEjra)


        Columns.Add(_TypeEstekhdam)
        Columns.Add(_Raste)
        Columns.Add(_TypeIsargari)
        Columns.Add(_RotbehShoghli)
        ' PerfectTalent is column index 9. It keeps field order, not the order of database column
        ' numbers.
        Columns.Add(_PerfectTalent)

        ' A String column, while InfoTable holds Tabaghe as Int64.
        Columns.Add(_Tabaghe)

        Columns.Add(_Post)
        Columns.Add(_RotbeHerfei)
        ' A String column for GradeRotbe, which InfoTable also holds as Int64.
        Columns.Add(_GradeRotbe)
        Columns.Add(_Rank)

        Columns.Add(_Course)

        ' First Double column, at index 16. A Double column accepts DBNull by default, so a score
        ' that is never filled reads as DBNull, not 0.
        Columns.Add(_Score_Shoghl, GetType(Double))
        ' Amount column with the default String type. Any summing or numeric comparison must
        ' convert the text first.
        Columns.Add(_Fi_Shoghl)
        Columns.Add(_Score_Shoghl_Herfei, GetType(Double))
        Columns.Add(_Fi_Shoghl_Herfei)

        Columns.Add(_Score_FogholadeModiriat, GetType(Double))
        Columns.Add(_Fi_FogholadeModiriat)


        ' Score_Shaghel at index 22 is the last Double column before the amount-only run.
        Columns.Add(_Score_Shaghel, GetType(Double))

        Columns.Add(_Fi_Shaghel)
        ' Nine amount-only String columns follow, at indexes 24 to 32.
        Columns.Add(_Fi_TafavotTatbigh)
        Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh)
        Columns.Add(_Fi_AfzayeshJezeBBand11)
        Columns.Add(_Fi_TafavotTatbighIsargaran)
        Columns.Add(_Fi_TafavotTatbighModiriat)
        Columns.Add(_Fi_TafavotTatbigh_Maghamat)
        Columns.Add(_Fi_TafavotTatbighKalanshahr)
        Columns.Add(_Fi_ToseaYafteh)
        Columns.Add(_Fi_BadiAbohava)


        ' Isargari pair, followed by the amount-only Mabeo column at index 35.
        Columns.Add(_Score_FogholadeIsargari, GetType(Double))
        Columns.Add(_Fi_FogholadeIsargari)
        Columns.Add(_Fi_MabeoTefavoteT2BandZM87Isaragran)

        ' KhGang pair: Double score, String amount.
        Columns.Add(_Score_KhGang, GetType(Double))
        Columns.Add(_Fi_KhGang)

        ' The Aelemandi and Olad pairs follow in score, amount, score, amount order, the same
        ' order the select list uses.
        Columns.Add(_Score_Aelemandi, GetType(Double))
        Columns.Add(_Fi_Aelemandi)
        Columns.Add(_Score_Olad, GetType(Double))

        Columns.Add(_Fi_Olad)

        ' SakhtiKar pair, followed by the amount-only Vige column.
        Columns.Add(_Score_FogholadeSakhtiKar, GetType(Double))

        Columns.Add(_Fi_FogholadeSakhtiKar)
        Columns.Add(_Fi_Vige)

        ' FogholadeShoghl pair, followed by the amount-only Isargari51 column at index 47.
        Columns.Add(_Score_FogholadeShoghl, GetType(Double))
        Columns.Add(_Fi_FogholadeShoghl)
        Columns.Add(_Fi_FogholadeIsargari51)


        ' In each remaining pair the score column comes just before its amount column. The select
        ' list keeps the same order, so positions stay aligned.
        Columns.Add(_Score_TafavotBandYe98, GetType(Double))

        Columns.Add(_Fi_TafavotBandYe98)


        Columns.Add(_Score_Tadil, GetType(Double))

        Columns.Add(_Fi_Tadil)


        Columns.Add(_Score_FogholAdeNeshanhaiDolai, GetType(Double))

        Columns.Add(_Fi_FogholAdeNeshanhaiDolai)

        ' The column is named Fi_FogholadeRotbeBandi, the constant's value. Indexing a row with
        ' the literal "Fi_RotbeBandi" finds no column.
        Columns.Add(_Fi_RotbeBandi)

        Columns.Add(_Score_Tarmim, GetType(Double))

        Columns.Add(_Fi_Tarmim)

        ' Takhassosi pair at indexes 57 and 58, read from Col2244 and Col2245.
        Columns.Add(_Score_FogholadeTakhassosi, GetType(Double))

        Columns.Add(_Fi_FogholadeTakhassosi)


        ' Khas pair at indexes 59 and 60.
        Columns.Add(_Score_FogholadeKhas, GetType(Double))

        Columns.Add(_Fi_FogholadeKhas)


        ' MashaghelKhadamati pair at indexes 61 and 62.
        Columns.Add(_Score_FogholadeMashaghelKhadamati, GetType(Double))

        Columns.Add(_Fi_FogholadeMashaghelKhadamati)

        ' Five amount-only String columns follow, at indexes 63 to 67.
        Columns.Add(_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Columns.Add(_Fi_HadeaghlDaryafti)

        Columns.Add(_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401)
        ' This column is named with "_B_Alef_", the constant's value, not its identifier.
        Columns.Add(_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399)

        Columns.Add(_Fi_TafavotTatbighSal90)


        ' Last score pair: index 68 is the final Double column and index 69 its amount.
        Columns.Add(_Score_FogholadeHemayatGhazai, GetType(Double))
        Columns.Add(_Fi_FogholadeHemayatGhazai)

        ' Although no label exists for it, this column is still part of the schema and of the
        ' select list, so a filled table carries the modified time at index 70.
        Columns.Add(_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi)
        ' The last four columns are text, and the table ends at index 74 with ReshteMadrak.
        Columns.Add(_DtSodor)
        Columns.Add(_NoSodor)

        Columns.Add(_Madrak)
        Columns.Add(_ReshteMadrak)

    End Sub

    ''' <summary>
    ''' One Select Case serves both directions: a field name returns its label, and a label
    ''' returns its field name. The input is trimmed and passed through _FixFarsi_Hokm. Every
    ''' label literal passes through the same function, so labels are compared in that same
    ''' form. Field-name cases compare against the raw constants, so a field name matches only
    ''' if _FixFarsi_Hokm leaves it unchanged. A Nothing argument throws on Trim. Unmatched
    ''' input returns Nothing. _ID_TbInputRowHokm_ForForm580 and the modified-time field have no
    ''' label, so they return Nothing too.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' Normalising the input first lets callers pass raw text. Every label literal below gets
        ' the same treatment, so both sides meet in one form.
        _Var_Str = _FixFarsi_Hokm(_Var_Str.Trim)

        Dim Str_ As String = Nothing

        ' Cases are tested top to bottom with = until one matches, and a reverse Case expression
        ' calls _FixFarsi_Hokm each time it is reached. A label input is compared with all 73
        ' field names first, then with up to 73 freshly normalised labels.
        Select Case _Var_Str
            Case _ID_TbPrs
                ' Worked example: " ID_TbPrs " trims to "ID_TbPrs", matches here and returns the
                ' normalised label. Passing that label back misses all forward cases and is caught
                ' by the first reverse case, which returns "ID_TbPrs".
                Str_ = _FixFarsi_Hokm("شماره پرسنلی")
            Case _Serial
                Str_ = _FixFarsi_Hokm("سریال")


            Case _EventCode
                ' EventCode's label. Every forward branch normalises its literal again, so the
                ' returned text is in the same form that the reverse cases compare against.
                Str_ = _FixFarsi_Hokm("نوع حکم")
            Case _DtEjra
                Str_ = _FixFarsi_Hokm("تاریخ اجرا")


            Case _TypeEstekhdam
                Str_ = _FixFarsi_Hokm("نوع استخدام")
            Case _Raste
                Str_ = _FixFarsi_Hokm("رسته شغلی")
            Case _TypeIsargari
                Str_ = _FixFarsi_Hokm("نوع ایثارگری")
            Case _RotbehShoghli
                ' The labels of RotbehShoghli and RotbeHerfei share their opening words. Only an
                ' exact whole-string match picks one of them.
                Str_ = _FixFarsi_Hokm("رتبه شغلی")
            Case _PerfectTalent
                Str_ = _FixFarsi_Hokm("استعداد")
            Case _Tabaghe
                Str_ = _FixFarsi_Hokm("طبقه شغلی")

            Case _Post
                Str_ = _FixFarsi_Hokm("پست")
            Case _RotbeHerfei
                Str_ = _FixFarsi_Hokm("رتبه شغلی حرفه ای")
            Case _GradeRotbe
                ' This one-word label is also how several longer labels begin. Because matching is
                ' exact, it maps only to GradeRotbe.
                Str_ = _FixFarsi_Hokm("رتبه")
            Case _Rank
                Str_ = _FixFarsi_Hokm("رتبه بندي معلمان")

            Case _Course
                Str_ = _FixFarsi_Hokm("مقطع")

            Case _Score_Shoghl
                ' Each score label is its amount label with an extra leading word, and the pair is
                ' matched as two separate cases.
                Str_ = _FixFarsi_Hokm("امتیاز حق شغل")
            Case _Fi_Shoghl
                Str_ = _FixFarsi_Hokm("حق شغل")

            Case _Score_Shoghl_Herfei
                Str_ = _FixFarsi_Hokm("امتیاز حق شغل حرفه ای")
            Case _Fi_Shoghl_Herfei
                Str_ = _FixFarsi_Hokm("حق شغل حرفه ای")


            Case _Score_FogholadeModiriat
                Str_ = _FixFarsi_Hokm("امتیاز فوق العاده مدیریت")
            Case _Fi_FogholadeModiriat
                Str_ = _FixFarsi_Hokm("فوق العاده مدیریت")


            Case _Score_Shaghel
                Str_ = _FixFarsi_Hokm("امتیاز حق شاغل")
            Case _Fi_Shaghel
                Str_ = _FixFarsi_Hokm("حق شاغل")

            Case _Fi_TafavotTatbigh
                ' This label is the opening of several longer tafavot labels. Each of them still
                ' needs its own exact case.
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق")

            Case _Fi_TafavotTatbighHedeaghlAfzayesh
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق حداقل افزایش")

            Case _Fi_AfzayeshJezeBBand11
                ' The digits in this literal are not ASCII. An input written with ASCII digits
                ' matches only if _FixFarsi_Hokm gives it the same characters it gives this
                ' literal.
                Str_ = _FixFarsi_Hokm("افزایش جزءب بند١١")

            Case _Fi_TafavotTatbighIsargaran
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق ایثارگران")

            Case _Fi_TafavotTatbighModiriat
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق مدیریت")

            Case _Fi_TafavotTatbigh_Maghamat
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق مقامات")

            Case _Fi_TafavotTatbighKalanshahr
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق کلانشهرها")


            Case _Fi_ToseaYafteh
                ' Label for ToseaYafteh. The reverse case repeats this exact literal, so the two
                ' must be edited together.
                Str_ = _FixFarsi_Hokm("فوق العاده مناطق كمتر توسعه یافته")
            ' The label holds two spaces before the last words. Its reverse case repeats the
            ' same literal, and the two must change together. Trim strips only the ends, so
            ' input must carry the same inner spacing.
            Case _Fi_BadiAbohava
                Str_ = _FixFarsi_Hokm("فوق العاده بدی  آب و هوا")

            Case _Score_FogholadeIsargari
                ' Score labels spell their leading word in two character forms across this method;
                ' compare this one with the Shoghl score. Each reverse case repeats its own
                ' forward literal, so both forms still map back.
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده ایثارگری")
            Case _Fi_FogholadeIsargari
                Str_ = _FixFarsi_Hokm("فوق العاده ایثارگری")

            Case _Fi_MabeoTefavoteT2BandZM87Isaragran
                ' A label with ASCII digits and spaces between words. Inner spacing must match,
                ' because Trim removes only the ends.
                Str_ = _FixFarsi_Hokm("مابه التفاوت تبصره 2 بند ذ ماده 87")

            Case _Score_KhGang
                Str_ = _FixFarsi_Hokm("امتياز خدمت در مناطق جنگ زده")
            Case _Fi_KhGang
                Str_ = _FixFarsi_Hokm("خدمت در مناطق جنگ زده")


            Case _Score_Aelemandi
                Str_ = _FixFarsi_Hokm("امتياز کمک هزینه عائله مندی")
            Case _Fi_Aelemandi
                Str_ = _FixFarsi_Hokm("کمک هزینه عائله مندی")


            Case _Score_Olad
                Str_ = _FixFarsi_Hokm("امتیاز کمک هزینه اولاد")
            Case _Fi_Olad
                Str_ = _FixFarsi_Hokm("کمک هزینه اولاد")

            Case _Score_FogholadeSakhtiKar
                Str_ = _FixFarsi_Hokm("امتیاز فوق العاده سختی کار")
            Case _Fi_FogholadeSakhtiKar
                Str_ = _FixFarsi_Hokm("فوق العاده سختی کار")


            Case _Fi_Vige
                ' Label for the amount-only Vige field, which has no score label.
                Str_ = _FixFarsi_Hokm("فوق العاده ویژه")


            Case _Score_FogholadeShoghl
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده شغل")
            Case _Fi_FogholadeShoghl
                Str_ = _FixFarsi_Hokm("فوق العاده شغل")
            Case _Fi_FogholadeIsargari51
                ' This label extends the Fi_FogholadeIsargari label. Exact matching keeps the two
                ' separate.
                Str_ = _FixFarsi_Hokm("فوق العاده ایثارگری ماده 51")


            Case _Score_TafavotBandYe98
                ' The parentheses are literal text in the label, as in the Tadil labels further
                ' down.
                Str_ = _FixFarsi_Hokm("امتیاز تفاوت بند (ی) تبصره 12 ق ب سال 98")

            Case _Fi_TafavotBandYe98
                Str_ = _FixFarsi_Hokm("تفاوت بند (ی) تبصره 12 ق ب سال 98")


            Case _Score_Tadil
                Str_ = _FixFarsi_Hokm("امتياز تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97")

            Case _Fi_Tadil
                Str_ = _FixFarsi_Hokm("تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97")


            Case _Score_FogholAdeNeshanhaiDolai
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده نشان های دولتی")

            Case _Fi_FogholAdeNeshanhaiDolai
                Str_ = _FixFarsi_Hokm("فوق العاده نشان های دولتی")


            Case _Fi_RotbeBandi
                ' This forward case is keyed by the value Fi_FogholadeRotbeBandi.
                ' _GetStringName("Fi_RotbeBandi") matches nothing and returns Nothing.
                Str_ = _FixFarsi_Hokm("فوق العاده رتبه بندی")

            Case _Score_Tarmim
                Str_ = _FixFarsi_Hokm("امتياز ترمیم حقوق")
            Case _Fi_Tarmim
                Str_ = _FixFarsi_Hokm("ترمیم حقوق")


            Case _Score_FogholadeTakhassosi
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده تخصصی")

            Case _Fi_FogholadeTakhassosi
                Str_ = _FixFarsi_Hokm("فوق العاده تخصصی")

            Case _Score_FogholadeKhas
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده خاص")
            Case _Fi_FogholadeKhas
                Str_ = _FixFarsi_Hokm("فوق العاده خاص")

            Case _Score_FogholadeMashaghelKhadamati
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده مدرسه یاران")
            Case _Fi_FogholadeMashaghelKhadamati
                Str_ = _FixFarsi_Hokm("فوق العاده مدرسه یاران")

            Case _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                ' This label runs some words together without spaces. An input must have the same
                ' spacing to match.
                Str_ = _FixFarsi_Hokm("كاهش ناشي ازاجراي جزء1بندالف تبصره 12ق ب 1400")

            Case _Fi_HadeaghlDaryafti
                Str_ = _FixFarsi_Hokm("حداقل دریافتی")

            Case _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401
                ' The 1401 and 1399 labels differ in wording and spacing, so each must be matched
                ' by its own literal.
                Str_ = _FixFarsi_Hokm("تفاوت تطبيق موضوع جزء 1بندالف تبصره12")

            Case _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399
                ' Label for the field whose value has "_B_Alef_". The reverse case returns that
                ' value.
                Str_ = _FixFarsi_Hokm("تفاوت تطبيق جزء(1)بندالف تبصره12 ق.ب سال99")

            Case _Fi_TafavotTatbighSal90
                Str_ = _FixFarsi_Hokm("تفاوت تطبیق سال 90")

            Case _Score_FogholadeHemayatGhazai
                Str_ = _FixFarsi_Hokm("امتياز فوق العاده حمایت قضائی")
            Case _Fi_FogholadeHemayatGhazai
                Str_ = _FixFarsi_Hokm("فوق العاده حمایت قضائی")

            Case _DtSodor
                ' The issue date and number have labels even though the modified-time field,
                ' stored next to them, has none.
                Str_ = _FixFarsi_Hokm("تاریخ حکم")
            Case _NoSodor
                Str_ = _FixFarsi_Hokm("شماره حکم")


            Case _Madrak
                ' The last two forward cases cover the education pair.
                Str_ = _FixFarsi_Hokm("مدرک تحصیلی")
            Case _ReshteMadrak
                Str_ = _FixFarsi_Hokm("رشته تحصیلی")

            ' Label to field name. Each literal must be the same text as its forward case
            ' above, or a label returned there will not map back. Cases are tried in order and
            ' the first match wins, so a label equal to a field name would be taken by the
            ' forward half.
            Case _FixFarsi_Hokm("شماره پرسنلی")
                ' The reverse half returns raw constants, not normalised text, so its result can
                ' be used directly as a DataTable column name.
                Str_ = _ID_TbPrs

            Case _FixFarsi_Hokm("سریال")
                Str_ = _Serial


            Case _FixFarsi_Hokm("نوع حکم")
                Str_ = _EventCode
            Case _FixFarsi_Hokm("تاریخ اجرا")
                Str_ = _DtEjra


            Case _FixFarsi_Hokm("نوع استخدام")
                Str_ = _TypeEstekhdam
            Case _FixFarsi_Hokm("رسته شغلی")
                Str_ = _Raste
            Case _FixFarsi_Hokm("نوع ایثارگری")
                Str_ = _TypeIsargari
            Case _FixFarsi_Hokm("رتبه شغلی")
                Str_ = _RotbehShoghli
            Case _FixFarsi_Hokm("استعداد")
                Str_ = _PerfectTalent

            Case _FixFarsi_Hokm("طبقه شغلی")
                Str_ = _Tabaghe
            Case _FixFarsi_Hokm("پست")
                Str_ = _Post
            Case _FixFarsi_Hokm("رتبه شغلی حرفه ای")
                Str_ = _RotbeHerfei
            ' The short GradeRotbe label comes after longer labels that begin with it. The order
            ' does not change the result, because no two label literals here are equal.
            Case _FixFarsi_Hokm("رتبه")
                Str_ = _GradeRotbe
            Case _FixFarsi_Hokm("رتبه بندي معلمان")
                Str_ = _Rank

            Case _FixFarsi_Hokm("مقطع")
                Str_ = _Course


            Case _FixFarsi_Hokm("امتیاز حق شغل")
                Str_ = _Score_Shoghl
            Case _FixFarsi_Hokm("حق شغل")
                Str_ = _Fi_Shoghl
            Case _FixFarsi_Hokm("امتیاز حق شغل حرفه ای")
                Str_ = _Score_Shoghl_Herfei

            Case _FixFarsi_Hokm("حق شغل حرفه ای")
                Str_ = _Fi_Shoghl_Herfei


            Case _FixFarsi_Hokm("امتیاز فوق العاده مدیریت")
                Str_ = _Score_FogholadeModiriat
            Case _FixFarsi_Hokm("فوق العاده مدیریت")
                Str_ = _Fi_FogholadeModiriat


            Case _FixFarsi_Hokm("امتیاز حق شاغل")
                Str_ = _Score_Shaghel
            Case _FixFarsi_Hokm("حق شاغل")
                Str_ = _Fi_Shaghel
            ' Reverse case for Fi_TafavotTatbigh. The longer tafavot labels that follow do not
            ' match this one.
            Case _FixFarsi_Hokm("تفاوت تطبیق")
                Str_ = _Fi_TafavotTatbigh

            Case _FixFarsi_Hokm("تفاوت تطبیق حداقل افزایش")
                Str_ = _Fi_TafavotTatbighHedeaghlAfzayesh
            Case _FixFarsi_Hokm("افزایش جزءب بند١١")
                Str_ = _Fi_AfzayeshJezeBBand11

            Case _FixFarsi_Hokm("تفاوت تطبیق ایثارگران")
                Str_ = _Fi_TafavotTatbighIsargaran
            Case _FixFarsi_Hokm("تفاوت تطبیق مدیریت")
                Str_ = _Fi_TafavotTatbighModiriat
            Case _FixFarsi_Hokm("تفاوت تطبیق مقامات")
                Str_ = _Fi_TafavotTatbigh_Maghamat
            Case _FixFarsi_Hokm("تفاوت تطبیق کلانشهرها")
                Str_ = _Fi_TafavotTatbighKalanshahr
            Case _FixFarsi_Hokm("فوق العاده مناطق كمتر توسعه یافته")
                Str_ = _Fi_ToseaYafteh
            Case _FixFarsi_Hokm("فوق العاده بدی  آب و هوا")
                Str_ = _Fi_BadiAbohava


            Case _FixFarsi_Hokm("امتياز فوق العاده ایثارگری")
                Str_ = _Score_FogholadeIsargari
            Case _FixFarsi_Hokm("فوق العاده ایثارگری")
                Str_ = _Fi_FogholadeIsargari

            Case _FixFarsi_Hokm("مابه التفاوت تبصره 2 بند ذ ماده 87")
                Str_ = _Fi_MabeoTefavoteT2BandZM87Isaragran

            Case _FixFarsi_Hokm("امتياز خدمت در مناطق جنگ زده")
                Str_ = _Score_KhGang
            Case _FixFarsi_Hokm("خدمت در مناطق جنگ زده")
                Str_ = _Fi_KhGang

            Case _FixFarsi_Hokm("امتياز کمک هزینه عائله مندی")
                Str_ = _Score_Aelemandi
            Case _FixFarsi_Hokm("کمک هزینه عائله مندی")
                Str_ = _Fi_Aelemandi

            Case _FixFarsi_Hokm("امتیاز کمک هزینه اولاد")
                Str_ = _Score_Olad
            Case _FixFarsi_Hokm("کمک هزینه اولاد")
                Str_ = _Fi_Olad

            Case _FixFarsi_Hokm("امتیاز فوق العاده سختی کار")
                Str_ = _Score_FogholadeSakhtiKar
            Case _FixFarsi_Hokm("فوق العاده سختی کار")
                Str_ = _Fi_FogholadeSakhtiKar
            Case _FixFarsi_Hokm("فوق العاده ویژه")
                Str_ = _Fi_Vige

            Case _FixFarsi_Hokm("امتياز فوق العاده شغل")
                Str_ = _Score_FogholadeShoghl
            Case _FixFarsi_Hokm("فوق العاده شغل")
                Str_ = _Fi_FogholadeShoghl
            Case _FixFarsi_Hokm("فوق العاده ایثارگری ماده 51")
                Str_ = _Fi_FogholadeIsargari51

            Case _FixFarsi_Hokm("امتیاز تفاوت بند (ی) تبصره 12 ق ب سال 98")
                Str_ = _Score_TafavotBandYe98

            Case _FixFarsi_Hokm("تفاوت بند (ی) تبصره 12 ق ب سال 98")
                Str_ = _Fi_TafavotBandYe98

            Case _FixFarsi_Hokm("امتياز تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97")
                Str_ = _Score_Tadil

            Case _FixFarsi_Hokm("تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97")
                Str_ = _Fi_Tadil

            Case _FixFarsi_Hokm("امتياز فوق العاده نشان های دولتی")
                Str_ = _Score_FogholAdeNeshanhaiDolai

            Case _FixFarsi_Hokm("فوق العاده نشان های دولتی")
                Str_ = _Fi_FogholAdeNeshanhaiDolai

            ' Returns the value Fi_FogholadeRotbeBandi, which is the DataTable column name for
            ' this field.
            Case _FixFarsi_Hokm("فوق العاده رتبه بندی")
                Str_ = _Fi_RotbeBandi

            Case _FixFarsi_Hokm("امتياز ترمیم حقوق")
                Str_ = _Score_Tarmim
            Case _FixFarsi_Hokm("ترمیم حقوق")
                Str_ = _Fi_Tarmim

            Case _FixFarsi_Hokm("امتياز فوق العاده تخصصی")
                Str_ = _Score_FogholadeTakhassosi
            Case _FixFarsi_Hokm("فوق العاده تخصصی")
                Str_ = _Fi_FogholadeTakhassosi

            Case _FixFarsi_Hokm("امتياز فوق العاده خاص")
                Str_ = _Score_FogholadeKhas
            Case _FixFarsi_Hokm("فوق العاده خاص")
                Str_ = _Fi_FogholadeKhas

            Case _FixFarsi_Hokm("امتياز فوق العاده مدرسه یاران")
                Str_ = _Score_FogholadeMashaghelKhadamati
            Case _FixFarsi_Hokm("فوق العاده مدرسه یاران")
                Str_ = _Fi_FogholadeMashaghelKhadamati

            Case _FixFarsi_Hokm("كاهش ناشي ازاجراي جزء1بندالف تبصره 12ق ب 1400")
                Str_ = _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400

            Case _FixFarsi_Hokm("حداقل دریافتی")
                Str_ = _Fi_HadeaghlDaryafti

            Case _FixFarsi_Hokm("تفاوت تطبيق موضوع جزء 1بندالف تبصره12")
                Str_ = _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401

            Case _FixFarsi_Hokm("تفاوت تطبيق جزء(1)بندالف تبصره12 ق.ب سال99")
                ' Returns the value with "_B_Alef_", matching the column that _BuildTable added.
                Str_ = _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399

            Case _FixFarsi_Hokm("تفاوت تطبیق سال 90")
                Str_ = _Fi_TafavotTatbighSal90

            Case _FixFarsi_Hokm("امتياز فوق العاده حمایت قضائی")
                Str_ = _Score_FogholadeHemayatGhazai
            Case _FixFarsi_Hokm("فوق العاده حمایت قضائی")
                Str_ = _Fi_FogholadeHemayatGhazai

            Case _FixFarsi_Hokm("تاریخ حکم")
                Str_ = _DtSodor
            Case _FixFarsi_Hokm("شماره حکم")
                Str_ = _NoSodor

            Case _FixFarsi_Hokm("مدرک تحصیلی")
                Str_ = _Madrak
            Case _FixFarsi_Hokm("رشته تحصیلی")
                ' Last reverse case. A new labelled field needs a forward case and a matching
                ' reverse case with the same literal.
                Str_ = _ReshteMadrak


            Case Else
                ' Unmatched input returns here, before the final Trim. Callers must test for
                ' Nothing rather than for an empty string.
                Return Nothing
        End Select


        ' Str_ cannot be Nothing here, because every unmatched input has already returned from
        ' Case Else.
        Return Str_.Trim
    End Function

    ''' <summary>
    ''' Two-way map between field names and database column names. A field name gives its _Col_
    ''' value, and a _Col_ value gives back its field name. Only Trim is applied here, with no
    ''' _FixFarsi_Hokm. A Nothing argument throws on Trim, and any other unmatched text returns
    ''' Nothing. The first matching case wins, so every field name and column name must stay
    ''' unique across both halves.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String

        ' Only surrounding whitespace is removed; inner characters must match the constants
        ' exactly. For example, " Fi_Vige " gives "Col1148".
        _Var_Str = _Var_Str.Trim

        ' Field names come first and column names second. The two sets share no string, so the
        ' order only sets how many comparisons a lookup takes: an unmatched string is tested 150
        ' times before Nothing.
        Select Case _Var_Str

            ' Each case returns at once, so unlike _GetStringName no result variable is needed.
            Case _ID_TbInputRowHokm_ForForm580
                Return _Col_ID_TbInputRowHokm_ForForm580
            Case _ID_TbPrs
                Return _Col_ID_TbPrs

            Case _Serial
                Return _Col_Serial


            Case _EventCode
                Return _Col_EventCode
            Case _DtEjra
                Return _Col_DtEjra



            Case _TypeEstekhdam
                Return _Col_TypeEstekhdam
            Case _Raste
                Return _Col_Raste
            Case _TypeIsargari
                Return _Col_TypeIsargari
            Case _RotbehShoghli
                Return _Col_RotbehShoghli
            Case _PerfectTalent
                ' PerfectTalent maps to Col2138 here and back again in the reverse half.
                Return _Col_PerfectTalent

            Case _Tabaghe
                Return _Col_Tabaghe

            Case _Post
                Return _Col_Post
            Case _RotbeHerfei
                Return _Col_RotbeHerfei
            Case _GradeRotbe
                Return _Col_GradeRotbe
            Case _Rank
                Return _Col_Rank

            Case _Course
                Return _Col_Course

            Case _Score_Shoghl
                Return _Col_Score_Shoghl
            Case _Fi_Shoghl
                Return _Col_Fi_Shoghl

            Case _Score_Shoghl_Herfei
                Return _Col_Score_Shoghl_Herfei

            Case _Fi_Shoghl_Herfei
                Return _Col_Fi_Shoghl_Herfei

            Case _Score_FogholadeModiriat
                Return _Col_Score_FogholadeModiriat
            Case _Fi_FogholadeModiriat
                Return _Col_Fi_FogholadeModiriat


            Case _Score_Shaghel
                Return _Col_Score_Shaghel
            Case _Fi_Shaghel
                Return _Col_Fi_Shaghel

            Case _Fi_TafavotTatbigh
                Return _Col_Fi_TafavotTatbigh

            Case _Fi_TafavotTatbighHedeaghlAfzayesh
                Return _Col_Fi_TafavotTatbighHedeaghlAfzayesh

            Case _Fi_AfzayeshJezeBBand11
                Return _Col_Fi_AfzayeshJezeBBand11


            Case _Fi_TafavotTatbighIsargaran
                Return _Col_Fi_TafavotTatbighIsargaran

            Case _Fi_TafavotTatbighModiriat
                Return _Col_Fi_TafavotTatbighModiriat

            Case _Fi_TafavotTatbigh_Maghamat
                Return _Col_Fi_TafavotTatbigh_Maghamat

            Case _Fi_TafavotTatbighKalanshahr
                Return _Col_Fi_TafavotTatbighKalanshahr

            Case _Fi_ToseaYafteh
                Return _Col_Fi_ToseaYafteh

            Case _Fi_BadiAbohava
                Return _Col_Fi_BadiAbohava


            Case _Score_FogholadeIsargari
                Return _Col_Score_FogholadeIsargari
            Case _Fi_FogholadeIsargari
                Return _Col_Fi_FogholadeIsargari

            Case _Fi_MabeoTefavoteT2BandZM87Isaragran
                Return _Col_Fi_MabeoTefavoteT2BandZM87Isaragran


            Case _Score_KhGang
                Return _Col_Score_KhGang
            Case _Fi_KhGang
                Return _Col_Fi_KhGang

            Case _Score_Aelemandi
                Return _Col_Score_Aelemandi
            Case _Fi_Aelemandi
                Return _Col_Fi_Aelemandi


            Case _Score_Olad
                Return _Col_Score_Olad
            Case _Fi_Olad
                Return _Col_Fi_Olad

            Case _Score_FogholadeSakhtiKar
                Return _Col_Score_FogholadeSakhtiKar
            Case _Fi_FogholadeSakhtiKar
                Return _Col_Fi_FogholadeSakhtiKar


            Case _Fi_Vige
                Return _Col_Fi_Vige


            Case _Score_FogholadeShoghl
                Return _Col_Score_FogholadeShoghl
            Case _Fi_FogholadeShoghl
                Return _Col_Fi_FogholadeShoghl
            Case _Fi_FogholadeIsargari51
                Return _Col_Fi_FogholadeIsargari51

            Case _Score_TafavotBandYe98
                Return _Col_Score_TafavotBandYe98

            Case _Fi_TafavotBandYe98
                Return _Col_Fi_TafavotBandYe98


            Case _Score_Tadil
                Return _Col_Score_Tadil
            Case _Fi_Tadil
                Return _Col_Fi_Tadil


            Case _Score_FogholAdeNeshanhaiDolai
                Return _Col_Score_FogholAdeNeshanhaiDolai
            Case _Fi_FogholAdeNeshanhaiDolai
                Return _Col_Fi_FogholAdeNeshanhaiDolai

            ' The input must be the value Fi_FogholadeRotbeBandi for this case to match.
            Case _Fi_RotbeBandi
                Return _Col_Fi_RotbeBandi

            Case _Score_Tarmim
                Return _Col_Score_Tarmim
            Case _Fi_Tarmim
                Return _Col_Fi_Tarmim

            ' Takhassosi maps into the Col2244 range here, not into the 11xx range of its
            ' neighbours.
            Case _Score_FogholadeTakhassosi
                Return _Col_Score_FogholadeTakhassosi
            Case _Fi_FogholadeTakhassosi
                Return _Col_Fi_FogholadeTakhassosi

            Case _Score_FogholadeKhas
                Return _Col_Score_FogholadeKhas
            Case _Fi_FogholadeKhas
                Return _Col_Fi_FogholadeKhas

            Case _Score_FogholadeMashaghelKhadamati
                Return _Col_Score_FogholadeMashaghelKhadamati
            Case _Fi_FogholadeMashaghelKhadamati
                Return _Col_Fi_FogholadeMashaghelKhadamati


            Case _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return _Col_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400

            Case _Fi_HadeaghlDaryafti
                Return _Col_Fi_HadeaghlDaryafti

            Case _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401
                Return _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401

            ' The input must carry "_B_Alef_", the constant's value, to match here.
            Case _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399
                Return _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399

            Case _Fi_TafavotTatbighSal90
                Return _Col_Fi_TafavotTatbighSal90


            Case _Score_FogholadeHemayatGhazai
                Return _Col_Score_FogholadeHemayatGhazai

            Case _Fi_FogholadeHemayatGhazai
                Return _Col_Fi_FogholadeHemayatGhazai

            Case _DtSodor
                Return _Col_DtSodor
            Case _NoSodor
                Return _Col_NoSodor

            Case _Madrak
                Return _Col_Madrak
            Case _ReshteMadrak
                Return _Col_ReshteMadrak

            ' The modified-time field is the last forward case, after the education fields,
            ' although it comes before DtSodor in the table.
            Case _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi
                Return _Col_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi

            ' Column name to field name. Every column added to the forward half needs a case
            ' here too, or it maps one way only.
            Case _Col_ID_TbInputRowHokm_ForForm580
                ' Worked example: "Col1105" returns "ID_TbInputRowHokm_ForForm580", and passing
                ' that back returns "Col1105". Each of the 75 pairs round-trips this way.
                Return _ID_TbInputRowHokm_ForForm580
            Case _Col_ID_TbPrs
                Return _ID_TbPrs

            Case _Col_Serial
                Return _Serial

            Case _Col_EventCode
                Return _EventCode
            Case _Col_DtEjra
                Return _DtEjra

            Case _Col_TypeEstekhdam
                Return _TypeEstekhdam
            Case _Col_Raste
                Return _Raste
            Case _Col_TypeIsargari
                Return _TypeIsargari
            Case _Col_RotbehShoghli
                Return _RotbehShoghli
            Case _Col_PerfectTalent
                Return _PerfectTalent

            Case _Col_Tabaghe
                Return _Tabaghe

            Case _Col_Post
                Return _Post
            Case _Col_RotbeHerfei
                Return _RotbeHerfei
            Case _Col_GradeRotbe
                Return _GradeRotbe
            Case _Col_Rank
                Return _Rank

            Case _Col_Course
                Return _Course

            Case _Col_Score_Shoghl
                Return _Score_Shoghl
            Case _Col_Fi_Shoghl
                Return _Fi_Shoghl

            Case _Col_Score_Shoghl_Herfei
                Return _Score_Shoghl_Herfei
            Case _Col_Fi_Shoghl_Herfei
                Return _Fi_Shoghl_Herfei

            Case _Col_Score_FogholadeModiriat
                Return _Score_FogholadeModiriat
            Case _Col_Fi_FogholadeModiriat
                Return _Fi_FogholadeModiriat

            Case _Col_Score_Shaghel
                Return _Score_Shaghel
            Case _Col_Fi_Shaghel
                Return _Fi_Shaghel

            Case _Col_Fi_TafavotTatbigh
                Return _Fi_TafavotTatbigh
            Case _Col_Fi_TafavotTatbighHedeaghlAfzayesh
                Return _Fi_TafavotTatbighHedeaghlAfzayesh
            Case _Col_Fi_AfzayeshJezeBBand11
                Return _Fi_AfzayeshJezeBBand11
            Case _Col_Fi_TafavotTatbighIsargaran
                Return _Fi_TafavotTatbighIsargaran
            Case _Col_Fi_TafavotTatbighModiriat
                Return _Fi_TafavotTatbighModiriat
            Case _Col_Fi_TafavotTatbigh_Maghamat
                Return _Fi_TafavotTatbigh_Maghamat
            Case _Col_Fi_TafavotTatbighKalanshahr
                Return _Fi_TafavotTatbighKalanshahr

            ' This case sits among the tafavot reverse cases, out of field order. Its position has
            ' no effect, because no other case uses Col1168.
            Case _Col_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi
                Return _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi

            Case _Col_Fi_ToseaYafteh
                Return _Fi_ToseaYafteh
            Case _Col_Fi_BadiAbohava
                Return _Fi_BadiAbohava

            Case _Col_Score_FogholadeIsargari
                Return _Score_FogholadeIsargari
            Case _Col_Fi_FogholadeIsargari
                Return _Fi_FogholadeIsargari

            Case _Col_Fi_MabeoTefavoteT2BandZM87Isaragran
                Return _Fi_MabeoTefavoteT2BandZM87Isaragran

            Case _Col_Score_KhGang
                Return _Score_KhGang
            Case _Col_Fi_KhGang
                Return _Fi_KhGang

            Case _Col_Score_Aelemandi
                Return _Score_Aelemandi
            Case _Col_Fi_Aelemandi
                Return _Fi_Aelemandi

            Case _Col_Score_Olad
                Return _Score_Olad
            Case _Col_Fi_Olad
                Return _Fi_Olad

            Case _Col_Score_FogholadeSakhtiKar
                Return _Score_FogholadeSakhtiKar
            Case _Col_Fi_FogholadeSakhtiKar
                Return _Fi_FogholadeSakhtiKar

            Case _Col_Fi_Vige
                Return _Fi_Vige

            Case _Col_Score_FogholadeShoghl
                Return _Score_FogholadeShoghl
            Case _Col_Fi_FogholadeShoghl
                Return _Fi_FogholadeShoghl
            Case _Col_Fi_FogholadeIsargari51
                Return _Fi_FogholadeIsargari51

            Case _Col_Score_TafavotBandYe98
                Return _Score_TafavotBandYe98
            Case _Col_Fi_TafavotBandYe98
                Return _Fi_TafavotBandYe98

            Case _Col_Score_Tadil
                Return _Score_Tadil
            Case _Col_Fi_Tadil
                Return _Fi_Tadil

            Case _Col_Score_FogholAdeNeshanhaiDolai
                Return _Score_FogholAdeNeshanhaiDolai
            Case _Col_Fi_FogholAdeNeshanhaiDolai
                Return _Fi_FogholAdeNeshanhaiDolai

            ' Returns Fi_FogholadeRotbeBandi, the name the DataTable column carries.
            Case _Col_Fi_RotbeBandi
                Return _Fi_RotbeBandi

            Case _Col_Score_Tarmim
                Return _Score_Tarmim
            Case _Col_Fi_Tarmim
                Return _Fi_Tarmim

            ' Col2244 maps back to the Takhassosi score.
            Case _Col_Score_FogholadeTakhassosi
                Return _Score_FogholadeTakhassosi
            Case _Col_Fi_FogholadeTakhassosi
                Return _Fi_FogholadeTakhassosi

            Case _Col_Score_FogholadeKhas
                Return _Score_FogholadeKhas
            Case _Col_Fi_FogholadeKhas
                Return _Fi_FogholadeKhas

            Case _Col_Score_FogholadeMashaghelKhadamati
                Return _Score_FogholadeMashaghelKhadamati
            Case _Col_Fi_FogholadeMashaghelKhadamati
                Return _Fi_FogholadeMashaghelKhadamati

            Case _Col_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400

            Case _Col_Fi_HadeaghlDaryafti
                Return _Fi_HadeaghlDaryafti

            Case _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401
                Return _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401

            Case _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399
                Return _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399

            Case _Col_Fi_TafavotTatbighSal90
                Return _Fi_TafavotTatbighSal90

            Case _Col_Score_FogholadeHemayatGhazai
                Return _Score_FogholadeHemayatGhazai
            Case _Col_Fi_FogholadeHemayatGhazai
                Return _Fi_FogholadeHemayatGhazai

            Case _Col_DtSodor
                Return _DtSodor
            Case _Col_NoSodor
                Return _NoSodor

            Case _Col_Madrak
                Return _Madrak
            Case _Col_ReshteMadrak
                Return _ReshteMadrak

        End Select


        ' Reached only when no case matched. Any text other than the 75 field names and the 75
        ' column names ends here.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns only the select list, with no SELECT keyword and no FROM clause. The result
    ''' starts as "Tb78.Col1105 as ID_TbInputRowHokm_ForForm580,Tb78.Col1106 as ID_TbPrs,..."
    ''' with no leading comma. Every column carries the _TablesName prefix, so the caller's
    ''' query must name the table Tb78 or alias it so. Each alias is a field-name constant,
    ''' which is also a column added by _BuildTable, so rows read with this list line up with
    ''' this table by name.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        ' The list is built by repeated concatenation, starting from String.Empty. The first item
        ' carries no comma and every later item starts with one, so the list never ends with a
        ' stray comma.
        Dim _Str = String.Empty
        ' Column names are written here as literals, not taken from the _Col_ constants.
        ' Moving a field to another column means editing both this line and its _Col_
        ' constant.
        _Str += _TablesName + ".Col1105 as " + _ID_TbInputRowHokm_ForForm580
        ' Each item has the form prefix.column as alias, with one space on each side of "as".
        ' Aliases are unquoted, so field names must stay bare SQL identifiers made of letters,
        ' digits and underscores.
        _Str += "," + _TablesName + ".Col1106 as " + _ID_TbPrs


        _Str += "," + _TablesName + ".Col1107 as " + _Serial
        _Str += "," + _TablesName + ".Col1108 as " + _EventCode
        _Str += "," + _TablesName + ".Col1109 as " + _DtEjra

        _Str += "," + _TablesName + ".Col1110 as " + _TypeEstekhdam
        _Str += "," + _TablesName + ".Col1111 as " + _Raste
        _Str += "," + _TablesName + ".Col1112 as " + _TypeIsargari
        _Str += "," + _TablesName + ".Col1113 as " + _RotbehShoghli
        ' Col2138 sits here in field order, between Col1113 and Col1114.
        _Str += "," + _TablesName + ".Col2138 as " + _PerfectTalent

        _Str += "," + _TablesName + ".Col1114 as " + _Tabaghe

        _Str += "," + _TablesName + ".Col1115 as " + _Post
        _Str += "," + _TablesName + ".Col1116 as " + _RotbeHerfei
        _Str += "," + _TablesName + ".Col1117 as " + _GradeRotbe
        _Str += "," + _TablesName + ".Col1118 as " + _Rank

        _Str += "," + _TablesName + ".Col1119 as " + _Course


        ' The 17th item, index 16, is Score_Shoghl, the same position it has in the DataTable.
        _Str += "," + _TablesName + ".Col1120 as " + _Score_Shoghl
        _Str += "," + _TablesName + ".Col1121 as " + _Fi_Shoghl

        _Str += "," + _TablesName + ".Col1122 as " + _Score_Shoghl_Herfei
        _Str += "," + _TablesName + ".Col1123 as " + _Fi_Shoghl_Herfei

        _Str += "," + _TablesName + ".Col1124 as " + _Score_FogholadeModiriat
        _Str += "," + _TablesName + ".Col1125 as " + _Fi_FogholadeModiriat

        _Str += "," + _TablesName + ".Col1126 as " + _Score_Shaghel
        _Str += "," + _TablesName + ".Col1127 as " + _Fi_Shaghel
        _Str += "," + _TablesName + ".Col1128 as " + _Fi_TafavotTatbigh
        _Str += "," + _TablesName + ".Col1129 as " + _Fi_TafavotTatbighHedeaghlAfzayesh
        _Str += "," + _TablesName + ".Col1130 as " + _Fi_AfzayeshJezeBBand11
        _Str += "," + _TablesName + ".Col1131 as " + _Fi_TafavotTatbighIsargaran
        _Str += "," + _TablesName + ".Col1132 as " + _Fi_TafavotTatbighModiriat
        _Str += "," + _TablesName + ".Col1133 as " + _Fi_TafavotTatbigh_Maghamat
        _Str += "," + _TablesName + ".Col1134 as " + _Fi_TafavotTatbighKalanshahr
        _Str += "," + _TablesName + ".Col1135 as " + _Fi_ToseaYafteh
        _Str += "," + _TablesName + ".Col1136 as " + _Fi_BadiAbohava


        _Str += "," + _TablesName + ".Col1137 as " + _Score_FogholadeIsargari
        _Str += "," + _TablesName + ".Col1138 as " + _Fi_FogholadeIsargari
        _Str += "," + _TablesName + ".Col1139 as " + _Fi_MabeoTefavoteT2BandZM87Isaragran

        _Str += "," + _TablesName + ".Col1140 as " + _Score_KhGang
        _Str += "," + _TablesName + ".Col1141 as " + _Fi_KhGang
        _Str += "," + _TablesName + ".Col1142 as " + _Score_Aelemandi
        _Str += "," + _TablesName + ".Col1143 as " + _Fi_Aelemandi
        _Str += "," + _TablesName + ".Col1144 as " + _Score_Olad
        _Str += "," + _TablesName + ".Col1145 as " + _Fi_Olad
        _Str += "," + _TablesName + ".Col1146 as " + _Score_FogholadeSakhtiKar
        _Str += "," + _TablesName + ".Col1147 as " + _Fi_FogholadeSakhtiKar
        _Str += "," + _TablesName + ".Col1148 as " + _Fi_Vige
        _Str += "," + _TablesName + ".Col1149 as " + _Score_FogholadeShoghl
        _Str += "," + _TablesName + ".Col1150 as " + _Fi_FogholadeShoghl
        _Str += "," + _TablesName + ".Col1151 as " + _Fi_FogholadeIsargari51
        _Str += "," + _TablesName + ".Col1152 as " + _Score_TafavotBandYe98
        _Str += "," + _TablesName + ".Col1153 as " + _Fi_TafavotBandYe98
        _Str += "," + _TablesName + ".Col1154 as " + _Score_Tadil
        _Str += "," + _TablesName + ".Col1155 as " + _Fi_Tadil
        _Str += "," + _TablesName + ".Col1156 as " + _Score_FogholAdeNeshanhaiDolai
        _Str += "," + _TablesName + ".Col1157 as " + _Fi_FogholAdeNeshanhaiDolai
        ' Col1158 is aliased as Fi_FogholadeRotbeBandi, the constant's value, which matches the
        ' DataTable column name.
        _Str += "," + _TablesName + ".Col1158 as " + _Fi_RotbeBandi
        _Str += "," + _TablesName + ".Col1159 as " + _Score_Tarmim
        _Str += "," + _TablesName + ".Col1160 as " + _Fi_Tarmim

        _Str += "," + _TablesName + ".Col2244 as " + _Score_FogholadeTakhassosi
        _Str += "," + _TablesName + ".Col2245 as " + _Fi_FogholadeTakhassosi

        _Str += "," + _TablesName + ".Col2246 as " + _Score_FogholadeKhas
        _Str += "," + _TablesName + ".Col2247 as " + _Fi_FogholadeKhas

        _Str += "," + _TablesName + ".Col2248 as " + _Score_FogholadeMashaghelKhadamati
        _Str += "," + _TablesName + ".Col2249 as " + _Fi_FogholadeMashaghelKhadamati
        ' Col1161 comes after Col2249 here. Reordering these items by column number would break
        ' the positional match with _BuildTable.
        _Str += "," + _TablesName + ".Col1161 as " + _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        _Str += "," + _TablesName + ".Col1162 as " + _Fi_HadeaghlDaryafti
        _Str += "," + _TablesName + ".Col1163 as " + _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401
        ' The alias carries "_B_Alef_", as the DataTable column does.
        _Str += "," + _TablesName + ".Col1164 as " + _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399
        _Str += "," + _TablesName + ".Col1165 as " + _Fi_TafavotTatbighSal90

        _Str += "," + _TablesName + ".Col1166 as " + _Score_FogholadeHemayatGhazai
        _Str += "," + _TablesName + ".Col1167 as " + _Fi_FogholadeHemayatGhazai

        ' The modified-time column is aliased with the value ending in ForForm580, which is the
        ' name _BuildTable gave it.
        _Str += "," + _TablesName + ".Col1168 as " + _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi
        _Str += "," + _TablesName + ".Col1169 as " + _DtSodor

        _Str += "," + _TablesName + ".Col1170 as " + _NoSodor

        _Str += "," + _TablesName + ".Col1171 as " + _Madrak
        ' Last item. The string ends with ReshteMadrak and no trailing comma, and the caller
        ' appends the FROM clause.
        _Str += "," + _TablesName + ".Col1172 as " + _ReshteMadrak


        ' The result depends only on constants, so every call returns the same text.
        Return _Str
    End Function

#End Region

#Region "Class InfoTable"

    ''' <summary>
    ''' Holds one decree record. Scores are Double and amounts are Int64. DtEjra is Int64 while
    ''' DtSodor is String. Each _Update_ flag starts as _No. There are no flags for the two IDs,
    ''' Serial or the modified time.
    ''' </summary>
    Public Class InfoTable

        ''' <summary>
        ''' Inside InfoTable these field names hide the outer constants with the same names. Code in
        ''' this nested class that writes _ID_TbPrs gets the field, and reaching the string needs
        ''' the outer class name.
        ''' </summary>
        Public _ID_TbInputRowHokm_ForForm580 As Int64 = 0
        Public _ID_TbPrs As Int64 = 0

        Public _Serial As Int64 = 0
        Public _EventCode As Int64 = 0
        Public _DtEjra As Int64 = 0

        ''' <summary>
        ''' Text fields start as String.Empty, never Nothing, so reading one before it is assigned
        ''' gives an empty string.
        ''' </summary>
        Public _TypeEstekhdam As String = String.Empty
        Public _Raste As String = String.Empty
        Public _TypeIsargari As String = String.Empty
        Public _RotbehShoghli As String = String.Empty
        Public _PerfectTalent As String = String.Empty
        ''' <summary>
        ''' Tabaghe is an Int64 among String fields, while its DataTable column is text.
        ''' </summary>
        Public _Tabaghe As Int64 = 0
        Public _Post As String = String.Empty
        Public _RotbeHerfei As String = String.Empty
        ''' <summary>
        ''' GradeRotbe is also Int64 here and text in the DataTable.
        ''' </summary>
        Public _GradeRotbe As Int64 = 0
        Public _Rank As String = String.Empty
        Public _Course As String = String.Empty

        ''' <summary>
        ''' Scores and amounts both default to 0, so a pay item never set and one set to zero hold
        ''' the same value.
        ''' </summary>
        Public _Score_Shoghl As Double = 0
        Public _Fi_Shoghl As Int64 = 0


        Public _Score_Shoghl_Herfei As Double = 0
        Public _Fi_Shoghl_Herfei As Int64 = 0

        Public _Score_FogholadeModiriat As Double = 0
        Public _Fi_FogholadeModiriat As Int64 = 0


        Public _Score_Shaghel As Double = 0
        Public _Fi_Shaghel As Int64 = 0

        ''' <summary>
        ''' Amount-only fields are Int64 like the paired amounts, matching the String columns only
        ''' after conversion.
        ''' </summary>
        Public _Fi_TafavotTatbigh As Int64 = 0
        Public _Fi_TafavotTatbighHedeaghlAfzayesh As Int64 = 0
        Public _Fi_AfzayeshJezeBBand11 As Int64 = 0
        Public _Fi_TafavotTatbighIsargaran As Int64 = 0
        Public _Fi_TafavotTatbighModiriat As Int64 = 0
        Public _Fi_TafavotTatbigh_Maghamat As Int64 = 0
        Public _Fi_TafavotTatbighKalanshahr As Int64 = 0
        Public _Fi_ToseaYafteh As Int64 = 0
        Public _Fi_BadiAbohava As Int64 = 0

        Public _Score_FogholadeIsargari As Double = 0
        Public _Fi_FogholadeIsargari As Int64 = 0
        Public _Fi_MabeoTefavoteT2BandZM87Isaragran As Int64 = 0

        Public _Score_KhGang As Double = 0
        Public _Fi_KhGang As Int64 = 0

        Public _Score_Aelemandi As Double = 0
        Public _Fi_Aelemandi As Int64 = 0
        Public _Score_Olad As Double = 0
        Public _Fi_Olad As Int64 = 0

        Public _Score_FogholadeSakhtiKar As Double = 0
        Public _Fi_FogholadeSakhtiKar As Int64 = 0

        Public _Fi_Vige As Int64 = 0

        Public _Score_FogholadeShoghl As Double = 0
        Public _Fi_FogholadeShoghl As Int64 = 0
        Public _Fi_FogholadeIsargari51 As Int64 = 0

        Public _Score_TafavotBandYe98 As Double = 0
        Public _Fi_TafavotBandYe98 As Int64 = 0

        Public _Score_Tadil As Double = 0
        Public _Fi_Tadil As Int64 = 0

        Public _Score_FogholAdeNeshanhaiDolai As Double = 0
        Public _Fi_FogholAdeNeshanhaiDolai As Int64 = 0


        ''' <summary>
        ''' The field's identifier differs from the name of its DataTable column,
        ''' Fi_FogholadeRotbeBandi.
        ''' </summary>
        Public _Fi_RotbeBandi As Int64 = 0

        Public _Score_Tarmim As Double = 0
        Public _Fi_Tarmim As Int64 = 0

        Public _Score_FogholadeTakhassosi As Double = 0
        Public _Fi_FogholadeTakhassosi As Int64 = 0

        Public _Score_FogholadeKhas As Double = 0
        Public _Fi_FogholadeKhas As Int64 = 0

        Public _Score_FogholadeMashaghelKhadamati As Double = 0
        Public _Fi_FogholadeMashaghelKhadamati As Int64 = 0

        Public _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Int64 = 0
        Public _Fi_HadeaghlDaryafti As Int64 = 0

        Public _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As Int64 = 0
        ''' <summary>
        ''' The identifier reads "_BandAlef_", but the column and alias for this field use
        ''' "_B_Alef_".
        ''' </summary>
        Public _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As Int64 = 0

        Public _Fi_TafavotTatbighSal90 As Int64 = 0

        Public _Score_FogholadeHemayatGhazai As Double = 0

        Public _Fi_FogholadeHemayatGhazai As Int64 = 0
        ''' <summary>
        ''' Int64 here, while the DataTable column for it is String.
        ''' </summary>
        Public _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi As Int64 = 0

        ''' <summary>
        ''' DtSodor is a String, so it moves to and from its String column without conversion,
        ''' unlike DtEjra.
        ''' </summary>
        Public _DtSodor As String = String.Empty
        Public _NoSodor As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty


        ''' <summary>
        ''' The flags follow the field order above one for one, from EventCode to ReshteMadrak,
        ''' skipping only the modified time: 71 flags, each named _Update_ plus the field's name.
        ''' </summary>
        Public _Update_EventCode As _Updated = _Updated._No
        Public _Update_DtEjra As _Updated = _Updated._No


        Public _Update_TypeEstekhdam As _Updated = _Updated._No
        Public _Update_Raste As _Updated = _Updated._No
        Public _Update_TypeIsargari As _Updated = _Updated._No
        ''' <summary>
        ''' This flag has no initializer, so it starts at the zero value of _Updated, unlike the
        ''' flags around it.
        ''' </summary>
        Public _Update_RotbehShoghli As _Updated
        Public _Update_PerfectTalent As _Updated = _Updated._No
        Public _Update_Tabaghe As _Updated = _Updated._No
        Public _Update_Post As _Updated = _Updated._No
        Public _Update_RotbeHerfei As _Updated = _Updated._No
        Public _Update_GradeRotbe As _Updated = _Updated._No
        Public _Update_Rank As _Updated = _Updated._No
        Public _Update_Course As _Updated = _Updated._No

        Public _Update_Score_Shoghl As _Updated = _Updated._No
        Public _Update_Fi_Shoghl As _Updated = _Updated._No


        Public _Update_Score_Shoghl_Herfei As _Updated = _Updated._No
        Public _Update_Fi_Shoghl_Herfei As _Updated = _Updated._No


        Public _Update_Score_FogholadeModiriat As _Updated = _Updated._No
        Public _Update_Fi_FogholadeModiriat As _Updated = _Updated._No


        Public _Update_Score_Shaghel As _Updated = _Updated._No
        Public _Update_Fi_Shaghel As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbigh As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbighHedeaghlAfzayesh As _Updated = _Updated._No
        Public _Update_Fi_AfzayeshJezeBBand11 As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbighIsargaran As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbighModiriat As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbigh_Maghamat As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbighKalanshahr As _Updated = _Updated._No


        Public _Update_Fi_ToseaYafteh As _Updated = _Updated._No
        Public _Update_Fi_BadiAbohava As _Updated = _Updated._No


        Public _Update_Score_FogholadeIsargari As _Updated = _Updated._No
        Public _Update_Fi_FogholadeIsargari As _Updated = _Updated._No

        Public _Update_Fi_MabeoTefavoteT2BandZM87Isaragran As _Updated = _Updated._No

        Public _Update_Score_KhGang As _Updated = _Updated._No
        Public _Update_Fi_KhGang As _Updated = _Updated._No

        Public _Update_Score_Aelemandi As _Updated = _Updated._No
        Public _Update_Fi_Aelemandi As _Updated = _Updated._No


        Public _Update_Score_Olad As _Updated = _Updated._No
        Public _Update_Fi_Olad As _Updated = _Updated._No


        Public _Update_Score_FogholadeSakhtiKar As _Updated = _Updated._No
        Public _Update_Fi_FogholadeSakhtiKar As _Updated = _Updated._No

        Public _Update_Fi_Vige As _Updated = _Updated._No

        Public _Update_Score_FogholadeShoghl As _Updated = _Updated._No
        Public _Update_Fi_FogholadeShoghl As _Updated = _Updated._No
        Public _Update_Fi_FogholadeIsargari51 As _Updated = _Updated._No


        Public _Update_Score_TafavotBandYe98 As _Updated = _Updated._No
        Public _Update_Fi_TafavotBandYe98 As _Updated = _Updated._No

        Public _Update_Score_Tadil As _Updated = _Updated._No
        Public _Update_Fi_Tadil As _Updated = _Updated._No


        Public _Update_Score_FogholAdeNeshanhaiDolai As _Updated = _Updated._No
        Public _Update_Fi_FogholAdeNeshanhaiDolai As _Updated = _Updated._No

        ''' <summary>
        ''' Flag for the field whose column is named Fi_FogholadeRotbeBandi.
        ''' </summary>
        Public _Update_Fi_RotbeBandi As _Updated = _Updated._No


        Public _Update_Score_Tarmim As _Updated = _Updated._No
        Public _Update_Fi_Tarmim As _Updated = _Updated._No

        Public _Update_Score_FogholadeTakhassosi As _Updated = _Updated._No
        Public _Update_Fi_FogholadeTakhassosi As _Updated = _Updated._No


        Public _Update_Score_FogholadeKhas As _Updated = _Updated._No
        Public _Update_Fi_FogholadeKhas As _Updated = _Updated._No


        Public _Update_Score_FogholadeMashaghelKhadamati As _Updated = _Updated._No
        Public _Update_Fi_FogholadeMashaghelKhadamati As _Updated = _Updated._No

        Public _Update_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As _Updated = _Updated._No
        Public _Update_Fi_HadeaghlDaryafti As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As _Updated = _Updated._No
        Public _Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As _Updated = _Updated._No


        Public _Update_Fi_TafavotTatbighSal90 As _Updated = _Updated._No


        Public _Update_Score_FogholadeHemayatGhazai As _Updated = _Updated._No


        Public _Update_Fi_FogholadeHemayatGhazai As _Updated = _Updated._No

        Public _Update_DtSodor As _Updated = _Updated._No
        Public _Update_NoSodor As _Updated = _Updated._No

        Public _Update_Madrak As _Updated = _Updated._No
        ''' <summary>
        ''' Last flag. A new field added to InfoTable needs its own flag here for the flags to keep
        ''' matching the fields.
        ''' </summary>
        Public _Update_ReshteMadrak As _Updated = _Updated._No
    End Class

#End Region

#Region "Enume"


    ''' <summary>
    ''' After _None = 0 the values are implicit: _All is 1, _NotExistCodePardakht 2, _NumPrs 3,
    ''' _NumHokm 4. Inserting a member shifts every later value, which matters wherever these
    ''' are stored or compared as numbers.
    ''' </summary>
    Public Enum Selection
        ''' <summary>
        ''' Being zero, _None is what an unassigned Selection field or variable holds.
        ''' </summary>
        _None = 0
        _All
        _NotExistCodePardakht

        _NumPrs
        ''' <summary>
        ''' Last member, value 4. A member appended after it takes 5 and leaves the others
        ''' unchanged.
        ''' </summary>
        _NumHokm

    End Enum

#End Region

End Class
