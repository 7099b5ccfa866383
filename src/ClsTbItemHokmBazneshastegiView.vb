''' <summary>
''' Defines a DataTable whose schema holds one header record with its per-item values, plus the SQL
''' select-list text that yields columns under matching names. The constructor calls _BuildTable
''' once to add every column. The shared _GetSqlCommand returns only a comma-separated list of
''' coalesce expressions, so the surrounding query must supply SELECT, FROM and the joins that
''' define the aliases it reads (Tb37_main, Tb78_Main, Tab and the per-item aliases). The public
''' constants carry the alias and column-name strings that tie the table and the query text
''' together. The nested InfoTable and Selection types hold a single header's values outside any
''' DataRow.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiView
    Inherits DataTable
    '--------------------------------------------------------------------------
    ' شماره جدول های ترم
    Public Const _TablesName_Shoghl As String = "Tb_Shoghl"
    ''' <summary>
    ''' These strings are the same text the select fragment writes literally as table aliases, for
    ''' example Tb_Shoghl.Col379 and TbBandYe.Col380. The fragment does not read the constants, so
    ''' changing a value here leaves the SQL unchanged, and the two must be edited together.
    ''' </summary>
    Public Const _TablesName_Shaghel As String = "Tb_Shaghel"
    Public Const _TablesName_FogholadeModiriat As String = "Tb_FogholadeModiriat"
    ''' <summary>
    ''' The constant is named _TablesName_Shakhti but holds Tb_FogholadeSakhtiKar, the alias whose
    ''' Col379 and Col380 feed Fi_FogholadeSakhtiKar and Score_FogholadeSakhtiKar.
    ''' </summary>
    Public Const _TablesName_Shakhti As String = "Tb_FogholadeSakhtiKar"
    Public Const _TablesName_TafavotTatbigh As String = "Tb_TafavotTatbigh"
    Public Const _TablesName_FogholadeShoghl As String = "Tb_FogholadeShoghl"
    Public Const _TablesName_FogholadeIsargari As String = "Tb_FogholadeIsargari"
    Public Const _TablesName_TafavotTatbighHedeaghlAfzayesh As String = "Tb_TafavotTatbighHedeaghlAfzayesh"
    Public Const _TablesName_TafavotTatbighIsargaran As String = "Tb_TafavotTatbighIsargaran"
    Public Const _TablesName_TafavotTatbighModiriat As String = "Tb_TafavotTatbighModiriat"
    Public Const _TablesName_AfzayeshJezeBBand11 As String = "Tb_AfzayeshJezeBBand11"
    Public Const _TablesName_ShoghlHerfei As String = "Tb_ShoghlHerfei"
    Public Const _TablesName_Vige As String = "TbVige"
    Public Const _TablesName_FogholadeIsargari51 As String = "Tb_FogholadeIsargari51"
    Public Const _TablesName_Tadil As String = "TbTadil"
    ''' <summary>
    ''' Holds TbBandYe, the alias read for Fi_TafavotBandYe98 and Score_TafavotBandYe98, so the
    ''' constant's name and its value differ.
    ''' </summary>
    Public Const _TablesName_TafavotBandYe98 As String = "TbBandYe"
    Public Const _TablesName_FogholAdeNeshanhaiDolai As String = "TbFogholAdeNeshanhaiDolai"
    Public Const _TablesName_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _TablesName_HadeaghlDaryafti As String = "TbHadeaghlDaryafti"
    Public Const _TablesName_KhGang As String = "TbKhGang"
    Public Const _TablesName_Aelemandi As String = "TbAelemandi"
    Public Const _TablesName_Olad As String = "TbOlad"
    Public Const _TablesName_ToseaYafteh As String = "TbToseaYafteh"
    Public Const _TablesName_BadiAbohava As String = "TbBadiAbohava"
    Public Const _TablesName_TafavotTatbighMaghamat As String = "Tb_TafavotTatbighMaghamat"
    Public Const _TablesName_RotbeBandi As String = "TbRotbeBandi"
    Public Const _TablesName_Tarmim As String = "TbTarmim"
    Public Const _TablesName_FogholadeTakhassosi As String = "TbFogholadeTakhassosi"
    Public Const _TablesName_FogholadeKhas As String = "TbFogholadeKhas"
    Public Const _TablesName_FogholadeMashaghelKhadamati As String = "TbFogholadeMashaghelKhadamati"
    Public Const _TablesName_TafavotTatbigh_88 As String = "Tb_TafavotTatbigh_88"
    Public Const _TablesName_TafavotTatbighKalanshahr As String = "TbTafavotTatbighKalanshahr"
    Public Const _TablesName_MabeoTefavoteT2BandZM87Isaragran As String = "TbMabeoTefavoteT2BandZM87Isaragran"
    Public Const _TablesName_TafavotTatbigh_J_1_BandAlef_T_12_1401 As String = "TbTafavotTatbigh_J_1_BandAlef_T_12_1401"
    Public Const _TablesName_TafavotTatbigh_J_1_BandAlef_T_12_1399 As String = "TbTafavotTatbigh_J_1_BandAlef_T_12_1399"
    Public Const _TablesName_TafavotTatbighSal90 As String = "TbTafavotTatbighSal90"
    Public Const _TablesName_FogholadeHemayatGhazai As String = "TbFogholadeHemayatGhazai"
    'آريتم هاي ترم 78---------------------------------------------------------
    ' item ترم 78
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' The value is ID_TbInputHeaderAllHokm rather than the constant's own name, so
    ''' row(_ID_TbItemHokmBazneshastegi) addresses that column. No expression in _GetSqlCommand is
    ''' aliased to this name.
    ''' </summary>
    Public Const _ID_TbItemHokmBazneshastegi As String = "ID_TbInputHeaderAllHokm"
    ''' <summary>
    ''' The value is Dtstart with a lower-case s, matching the alias the fragment gives
    ''' Tb37_main.Col378 with fallback Tb78_Main.Col1109. DataColumnCollection name lookups ignore
    ''' case when no two names differ only by case.
    ''' </summary>
    Public Const _DtStart As String = "Dtstart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Per As String = "Per"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Rank As String = "Rank"
    Public Const _Post As String = "Post"
    Public Const _Serial As String = "Serial"
    Public Const _RotbeHerfei_TbItemHokmBazneshastegi As String = "RotbeHerfei"
    Public Const _Raste_TbItemHokmBazneshastegi As String = "Raste_TbInputHeaderAllHokm"
    Public Const _TypeEstekhdam_TbItemHokmBazneshastegi As String = "TypeEstekhdam_TbInputHeaderAllHokm"
    Public Const _TypeIsar_TbItemHokmBazneshastegi As String = "TypeIsar_TbInputHeaderAllHokm"
    ''' <summary>
    ''' The fragment selects EventCode, Course and ChildNo, but _BuildTable adds no column for any
    ''' of them.
    ''' </summary>
    Public Const _EventCode As String = "EventCode"

    ''' <summary>
    ''' Not every Fi_ constant reaches the DataTable. _Fi_Aelemandi, _Fi_Olad, _Fi_ToseaYafteh,
    ''' _Fi_BadiAbohava, _Fi_TafavotTatbigh_Maghamat, _Fi_TafavotTatbighKalanshahr, the J_1 names,
    ''' _Fi_TafavotTatbighSal90 and _Fi_FogholadeHemayatGhazai are declared but not added, even
    ''' though the fragment selects several of them.
    ''' </summary>
    Public Const _Fi_Shoghl As String = "Fi_Shoghl"
    Public Const _Fi_ShoghlHefei As String = "Fi_ShoghlHefei"
    Public Const _Fi_FogholadeModiriat As String = "Fi_FogholadeModiriat"
    Public Const _Fi_Shaghel As String = "Fi_Shaghel"
    Public Const _Fi_TafavotTatbigh As String = "Fi_TafavotTatbigh"
    Public Const _Fi_FogholadeIsargari As String = "Fi_FogholadeIsargari"
    Public Const _Fi_KhGang As String = "Fi_KhGang"
    Public Const _Fi_Barjestegi As String = "Fi_Barjestegi"
    Public Const _Fi_FogholadeShoghl As String = "Fi_FogholadeShoghl"

    Public Const _Fi_FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"
    Public Const _Fi_Tadil As String = "Fi_Tadil"
    Public Const _Fi_FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"
    Public Const _Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Fi_Vige As String = "Fi_Vige"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _Fi_TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"
    Public Const _Fi_TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"
    Public Const _Fi_AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"
    Public Const _Fi_TafavotBandYe98 As String = "Fi_TafavotBandYe98"
    Public Const _Fi_FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"
    Public Const _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Fi_HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"
    Public Const _Fi_Aelemandi As String = "Fi_Aelemandi"
    Public Const _Fi_Olad As String = "Fi_Olad"
    Public Const _Fi_ToseaYafteh As String = "Fi_ToseaYafteh"
    Public Const _Fi_BadiAbohava As String = "Fi_BadiAbohava"
    Public Const _Fi_TafavotTatbigh_Maghamat As String = "Fi_TafavotTatbigh_Maghamat"
    ''' <summary>
    ''' The value is Fi_FogholadeRotbeBandi, the alias the fragment gives TbRotbeBandi.Col379, not
    ''' Fi_RotbeBandi.
    ''' </summary>
    Public Const _Fi_RotbeBandi As String = "Fi_FogholadeRotbeBandi"
    Public Const _Fi_Tarmim As String = "Fi_Tarmim"
    Public Const _Fi_FogholadeTakhassosi As String = "Fi_FogholadeTakhassosi"
    Public Const _Fi_FogholadeKhas As String = "Fi_FogholadeKhas"
    Public Const _Fi_FogholadeMashaghelKhadamati As String = "Fi_FogholadeMashaghelKhadamati"
    Public Const _Fi_TafavotTatbighKalanshahr As String = "Fi_TafavotTatbighKalanshahr"
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1402 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1402"
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1400 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1400"
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399"
    Public Const _Fi_TafavotTatbigh_88 As String = "Fi_TafavotTatbigh_88"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh_88 As String = "Fi_TafavotTatbighHedeaghlAfzayesh_88"
    Public Const _Fi_AfzayeshJezeBBand11_88 As String = "Fi_AfzayeshJezeBBand11_88"
    Public Const _Fi_TafavotTatbighSal90 As String = "Fi_TafavotTatbighSal90"
    ''' <summary>
    ''' This is the only Score_ name kept as a constant. _BuildTable adds the other Score_ columns
    ''' from string literals and does not add this one.
    ''' </summary>
    Public Const _score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    Public Const _Fi_FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"
    Public Const _Type As String = "Type"
    Public Const _NoSodor As String = "NoSodor"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"

    ''' <summary>
    ''' Runs _BuildTable, so every new instance already has the full column set and TableName
    ''' Tb_Shoghl before any row is added.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' This method is public and has no guard. The constructor has already added these columns, so
    ''' a second call on the same instance makes Columns.Add throw DuplicateNameException at the
    ''' first name, ID_TbInputHeaderAllHokm. Columns added by name only get the DataColumn default
    ''' type String, so dates, serials and codes are stored as text and need converting when read.
    ''' </summary>
    Public Sub _BuildTable()
        ' TableName reuses the Tb_Shoghl alias string instead of a name of its own.
        TableName = _TablesName_Shoghl
        Columns.Add(_ID_TbItemHokmBazneshastegi)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_DtStart)
        Columns.Add(_DtEnd)
        Columns.Add(_Per)
        Columns.Add(_Tabaghe)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_PerfectTalent)
        Columns.Add(_GradeRotbe)
        Columns.Add(_Post)
        Columns.Add(_Serial)

        Columns.Add(_Raste_TbItemHokmBazneshastegi)
        Columns.Add(_TypeEstekhdam_TbItemHokmBazneshastegi)
        Columns.Add(_TypeIsar_TbItemHokmBazneshastegi)
        Columns.Add(_RotbeHerfei_TbItemHokmBazneshastegi)
        Columns.Add(_Rank)

        Columns.Add(_Fi_Shoghl)
        Columns.Add(_Fi_ShoghlHefei)
        Columns.Add(_Fi_FogholadeModiriat)
        Columns.Add(_Fi_Shaghel)
        Columns.Add(_Fi_TafavotTatbigh)
        Columns.Add(_Fi_FogholadeIsargari)
        Columns.Add(_Fi_KhGang)
        Columns.Add(_Fi_Barjestegi)
        Columns.Add(_Fi_FogholadeShoghl)

        Columns.Add(_Fi_FogholadeSakhtiKar)
        Columns.Add(_Fi_Tadil)
        Columns.Add(_Fi_FogholadeIsargari51)
        Columns.Add(_Fi_MabeoTefavoteT2BandZM87Isaragran)
        Columns.Add(_Fi_Vige)
        Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh)
        Columns.Add(_Fi_TafavotTatbighIsargaran)
        Columns.Add(_Fi_TafavotTatbighModiriat)
        Columns.Add(_Fi_AfzayeshJezeBBand11)
        Columns.Add(_Fi_TafavotBandYe98)
        Columns.Add(_Fi_FogholAdeNeshanhaiDolai)
        Columns.Add(_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Columns.Add(_Fi_HadeaghlDaryafti)

        Columns.Add(_Fi_Tarmim)
        Columns.Add(_Fi_FogholadeTakhassosi)
        Columns.Add(_Fi_FogholadeKhas)
        Columns.Add(_Fi_FogholadeMashaghelKhadamati)

        Columns.Add(_Fi_RotbeBandi)

        ' The three _88 columns have no matching alias in the select fragment, which selects
        ' Fi_TafavotTatbigh but no _88 variant.
        Columns.Add(_Fi_TafavotTatbigh_88)
        Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh_88)
        Columns.Add(_Fi_AfzayeshJezeBBand11_88)

        Columns.Add(_DtSodor)
        Columns.Add(_NoSodor)
        Columns.Add(_Madrak)
        Columns.Add(_ReshteMadrak)

        ' Score columns are typed Double, unlike the String columns above, so an assigned or
        ' loaded value must convert to Double, and an unset cell is DBNull rather than 0. Their
        ' literal names must match the fragment's aliases exactly. The fragment's Score_Tadil,
        ' Score_TafavotBandYe98, Score_FogholadeRotbeBandi and Score_FogholadeHemayatGhazai have
        ' no column here.
        Columns.Add("Score_Shoghl", GetType(Double))
        Columns.Add("Score_Shoghl_Herfei", GetType(Double))
        Columns.Add("Score_FogholadeModiriat", GetType(Double))
        Columns.Add("Score_Shaghel", GetType(Double))
        Columns.Add("Score_FogholadeIsargari", GetType(Double))
        Columns.Add("Score_FogholadeShoghl", GetType(Double))
        Columns.Add("Score_FogholadeSakhtiKar", GetType(Double))
        Columns.Add("Score_KhGang", GetType(Double))
        Columns.Add("Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", GetType(Double))
        Columns.Add("Score_FogholAdeNeshanhaiDolai", GetType(Double))
        Columns.Add("Score_Aelemandi", GetType(Double))
        Columns.Add("Score_Olad", GetType(Double))
        Columns.Add("Score_Tarmim", GetType(Double))
        Columns.Add("Score_FogholadeTakhassosi", GetType(Double))
        Columns.Add("Score_FogholadeKhas", GetType(Double))
        Columns.Add("Score_FogholadeMashaghelKhadamati", GetType(Double))

    End Sub

    ''' <summary>
    ''' Returns a bare select list with no SELECT keyword, no FROM and no joins; it starts without a
    ''' leading comma and ends without a trailing one. Every expression is coalesce(a, b), so the
    ''' first non-NULL value wins. Header fields prefer Tb37_main and fall back to Tb78_Main, while
    ''' per-item fields prefer that item's alias and fall back to Tb78_Main. Example: if
    ''' Tb37_main.Col606 is NULL and Tb78_Main.Col1107 is 12, Serial is 12; if both are NULL, Serial
    ''' is NULL.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        ' Each expression is split over two appends. The first opens coalesce( and names the
        ' preferred column; the second adds the fallback, the closing parenthesis and the alias.
        ' The two appends must stay adjacent and in this order, or the text stops being valid SQL.
        Dim _Qry As String = String.Empty

        ' ID_TbPrs falls back to Tab.ID_TbPrs, and this is the only expression that reads the Tab
        ' alias.
        _Qry += "coalesce(Tb37_main.Col381" '_ID_TbPrs
        _Qry += ",Tab.ID_TbPrs) as ID_TbPrs"
        _Qry += ",coalesce(Tb37_main.Col606" '_Serial
        _Qry += ",Tb78_Main.Col1107) as Serial"
        _Qry += ",coalesce(Tb37_main.Col603"  '_Post
        _Qry += ",Tb78_Main.Col1115) as Post"
        _Qry += ",coalesce(Tb37_main.Col1070" '_NoSodor
        _Qry += ",Tb78_Main.Col1170) as NoSodor"
        _Qry += ",coalesce(Tb37_main.Col1069" '_DtSodor
        _Qry += ",Tb78_Main.Col1169) as DtSodor"
        _Qry += ",coalesce(Tb37_main.Col1073" '_Madrak
        _Qry += ",Tb78_Main.Col1171) as Madrak"
        _Qry += ",coalesce(Tb37_main.Col1074" '_ReshteMadrak
        _Qry += ",Tb78_Main.Col1172) as ReshteMadrak"
        _Qry += ",coalesce(Tb37_main.Col604" '_RotbehShoghli
        _Qry += ",Tb78_Main.Col1113) as RotbehShoghli"
        _Qry += ",coalesce(Tb37_main.Col2137" '_PerfectTalent
        _Qry += ",Tb78_Main.Col2138) as PerfectTalent"
        _Qry += ",coalesce(Tb37_main.Col962" '_GradeRotbe
        _Qry += ",Tb78_Main.Col1117) as GradeRotbe"
        _Qry += ",coalesce(Tb37_main.Col605" '_Tabaghe
        _Qry += ",Tb78_Main.Col1114) as Tabaghe"
        _Qry += ",coalesce(Tb37_main.Col378"  '_DtStart
        _Qry += ",Tb78_Main.Col1109) as Dtstart"
        _Qry += ",coalesce(Tb37_main.Col803"  '_Raste_TbInputHeaderAllHokm
        _Qry += ",Tb78_Main.Col1111) as Raste_TbInputHeaderAllHokm"
        _Qry += ",coalesce(Tb37_main.Col804"  '_TypeEstekhdam_TbInputHeaderAllHokm
        _Qry += ",Tb78_Main.Col1110) as TypeEstekhdam_TbInputHeaderAllHokm"
        _Qry += ",coalesce(Tb37_main.Col805"  '_TypeIsar_TbInputHeaderAllHokm
        _Qry += ",Tb78_Main.Col1112) as TypeIsar_TbInputHeaderAllHokm"
        _Qry += ",coalesce(Tb37_main.Col832"  '_RotbeHerfei_TbInputHeaderAllHokm
        _Qry += ",Tb78_Main.Col1116) as RotbeHerfei"
        _Qry += ",coalesce(Tb37_main.Col963" '_Course
        _Qry += ",Tb78_Main.Col1119) as Course"
        ' ChildNo falls back to the literal 0 instead of a Tb78_Main column, so it is 0 rather
        ' than NULL when Tb37_main.Col965 is NULL.
        _Qry += ",coalesce(Tb37_main.Col965" '_ChildNo
        _Qry += ",0) as ChildNo"
        _Qry += ",coalesce(Tb37_main.Col1058"  '_Rank
        _Qry += ",Tb78_Main.Col1118) as Rank"

        _Qry += ",coalesce(Tb37_main.Col1063"  '_EventCode
        _Qry += ",Tb78_Main.Col1108) as EventCode"

        ' From here on, each per-item alias is read the same way: Col379 becomes the Fi_ column
        ' and Col380 the Score_ column, each with its own Tb78_Main fallback. Example: if the join
        ' leaves Tb_Shoghl NULL, Fi_Shoghl takes Tb78_Main.Col1121 and Score_Shoghl takes
        ' Tb78_Main.Col1120.
        _Qry += ",coalesce(Tb_Shoghl.Col379"  '_Fi_Shoghl
        _Qry += ",Tb78_Main.Col1121) as Fi_Shoghl"
        _Qry += ",coalesce(Tb_Shoghl.Col380"  '_Score_Shoghl
        _Qry += ",Tb78_Main.Col1120) as Score_Shoghl"
        _Qry += ",coalesce(Tb_ShoghlHerfei.Col379"  '_Fi_ShoghlHefei
        _Qry += ",Tb78_Main.Col1123) as Fi_ShoghlHefei"
        ' Fi_ShoghlHefei and Score_Shoghl_Herfei are spelled differently from each other, but each
        ' matches its column in _BuildTable exactly, so keep both spellings when editing.
        _Qry += ",coalesce(Tb_ShoghlHerfei.Col380"
        _Qry += ",Tb78_Main.Col1122) as Score_Shoghl_Herfei"
        _Qry += ",coalesce(Tb_Shaghel.Col379"  '_Fi_Shaghel
        _Qry += ",Tb78_Main.Col1127) as Fi_Shaghel"
        _Qry += ",coalesce(Tb_Shaghel.Col380"  '_Score_Shaghel
        _Qry += ",Tb78_Main.Col1126) as Score_Shaghel"

        _Qry += ",coalesce(Tb_FogholadeModiriat.Col379"  '_Fi_FogholadeModiriat
        _Qry += ",Tb78_Main.Col1125) as Fi_FogholadeModiriat"
        _Qry += ",coalesce(Tb_FogholadeModiriat.Col380"  '_Score_FogholadeModiriat
        _Qry += ",Tb78_Main.Col1124) as Score_FogholadeModiriat"
        _Qry += ",coalesce(Tb_FogholadeSakhtiKar.Col379"  ' _Fi_FogholadeSakhtiKar
        _Qry += ",Tb78_Main.Col1147) as Fi_FogholadeSakhtiKar"
        _Qry += ",coalesce(Tb_FogholadeSakhtiKar.Col380"  ' _Score_FogholadeSakhtiKar
        _Qry += ",Tb78_Main.Col1146) as Score_FogholadeSakhtiKar"

        ' Tb_TafavotTatbigh supplies only Col379 and no Score_ column is selected for it. The same
        ' holds for several items below, such as Tb_TafavotTatbighHedeaghlAfzayesh,
        ' Tb_TafavotTatbighIsargaran and TbVige.
        _Qry += ",coalesce(Tb_TafavotTatbigh.Col379"  '_Fi_TafavotTatbigh
        _Qry += ",Tb78_Main.Col1128) as Fi_TafavotTatbigh"
        _Qry += ",coalesce(Tb_FogholadeIsargari.Col379"  '_Fi_FogholadeIsargari
        _Qry += ",Tb78_Main.Col1138) as Fi_FogholadeIsargari"
        _Qry += ",coalesce(Tb_FogholadeIsargari.Col380"  '_Score_FogholadeIsargari
        _Qry += ",Tb78_Main.Col1137) as Score_FogholadeIsargari"
        _Qry += ",coalesce(Tb_FogholadeShoghl.Col379"
        _Qry += ",Tb78_Main.Col1150) as Fi_FogholadeShoghl"
        _Qry += ",coalesce(Tb_FogholadeShoghl.Col380"
        _Qry += ",Tb78_Main.Col1149) as Score_FogholadeShoghl"

        _Qry += ",coalesce(Tb_TafavotTatbighHedeaghlAfzayesh.Col379"  '_Fi_TafavotTatbighHedeaghlAfzayesh
        _Qry += ",Tb78_Main.Col1129) as Fi_TafavotTatbighHedeaghlAfzayesh"
        _Qry += ",coalesce(Tb_TafavotTatbighIsargaran.Col379"  '_Fi_TafavotTatbighIsargaran
        _Qry += ",Tb78_Main.Col1131) as Fi_TafavotTatbighIsargaran"
        _Qry += ",coalesce(Tb_TafavotTatbighModiriat.Col379"  '_Fi_TafavotTatbighModiriat
        _Qry += ",Tb78_Main.Col1132) as Fi_TafavotTatbighModiriat"
        _Qry += ",coalesce(Tb_AfzayeshJezeBBand11.Col379"
        _Qry += ",Tb78_Main.Col1130) as Fi_AfzayeshJezeBBand11"
        _Qry += ",coalesce(TbVige.Col379"
        _Qry += ",Tb78_Main.Col1148) as Fi_Vige"
        _Qry += ",coalesce(Tb_FogholadeIsargari51.Col379"
        _Qry += ",Tb78_Main.Col1151) as Fi_FogholadeIsargari51"
        _Qry += ",coalesce(TbTadil.Col379"
        _Qry += ",Tb78_Main.Col1155) as Fi_Tadil"
        _Qry += ",coalesce(TbTadil.Col380"
        _Qry += ",Tb78_Main.Col1154) as Score_Tadil"
        _Qry += ",coalesce(TbBandYe.Col379"
        _Qry += ",Tb78_Main.Col1153) as Fi_TafavotBandYe98"
        _Qry += ",coalesce(TbBandYe.Col380"
        _Qry += ",Tb78_Main.Col1152) as Score_TafavotBandYe98"
        _Qry += ",coalesce(TbKhGang.Col379"
        _Qry += ",Tb78_Main.Col1141) as Fi_KhGang"
        _Qry += ",coalesce(TbKhGang.Col380"
        _Qry += ",Tb78_Main.Col1140) as Score_KhGang"
        _Qry += ",coalesce(TbFogholAdeNeshanhaiDolai.Col379"
        _Qry += ",Tb78_Main.Col1157) as Fi_FogholAdeNeshanhaiDolai"
        _Qry += ",coalesce(TbFogholAdeNeshanhaiDolai.Col380"
        _Qry += ",Tb78_Main.Col1156) as Score_FogholAdeNeshanhaiDolai"
        _Qry += ",coalesce(TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col379"
        _Qry += ",Tb78_Main.Col1161) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        _Qry += ",coalesce(TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col380"
        ' Falls back to the literal 0 rather than a Tb78_Main column, so this score is 0 whenever
        ' the alias yields no Col380. Score_FogholadeRotbeBandi below works the same way.
        _Qry += ",0) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        _Qry += ",coalesce(TbHadeaghlDaryafti.Col379"
        _Qry += ",Tb78_Main.Col1162) as Fi_HadeaghlDaryafti"
        _Qry += ",coalesce(TbAelemandi.Col379"
        _Qry += ",Tb78_Main.Col1143) as Fi_Aelemandi"
        _Qry += ",coalesce(TbAelemandi.Col380"
        _Qry += ",Tb78_Main.Col1142) as Score_Aelemandi"
        _Qry += ",coalesce(TbOlad.Col379"
        _Qry += ",Tb78_Main.Col1145) as Fi_Olad"
        _Qry += ",coalesce(TbOlad.Col380"
        _Qry += ",Tb78_Main.Col1144) as Score_Olad"
        _Qry += ",coalesce(TbToseaYafteh.Col379"
        _Qry += ",Tb78_Main.Col1135) as Fi_ToseaYafteh"
        _Qry += ",coalesce(TbBadiAbohava.Col379"
        _Qry += ",Tb78_Main.Col1136) as Fi_BadiAbohava"
        _Qry += ",coalesce(Tb_TafavotTatbighMaghamat.Col379"
        _Qry += ",Tb78_Main.Col1133) as Fi_TafavotTatbigh_Maghamat"
        _Qry += ",coalesce(TbRotbeBandi.Col379"
        _Qry += ",Tb78_Main.Col1158) as Fi_FogholadeRotbeBandi"
        _Qry += ",coalesce(TbRotbeBandi.Col380"
        _Qry += ",0) as Score_FogholadeRotbeBandi"
        ' Tarmim
        _Qry += ",coalesce(TbTarmim.Col379"
        _Qry += ",Tb78_Main.Col1160) as Fi_Tarmim"
        _Qry += ",coalesce(TbTarmim.Col380"
        _Qry += ",Tb78_Main.Col1159) as Score_Tarmim"
        _Qry += ",coalesce(TbFogholadeTakhassosi.Col379"
        _Qry += ",Tb78_Main.Col2245) as Fi_FogholadeTakhassosi"
        _Qry += ",coalesce(TbFogholadeTakhassosi.Col380"
        _Qry += ",Tb78_Main.Col2244) as Score_FogholadeTakhassosi"

        _Qry += ",coalesce(TbFogholadeKhas.Col379"
        _Qry += ",Tb78_Main.Col2247) as Fi_FogholadeKhas"
        _Qry += ",coalesce(TbFogholadeKhas.Col380"
        _Qry += ",Tb78_Main.Col2246) as Score_FogholadeKhas"
        _Qry += ",coalesce(TbFogholadeMashaghelKhadamati.Col379"
        _Qry += ",Tb78_Main.Col2249) as Fi_FogholadeMashaghelKhadamati"
        _Qry += ",coalesce(TbFogholadeMashaghelKhadamati.Col380"
        _Qry += ",Tb78_Main.Col2248) as Score_FogholadeMashaghelKhadamati"
        _Qry += ",coalesce(TbTafavotTatbighKalanshahr.Col379"
        _Qry += ",Tb78_Main.Col1134) as Fi_TafavotTatbighKalanshahr"
        _Qry += ",coalesce(TbMabeoTefavoteT2BandZM87Isaragran.Col379"
        _Qry += ",Tb78_Main.Col1139) as Fi_MabeoTefavoteT2BandZM87Isaragran"
        _Qry += ",coalesce(TbTafavotTatbigh_J_1_BandAlef_T_12_1401.Col379"
        _Qry += ",Tb78_Main.Col1163) as Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
        _Qry += ",coalesce(TbTafavotTatbigh_J_1_BandAlef_T_12_1399.Col379"
        _Qry += ",Tb78_Main.Col1164) as Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399"
        _Qry += ",coalesce(TbTafavotTatbighSal90.Col379"
        _Qry += ",Tb78_Main.Col1165) as Fi_TafavotTatbighSal90"
        _Qry += ",coalesce(TbFogholadeHemayatGhazai.Col379"
        _Qry += ",Tb78_Main.Col1167) as Fi_FogholadeHemayatGhazai"
        _Qry += ",coalesce(TbFogholadeHemayatGhazai.Col380"
        _Qry += ",Tb78_Main.Col1166) as Score_FogholadeHemayatGhazai"

        ' The text has no surrounding spaces, so the enclosing query needs its own whitespace
        ' between SELECT and this list and again before FROM.
        Return _Qry
    End Function

    ''' <summary>
    ''' Holds one header's values as plain fields for code that works outside a DataRow. The fields
    ''' echo the DataTable column names but are separate from them, and no method of the outer class
    ''' copies values between the two.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbPrs As Int64
        ''' <summary>
        ''' Field initializers run before the constructor body, so this 0, _CodePost and _Serial are
        ''' set even though New does not assign them.
        ''' </summary>
        Public _ID_TbInputHeaderAllHokm As Int64 = 0
        Public _DtStart As String
        Public _DtEnd As String
        Public _Per As String
        Public _Tabaghe As String
        Public _RotbehShoghli As String
        Public _PerfectTalent As String
        Public _Post As String
        ''' <summary>
        ''' Declared String but initialised with the number 0, which implicit conversion turns into
        ''' the text "0". This compiles only with Option Strict Off.
        ''' </summary>
        Public _CodePost As String = 0
        Public _Serial As Int64 = 0
        ''' <summary>
        ''' Typed as the Selection enum declared below.
        ''' </summary>
        Public _selection As Selection
        Public _RotbeHerfei_TbInputHeaderAllHokm As Integer
        Public _Raste_TbInputHeaderAllHokm As Integer
        Public _TypeEstekhdam_TbInputHeaderAllHokm As Integer
        Public _TypeIsar_TbInputHeaderAllHokm As Integer
        ''' <summary>
        ''' Sets every String field except _CodePost to String.Empty rather than leaving it Nothing,
        ''' so those fields can be compared or concatenated without a null check. The numeric fields
        ''' get 0 here or from their initializers.
        ''' </summary>
        Public Sub New()
            _ID_TbPrs = 0
            _DtStart = String.Empty
            _DtEnd = String.Empty
            _Per = String.Empty
            _Tabaghe = String.Empty
            _RotbehShoghli = String.Empty
            _PerfectTalent = String.Empty
            _Post = String.Empty
            ' Selection has no member with value 0, so a new InfoTable's _selection matches
            ' neither _update_DateEnd nor _NumPrs until it is set. This Integer-to-enum assignment
            ' also depends on Option Strict Off.
            _selection = 0
            _RotbeHerfei_TbInputHeaderAllHokm = 0
            _Raste_TbInputHeaderAllHokm = 0
            _TypeEstekhdam_TbInputHeaderAllHokm = 0
            _TypeIsar_TbInputHeaderAllHokm = 0
        End Sub
    End Class
    ''' <summary>
    ''' Members are numbered explicitly from 1, so the default value 0 of any Selection variable is
    ''' not a named member, and a comparison against either member is False until one is assigned.
    ''' </summary>
    Public Enum Selection
        _update_DateEnd = 1
        _NumPrs = 2
    End Enum
End Class
