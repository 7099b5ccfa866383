' Describes one data table: a DataTable whose constructor runs _BuildTable, plus two sets of
' string constants. The first region gives readable field names, mostly equal to the constant's
' name without its leading underscore. Many fields come in families: a base name, a Score_
' partner, and _Hokm versions of both. The second region gives coded column names of the form Col
' plus a number, each _Col_ constant named after a field constant, so _Col_DtStart holds "Col111"
' for the field "Dtstart". All members are Const, so they are implicitly Shared and can be read as
' ClsHokm._Per without creating a table.
Partial Public Class ClsHokm : Inherits DataTable
    ''' <summary>
    ''' Each new instance calls _BuildTable exactly once, before New returns, so whatever that
    ''' routine sets on the table is in place by the time the caller gets the object. The
    ''' constructor is the only place here that calls it, and it takes no arguments.
    ''' </summary>
    Public Sub New()
        Call _BuildTable()
    End Sub
#Region "Properties Name and Field"
    ''' <summary>
    ''' The table name is a short code, "Tb21", unlike the readable field names below. Visual Basic
    ''' copies a Const's literal into every place that uses it, even in another assembly. If this
    ''' value or any constant below changes, every caller must be rebuilt, or it keeps the old
    ''' string.
    ''' </summary>
    Public Const _TablesName As String = "Tb21"
    ''' <summary>
    ''' The casing of these identifier values is kept exactly as written. "Id_TbHokm" and "Id_TbPrs"
    ''' start with "Id", while the next three start with "ID". Their column codes are declared
    ''' further down: for example, _Col_Id_TbHokm is "Col131" and _Col_ID_TbH580 is "Col813".
    ''' </summary>
    Public Const _Id_TbHokm As String = "Id_TbHokm"
    Public Const _Id_TbPrs As String = "Id_TbPrs"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbHokm_Transfer As String = "ID_TbHokm_Transfer"
    ''' <summary>
    ''' The value is "Dtstart" with a lower-case s, while the constant is _DtStart. Any code that
    ''' compares this field name case-sensitively must use the value, not the spelling of the
    ''' constant's name.
    ''' </summary>
    Public Const _DtStart As String = "Dtstart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Per As String = "Per"
    Public Const _Tabaghe As String = "Tabaghe"
    ''' <summary>
    ''' The value differs from the constant's name: _Rotbe holds "RotbeShoghli", so the string
    ''' cannot be rebuilt by dropping the underscore. Its column code is _Col_Rotbe, "Col115", and
    ''' its _Hokm counterpart _Rotbe_Hokm holds "Rotbe_Hokm", not "RotbeShoghli_Hokm".
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Post As String = "Post"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _Shoghl As String = "Shoghl"
    ''' <summary>
    ''' From here on, many fields are followed by a partner whose value adds the prefix "Score_".
    ''' For example, "Shoghl" pairs with "Score_Shoghl", and their columns are "Col117" and "Col94".
    ''' Some fields, such as Tabaghe and Per, have no Score_ partner among these constants.
    ''' </summary>
    Public Const _Score_Shoghl As String = "Score_Shoghl"
    Public Const _FogholadeModiriat As String = "FogholadeModiriat"
    Public Const _Score_FogholadeModiriat As String = "Score_FogholadeModiriat"
    Public Const _Shaghel As String = "Shaghel"
    Public Const _Score_Shaghel As String = "Score_Shaghel"
    Public Const _TafavotTatbigh As String = "TafavotTatbigh"
    Public Const _FogholadeIsargari As String = "FogholadeIsarGari"
    Public Const _Score_FogholadeIsargari As String = "Score_FogholadeIsarGari"
    Public Const _KhGang As String = "KhGang"
    Public Const _Score_KhGang As String = "Score_KhGang"
    Public Const _Barjestegi As String = "Barjestegi"
    Public Const _FogholadeShoghl As String = "FogholadeShoghl"
    Public Const _Score_FogholadeShoghl As String = "Score_FogholadeShoghl"
    Public Const _FogholadeSakhtiKar As String = "FogholadeSakhtiKar"
    Public Const _Score_FogholadeSakhtiKar As String = "Score_FogholadeSakhtiKar"
    Public Const _Tadil As String = "Tadil"
    Public Const _FogholadeIsargari51 As String = "FogholadeIsarGari51"
    Public Const _MabeoTefavoteT2BandZM87Isaragran As String = "MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Vige As String = "Vige"
    Public Const _Score_Vige As String = "Score_Vige"
    Public Const _MSum As String = "MSum"
    Public Const _Sal As String = "Sal"
    Public Const _Raste As String = "Raste"
    Public Const _Type As String = "Type"
    Public Const _ChildNo As String = "ChildNo"
    ''' <summary>
    ''' The constant's name and its value differ: _Show_None_Calc holds just "Show". Its column code
    ''' is _Col_Show_None_Calc, "Col878".
    ''' </summary>
    Public Const _Show_None_Calc As String = "Show"
    Public Const _Course As String = "Course"
    Public Const _TypeEstekhdam_Hokm As String = "TypeEstekhdam_Hokm"
    Public Const _TypeIsar_Hokm As String = "TypeIsar_Hokm"
    Public Const _RotbeHerfei As String = "RotbeHerfei"
    Public Const _Score As String = "Score"
    Public Const _TafavotBandYe98 As String = "TafavotBandYe98"
    Public Const _Aelemandi As String = "Aelemandi"
    Public Const _Score_Aelemandi As String = "Score_Aelemandi"
    Public Const _Olad As String = "Olad"
    Public Const _Score_Olad As String = "Score_Olad"
    Public Const _ToseaYafteh As String = "ToseaYafteh"
    Public Const _BadiAbohava As String = "BadiAbohava"
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Score_Tadil_Hokm As String = "Score_Tadil_Hokm"
    Public Const _Fi_Tadil_Calc As String = "Fi_Tadil_Calc"
    Public Const _HadeaghlDaryafti As String = "HadeaghlDaryafti"
    Public Const _FogholAdeNeshanhaiDolai As String = "FogholAdeNeshanhaiDolai"
    Public Const _Score_FogholAdeNeshanhaiDolai As String = "Score_FogholAdeNeshanhaiDolai"
    Public Const _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Score_TafavotBandYe98_Hokm As String = "Score_TafavotBandYe98_Hokm"
    Public Const _TafavotTatbighSal90 As String = "TafavotTatbighSal90"
    Public Const _TafavotTatbighKalanshahr As String = "TafavotTatbighKalanshahr"
    Public Const _FogholadeHemayatGhazai As String = "FogholadeHemayatGhazai"
    Public Const _Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    ''' <summary>
    ''' The _Hokm series starts here. Each value appends "_Hokm" to its base field's value:
    ''' "Tabaghe" becomes "Tabaghe_Hokm", and the column moves from "Col114" to "Col902". Score_
    ''' partners follow the same rule, so "Score_Shoghl" becomes "Score_Shoghl_Hokm".
    ''' </summary>
    Public Const _Tabaghe_Hokm As String = "Tabaghe_Hokm"
    Public Const _Rotbe_Hokm As String = "Rotbe_Hokm"
    Public Const _PerfectTalent_Hokm As String = "PerfectTalent_Hokm"
    Public Const _Shoghl_Hokm As String = "Shoghl_Hokm"
    Public Const _Score_Shoghl_Hokm As String = "Score_Shoghl_Hokm"
    Public Const _FogholadeModiriat_Hokm As String = "FogholadeModiriat_Hokm"
    Public Const _Score_FogholadeModiriat_Hokm As String = "Score_FogholadeModiriat_Hokm"
    Public Const _Shaghel_Hokm As String = "Shaghel_Hokm"
    Public Const _Score_Shaghel_Hokm As String = "Score_Shaghel_Hokm"
    Public Const _TafavotTatbigh_Hokm As String = "TafavotTatbigh_Hokm"
    Public Const _FogholadeIsargari_Hokm As String = "FogholadeIsarGari_Hokm"
    Public Const _Score_FogholadeIsargari_Hokm As String = "Score_FogholadeIsarGari_Hokm"
    Public Const _KhGang_Hokm As String = "KhGang_Hokm"
    Public Const _Score_KhGang_Hokm As String = "Score_KhGang_Hokm"
    Public Const _Barjestegi_Hokm As String = "Barjestegi_Hokm"
    Public Const _FogholadeShoghl_Hokm As String = "FogholadeShoghl_Hokm"
    Public Const _Score_FogholadeShoghl_Hokm As String = "Score_FogholadeShoghl_Hokm"
    Public Const _FogholadeSakhtiKar_Hokm As String = "FogholadeSakhtiKar_Hokm"
    Public Const _Score_FogholadeSakhtiKar_Hokm As String = "Score_FogholadeSakhtiKar_Hokm"
    Public Const _FogholadeIsargari51_Hokm As String = "FogholadeIsarGari51_Hokm"
    Public Const _MabeoTefavoteT2BandZM87Isaragran_Hokm As String = "MabeoTefavoteT2BandZM87Isaragran_Hokm"
    Public Const _Vige_Hokm As String = "Vige_Hokm"
    Public Const _Score_Vige_Hokm As String = "Score_Vige_Hokm"
    Public Const _RotbeHerfei_Hokm As String = "RotbeHerfei_Hokm"
    Public Const _GradeRotbe_Hokm As String = "GradeRotbe_Hokm"
    Public Const _HadeaghlDaryafti_Hokm As String = "HadeaghlDaryafti_Hokm"
    Public Const _FogholAdeNeshanhaiDolai_Hokm As String = "FogholAdeNeshanhaiDolai_Hokm"
    Public Const _Score_FogholAdeNeshanhaiDolai_Hokm As String = "Score_FogholAdeNeshanhaiDolai_Hokm"
    Public Const _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm As String = "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm"
    Public Const _DarsadZarib As String = "DarsadZarib"
    Public Const _Course_Hokm As String = "Course_Hokm"
    Public Const _Raste_Hokm As String = "Raste_Hokm"
    Public Const _Aelemandi_Hokm As String = "Aelemandi_Hokm"
    Public Const _Score_Aelemandi_Hokm As String = "Score_Aelemandi_Hokm"
    Public Const _Olad_Hokm As String = "Olad_Hokm"
    Public Const _Score_Olad_Hokm As String = "Score_Olad_Hokm"
    Public Const _ToseaYafteh_Hokm As String = "ToseaYafteh_Hokm"
    Public Const _BadiAbohava_Hokm As String = "BadiAbohava_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm As String = "TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm As String = "TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm As String = "TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm As String = "TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm As String = "TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm"
    ''' <summary>
    ''' Constants ending in _View do not carry that suffix in their value. This one holds
    ''' "TafavotTatbigh_J_1_B_Alef_T_12_Hokm", the same stem as the numbered 1399 to 1403 entries
    ''' above it, with no number. No _Col_ constant is declared for either _View name.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_Hokm_View As String = "TafavotTatbigh_J_1_B_Alef_T_12_Hokm"
    Public Const _TafavotTatbighSal90_Hokm As String = "TafavotTatbighSal90_Hokm"
    Public Const _TafavotTatbighKalanshahr_Hokm As String = "TafavotTatbighKalanshahr_Hokm"
    Public Const _FogholadeHemayatGhazai_Hokm As String = "FogholadeHemayatGhazai_Hokm"
    Public Const _Score_FogholadeHemayatGhazai_Hokm As String = "Score_FogholadeHemayatGhazai_Hokm"
    Public Const _Load_From_Personli As String = "Load_From_Personli"
    Public Const _Post_Maghamat As String = "Post_Maghamat"
    Public Const _TafavotTatbigh_Maghamat As String = "TafavotTatbigh_Maghamat"
    Public Const _Post_Maghamat_Hokm As String = "Post_Maghamat_Hokm"
    Public Const _TafavotTatbigh_Maghamat_Hokm As String = "TafavotTatbigh_Maghamat_Hokm"
    Public Const _MSum_Hokm As String = "MSum_Hokm"
    Public Const _Calculated_Parameter As String = "Calculated_Parameter"
    Public Const _Current_Parameter As String = "Current_Parameter"
    ''' <summary>
    ''' As with the _Hokm _View constant, the value drops "_View" and holds only the shared stem.
    ''' The numbered entries after it add suffixes from 1403 down to 1399.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_View As String = "TafavotTatbigh_J_1_B_Alef_T_12"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1403"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1399"
    Public Const _RotbeBandi As String = "FogholadeRotbeBandi"
    Public Const _Score_RotbeBandi As String = "Score_FogholadeRotbeBandi"
    Public Const _RotbeBandi_Hokm As String = "FogholadeRotbeBandi_Hokm"
    Public Const _Score_RotbeBandi_Hokm As String = "Score_RotbeBandi_Hokm"
    Public Const _Rank As String = "Rank"
    Public Const _Rank_Hokm As String = "Rank_Hokm"
    Public Const _Tarmim As String = "Tarmim"
    Public Const _Score_Tarmim As String = "Score_Tarmim"
    Public Const _Tarmim_Hokm As String = "Tarmim_Hokm"
    Public Const _Score_Tarmim_Hokm As String = "Score_Tarmim_Hokm"
    Public Const _Tadil_Hokm As String = "Tadil_Hokm"
    Public Const _TafavotBandYe98_Hokm As String = "TafavotBandYe98_Hokm"
    ''' <summary>
    ''' These two Last_ fields and the two Year_Last_Fi_ fields below have no Score_ partner. Their
    ''' columns are "Col1175", "Col1176", "Col2161" and "Col2162".
    ''' </summary>
    Public Const _Last_Tadil_Hokm As String = "Last_Tadil_Hokm"
    Public Const _Last_TafavotBandYe98_Hokm As String = "Last_TafavotBandYe98_Hokm"
    Public Const _Year_Last_Fi_Tadil As String = "Year_Last_Fi_Tadil"
    Public Const _Year_Last_Fi_TafavotBandYe98 As String = "Year_Last_Fi_TafavotBandYe98"
    Public Const _Score_FogholadeModiriat_BandZ As String = "Score_FogholadeModiriat_BandZ"
    Public Const _FogholadeModiriat_BandZ As String = "FogholadeModiriat_BandZ"
    Public Const _Score_FogholadeModiriat_BandZ_Hokm As String = "Score_FogholadeModiriat_BandZ_Hokm"
    Public Const _FogholadeModiriat_BandZ_Hokm As String = "FogholadeModiriat_BandZ_Hokm"
    Public Const _Score_FogholadeShoghl_BandZ As String = "Score_FogholadeShoghl_BandZ"
    Public Const _FogholadeShoghl_BandZ As String = "FogholadeShoghl_BandZ"
    Public Const _Score_FogholadeShoghl_BandZ_Hokm As String = "Score_FogholadeShoghl_BandZ_Hokm"
    Public Const _FogholadeShoghl_BandZ_Hokm As String = "FogholadeShoghl_BandZ_Hokm"
    Public Const _BandZ As String = "BandZ"
    ''' <summary>
    ''' The Max_Score_ fields exist for both the plain and the _Hokm forms of Tadil and
    ''' TafavotBandYe98. Their columns are far apart: the _Hokm pair uses "Col1177" and "Col1178",
    ''' and the plain pair uses "Col2140" and "Col2141".
    ''' </summary>
    Public Const _Max_Score_Tadil_Hokm As String = "Max_Score_Tadil_Hokm"
    Public Const _Max_Score_TafavotBandYe98_Hokm As String = "Max_Score_TafavotBandYe98_Hokm"
    Public Const _Max_Score_Tadil As String = "Max_Score_Tadil"
    Public Const _Max_Score_TafavotBandYe98 As String = "Max_Score_TafavotBandYe98"
    Public Const _Score_Tadil As String = "Score_Tadil"
    Public Const _Score_TafavotBandYe98 As String = "Score_TafavotBandYe98"
    Public Const _CodePost_Calrorio As String = "CodePost_Calrorio"
    Public Const _FogholadeTakhassosi As String = "FogholadeTakhassosi"
    Public Const _Score_FogholadeTakhassosi As String = "Score_FogholadeTakhassosi"
    Public Const _FogholadeTakhassosi_Hokm As String = "FogholadeTakhassosi_Hokm"
    Public Const _Score_FogholadeTakhassosi_Hokm As String = "Score_FogholadeTakhassosi_Hokm"
    Public Const _FogholadeKhas As String = "FogholadeKhas"
    Public Const _Score_FogholadeKhas As String = "Score_FogholadeKhas"
    Public Const _FogholadeKhas_Hokm As String = "FogholadeKhas_Hokm"
    Public Const _Score_FogholadeKhas_Hokm As String = "Score_FogholadeKhas_Hokm"
    Public Const _FogholadeMashaghelKhadamati As String = "FogholadeMashaghelKhadamati"
    Public Const _Score_FogholadeMashaghelKhadamati As String = "Score_FogholadeMashaghelKhadamati"
    Public Const _FogholadeMashaghelKhadamati_Hokm As String = "FogholadeMashaghelKhadamati_Hokm"
    Public Const _Score_FogholadeMashaghelKhadamati_Hokm As String = "Score_FogholadeMashaghelKhadamati_Hokm"
    ''' <summary>
    ''' The Score_TafavotTatbigh_J_1_B_Alef_T_12 group repeats the field stem with a "Score_"
    ''' prefix, in both plain and _Hokm forms, including the _View entries. None of the twelve names
    ''' from here to the end of this region has a matching _Col_ constant.
    ''' </summary>
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_View As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1403"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1399"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_View_Hokm As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_Hokm"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm"
    Public Const _Score_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm As String = "Score_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm"

    ''' <summary>
    ''' This field is declared only in its _Hokm form, with no plain or Score_ partner. Its column
    ''' code is _Col_Type_For_Form_Hokm, "Col2172", near the end of the next region.
    ''' </summary>
    Public Const _Type_For_Form_Hokm As String = "Type_For_Form_Hokm"

#End Region

#Region "Columns Name "

    ''' <summary>
    ''' Column codes are "Col" followed by a number, and the numbers do not follow the declaration
    ''' order. The base fields here run from "Col111" to "Col134". Their Score_ partners, declared
    ''' in between, use "Col94" to "Col100". To find a column, look up the constant by name, not by
    ''' position.
    ''' </summary>
    Public Const _Col_DtStart As String = "Col111"
    Public Const _Col_DtEnd As String = "Col112"
    Public Const _Col_Per As String = "Col113"
    Public Const _Col_Tabaghe As String = "Col114"
    Public Const _Col_Rotbe As String = "Col115"
    ''' <summary>
    ''' _Col_PerfectTalent jumps to "Col2135" between "Col115" and "Col116". Its _Hokm form,
    ''' declared further down, is "Col2136".
    ''' </summary>
    Public Const _Col_PerfectTalent As String = "Col2135"
    Public Const _Col_Post As String = "Col116"
    Public Const _Col_ID_TbPost As String = "Col2127"
    Public Const _Col_Shoghl As String = "Col117"
    Public Const _Col_Score_Shoghl As String = "Col94"
    Public Const _Col_FogholadeModiriat As String = "Col118"
    Public Const _Col_Score_FogholadeModiriat As String = "Col95"
    Public Const _Col_Shaghel As String = "Col119"
    Public Const _Col_Score_Shaghel As String = "Col96"
    Public Const _Col_TafavotTatbigh As String = "Col120"
    Public Const _Col_FogholadeIsargari As String = "Col121"
    Public Const _Col_Score_FogholadeIsargari As String = "Col97"
    Public Const _Col_KhGang As String = "Col122"
    Public Const _Col_Score_KhGang As String = "Col98"
    Public Const _Col_Barjestegi As String = "Col123"
    Public Const _Col_FogholadeShoghl As String = "Col124"
    Public Const _Col_Score_FogholadeShoghl As String = "Col99"
    Public Const _Col_FogholadeSakhtiKar As String = "Col125"
    Public Const _Col_Score_FogholadeSakhtiKar As String = "Col100"
    Public Const _Col_Tadil As String = "Col126"
    Public Const _Col_FogholadeIsargari51 As String = "Col127"
    Public Const _Col_MabeoTefavoteT2BandZM87Isaragran As String = "Col128"
    Public Const _Col_Vige As String = "Col129"
    Public Const _Col_MSum As String = "Col130"
    ''' <summary>
    ''' The two identifier columns come after the other base fields in numbering. "Col131" and
    ''' "Col132" follow "Col130" for MSum, while the other identifiers use higher codes such as
    ''' "Col813", "Col833" and "Col846".
    ''' </summary>
    Public Const _Col_Id_TbHokm As String = "Col131"
    Public Const _Col_Id_TbPrs As String = "Col132"
    Public Const _Col_Sal As String = "Col133"
    Public Const _Col_Raste As String = "Col134"
    Public Const _Col_Type As String = "Col723"
    Public Const _Col_ChildNo As String = "Col877"
    Public Const _Col_TypeEstekhdam_Hokm As String = "Col801"
    Public Const _Col_TypeIsar_Hokm As String = "Col802"
    Public Const _Col_ID_TbH580 As String = "Col813"
    Public Const _Col_RotbeHerfei As String = "Col830"
    Public Const _Col_ID_TbUser As String = "Col833"
    Public Const _Col_ID_TbHokm_Transfer As String = "Col846"
    Public Const _Col_Score As String = "Col849"
    Public Const _Col_TafavotBandYe98 As String = "Col871"
    Public Const _Col_Aelemandi As String = "Col872"
    Public Const _Col_Score_Aelemandi As String = "Col385"
    Public Const _Col_Olad As String = "Col873"
    Public Const _Col_Score_Olad As String = "Col386"
    Public Const _Col_ToseaYafteh As String = "Col874"
    Public Const _Col_BadiAbohava As String = "Col875"
    Public Const _Col_GradeRotbe As String = "Col876"
    ''' <summary>
    ''' This code belongs to the field whose value is "Show", not "Show_None_Calc". The column code
    ''' is tied to the constant, not to the field string.
    ''' </summary>
    Public Const _Col_Show_None_Calc As String = "Col878"
    Public Const _Col_Course As String = "Col879"
    Public Const _Col_Score_Tadil_Hokm As String = "Col885"
    Public Const _Col_Fi_Tadil_Calc As String = "Col886"
    Public Const _Col_HadeaghlDaryafti As String = "Col893"
    Public Const _Col_FogholAdeNeshanhaiDolai As String = "Col894"
    Public Const _Col_Score_FogholAdeNeshanhaiDolai As String = "Col387"
    Public Const _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Col895"
    Public Const _Col_Score_TafavotBandYe98_Hokm As String = "Col900"
    Public Const _Col_TafavotTatbighSal90 As String = "Col972"
    Public Const _Col_TafavotTatbighKalanshahr As String = "Col973"
    Public Const _Col_FogholadeHemayatGhazai As String = "Col974"
    Public Const _Col_Score_FogholadeHemayatGhazai As String = "Col422"
    ''' <summary>
    ''' Most base _Hokm columns fall in the run "Col902" to "Col927". Their Score_ _Hokm partners
    ''' mostly use codes between "Col384" and "Col424". For example, _Col_Score_Shoghl_Hokm is
    ''' "Col388".
    ''' </summary>
    Public Const _Col_Tabaghe_Hokm As String = "Col902"
    Public Const _Col_Rotbe_Hokm As String = "Col903"
    Public Const _Col_PerfectTalent_Hokm As String = "Col2136"
    Public Const _Col_Shoghl_Hokm As String = "Col904"
    Public Const _Col_Score_Shoghl_Hokm As String = "Col388"
    Public Const _Col_FogholadeModiriat_Hokm As String = "Col905"
    Public Const _Col_Score_FogholadeModiriat_Hokm As String = "Col384"
    Public Const _Col_Shaghel_Hokm As String = "Col906"
    Public Const _Col_Score_Shaghel_Hokm As String = "Col399"
    Public Const _Col_TafavotTatbigh_Hokm As String = "Col907"
    Public Const _Col_FogholadeIsargari_Hokm As String = "Col908"
    Public Const _Col_Score_FogholadeIsargari_Hokm As String = "Col400"
    Public Const _Col_KhGang_Hokm As String = "Col909"
    ''' <summary>
    ''' This Score_ _Hokm column uses "Col2004", outside the "Col384" to "Col424" range that most of
    ''' its neighbours use. The plain _Col_Score_KhGang is "Col98".
    ''' </summary>
    Public Const _Col_Score_KhGang_Hokm As String = "Col2004"
    Public Const _Col_Barjestegi_Hokm As String = "Col910"
    Public Const _Col_FogholadeShoghl_Hokm As String = "Col911"
    Public Const _Col_Score_FogholadeShoghl_Hokm As String = "Col401"
    Public Const _Col_FogholadeSakhtiKar_Hokm As String = "Col912"
    Public Const _Col_Score_FogholadeSakhtiKar_Hokm As String = "Col415"
    Public Const _Col_FogholadeIsargari51_Hokm As String = "Col913"
    Public Const _Col_MabeoTefavoteT2BandZM87Isaragran_Hokm As String = "Col914"
    Public Const _Col_Vige_Hokm As String = "Col915"
    Public Const _Col_Score_Vige_Hokm As String = "Col416"
    Public Const _Col_RotbeHerfei_Hokm As String = "Col916"
    Public Const _Col_GradeRotbe_Hokm As String = "Col917"
    Public Const _Col_HadeaghlDaryafti_Hokm As String = "Col918"
    Public Const _Col_FogholAdeNeshanhaiDolai_Hokm As String = "Col919"
    Public Const _Col_Score_FogholAdeNeshanhaiDolai_Hokm As String = "Col417"
    Public Const _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm As String = "Col920"
    Public Const _Col_DarsadZarib As String = "Col921"
    Public Const _Col_Course_Hokm As String = "Col922"
    Public Const _Col_Raste_Hokm As String = "Col923"
    Public Const _Col_Aelemandi_Hokm As String = "Col924"
    Public Const _Col_Score_Aelemandi_Hokm As String = "Col418"
    Public Const _Col_Olad_Hokm As String = "Col925"
    Public Const _Col_Score_Olad_Hokm As String = "Col419"
    Public Const _Col_ToseaYafteh_Hokm As String = "Col926"
    Public Const _Col_BadiAbohava_Hokm As String = "Col927"
    Public Const _Col_TafavotTatbighSal90_Hokm As String = "Col975"
    Public Const _Col_TafavotTatbighKalanshahr_Hokm As String = "Col976"
    Public Const _Col_FogholadeHemayatGhazai_Hokm As String = "Col977"
    Public Const _Col_Score_FogholadeHemayatGhazai_Hokm As String = "Col420"
    Public Const _Col_Load_From_Personli As String = "Col928"
    Public Const _Col_Post_Maghamat As String = "Col929"
    Public Const _Col_TafavotTatbigh_Maghamat As String = "Col930"
    Public Const _Col_Post_Maghamat_Hokm As String = "Col931"
    Public Const _Col_TafavotTatbigh_Maghamat_Hokm As String = "Col932"
    ''' <summary>
    ''' _Col_Score_Vige is declared here, far from _Col_Vige ("Col129"). Its code, "Col933", sits
    ''' among the other high codes, not near its base field.
    ''' </summary>
    Public Const _Col_Score_Vige As String = "Col933"
    Public Const _Col_Calculated_Parameter As String = "Col938"
    Public Const _Col_Current_Parameter As String = "Col939"
    ''' <summary>
    ''' The numbered TafavotTatbigh columns come in plain and _Hokm pairs. 1402 uses "Col968" and
    ''' "Col969". 1401 down to 1399 use "Col1180" to "Col1185". The 1403 pair, declared further
    ''' down, uses "Col2152" and "Col2153".
    ''' </summary>
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "Col968"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm As String = "Col969"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "Col1180"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm As String = "Col1181"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "Col1182"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm As String = "Col1183"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "Col1184"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm As String = "Col1185"
    Public Const _Col_RotbeBandi As String = "Col970"
    Public Const _Col_Score_RotbeBandi As String = "Col1055"
    Public Const _Col_RotbeBandi_Hokm As String = "Col971"
    Public Const _Col_Score_RotbeBandi_Hokm As String = "Col421"
    Public Const _Col_Rank As String = "Col1048"
    Public Const _Col_Rank_Hokm As String = "Col1049"
    Public Const _Col_Tarmim As String = "Col1050"
    Public Const _Col_Score_Tarmim As String = "Col423"
    Public Const _Col_Tarmim_Hokm As String = "Col1051"
    Public Const _Col_Score_Tarmim_Hokm As String = "Col424"
    Public Const _Col_Tadil_Hokm As String = "Col1173"
    Public Const _Col_TafavotBandYe98_Hokm As String = "Col1174"
    Public Const _Col_Last_Tadil_Hokm As String = "Col1175"
    Public Const _Col_Last_TafavotBandYe98_Hokm As String = "Col1176"
    Public Const _Col_Max_Score_Tadil_Hokm As String = "Col1177"
    Public Const _Col_Max_Score_TafavotBandYe98_Hokm As String = "Col1178"
    ''' <summary>
    ''' The plain Max_Score pair uses the later codes "Col2140" and "Col2141", while the _Hokm pair
    ''' above uses "Col1177" and "Col1178". The Score_ columns for Tadil and TafavotBandYe98 use
    ''' "Col2002" and "Col2003".
    ''' </summary>
    Public Const _Col_Max_Score_Tadil As String = "Col2140"
    Public Const _Col_Max_Score_TafavotBandYe98 As String = "Col2141"
    Public Const _Col_Score_Tadil As String = "Col2002"
    Public Const _Col_Score_TafavotBandYe98 As String = "Col2003"
    Public Const _Col_CodePost_Calrorio As String = "Col2121"
    Public Const _Col_FogholadeTakhassosi As String = "Col2148"
    Public Const _Col_Score_FogholadeTakhassosi As String = "Col2149"
    Public Const _Col_FogholadeTakhassosi_Hokm As String = "Col2150"
    Public Const _Col_Score_FogholadeTakhassosi_Hokm As String = "Col2151"
    Public Const _Col_FogholadeKhas As String = "Col2215"
    Public Const _Col_Score_FogholadeKhas As String = "Col2216"
    Public Const _Col_FogholadeKhas_Hokm As String = "Col2217"
    Public Const _Col_Score_FogholadeKhas_Hokm As String = "Col2218"
    Public Const _Col_FogholadeMashaghelKhadamati As String = "Col2225"
    Public Const _Col_Score_FogholadeMashaghelKhadamati As String = "Col2226"
    Public Const _Col_FogholadeMashaghelKhadamati_Hokm As String = "Col2227"
    Public Const _Col_Score_FogholadeMashaghelKhadamati_Hokm As String = "Col2228"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "Col2152"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm As String = "Col2153"
    Public Const _Col_Year_Last_Fi_Tadil As String = "Col2161"
    Public Const _Col_Year_Last_Fi_TafavotBandYe98 As String = "Col2162"
    Public Const _Col_Score_FogholadeModiriat_BandZ As String = "Col2163"
    Public Const _Col_FogholadeModiriat_BandZ As String = "Col2164"
    Public Const _Col_Score_FogholadeModiriat_BandZ_Hokm As String = "Col2166"
    Public Const _Col_FogholadeModiriat_BandZ_Hokm As String = "Col2167"
    Public Const _Col_Score_FogholadeShoghl_BandZ As String = "Col2168"
    Public Const _Col_FogholadeShoghl_BandZ As String = "Col2169"
    Public Const _Col_Score_FogholadeShoghl_BandZ_Hokm As String = "Col2170"
    Public Const _Col_FogholadeShoghl_BandZ_Hokm As String = "Col2171"
    ''' <summary>
    ''' BandZ has only this plain form and no Score_ or _Hokm partner. Its code, "Col2179", is the
    ''' highest in the block just above it.
    ''' </summary>
    Public Const _Col_BandZ As String = "Col2179"

    Public Const _Col_Type_For_Form_Hokm As String = "Col2172"
    ''' <summary>
    ''' The field for MSum_Hokm is declared in the first region with the other _Hokm names. Its
    ''' column code, "Col2496", is far above the plain _Col_MSum, "Col130", and is the highest code
    ''' in this region.
    ''' </summary>
    Public Const _Col_MSum_Hokm As String = "Col2496"
#End Region
End Class
