' Sets the starting state of a ClsHokm.InfoTable object and declares the Selection enum. The
' InfoTable constructor takes no arguments, reads nothing and only assigns fields. Numeric fields
' get 0, text fields get String.Empty, _selected gets ClsGlobal._Selection._By_Prs,
' _CodePost_Calrorio gets -1, _Selection gets Nothing, and each _Update_ flag it names gets
' _Updated._No. Any real figures must therefore be written to the instance after it is built.
' Selection numbers its members from 1.
Imports System.Data
Imports System.Data.SqlClient


Partial Public Class ClsHokm

    Inherits DataTable

    Partial Public Class InfoTable
#Region "Constructor"
        ''' <summary>
        ''' Each value field, and its _Hokm-suffixed counterpart where one is listed, is cleared
        ''' here, so a fresh instance carries no figures from an earlier record. Value fields come
        ''' first and the _Update_ flags follow them. No line reads another field, so the order of
        ''' the assignments does not change the final state.
        ''' </summary>
        Public Sub New()
            ' Zero is the starting value for the numeric amounts, scores and Id fields in this
            ' block and those after it.
            _Aelemandi = 0
            _Olad = 0
            _ToseaYafteh = 0
            _BadiAbohava = 0
            _GradeRotbe = 0
            _Show_None_Calc = 0
            _Course = 0
            _Score_Tadil_Hokm = 0
            _Fi_Tadil_Calc = 0
            _HadeaghlDaryafti = 0
            _FogholAdeNeshanhaiDolai = 0
            _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0
            _Score_TafavotBandYe98_Hokm = 0
            _TafavotTatbighSal90 = 0
            _TafavotTatbighKalanshahr = 0
            _FogholadeHemayatGhazai = 0
            _TafavotTatbighSal90_Hokm = 0
            _TafavotTatbighKalanshahr_Hokm = 0
            _FogholadeHemayatGhazai_Hokm = 0
            ' Score_ fields are separate from the amounts of the same name, for example
            ' _Score_Olad as well as _Olad. Each must be cleared on its own, because resetting one
            ' leaves the other untouched.
            _Score_Aelemandi = 0
            _Score_Olad = 0
            _Score_FogholAdeNeshanhaiDolai = 0
            _Score_FogholadeHemayatGhazai = 0
            _Score_Aelemandi_Hokm = 0
            _Score_Olad_Hokm = 0
            _Score_FogholAdeNeshanhaiDolai_Hokm = 0
            _Score_FogholadeHemayatGhazai_Hokm = 0
            ' The date and post text fields start as String.Empty rather than Nothing, so string
            ' methods and comparisons called on them see an empty string instead of a null
            ' reference.
            _DtStart = String.Empty
            _DtEnd = String.Empty
            _Per = 0
            _Tabaghe = 0
            _Rotbe = 0
            _PerfectTalent = 0
            _Post = String.Empty
            _ID_TbPost = 0
            _Shoghl = 0
            _FogholadeModiriat = 0
            _Shaghel = 0
            _TafavotTatbigh = 0
            _FogholadeIsargari = 0
            _KhGang = 0
            _Barjestegi = 0
            _FogholadeShoghl = 0
            _FogholadeSakhtiKar = 0
            _Tadil = 0
            _FogholadeIsargari51 = 0
            _MabeoTefavoteT2BandZM87Isaragran = 0
            _Vige = 0
            _MSum = 0
            _MSum_Hokm = 0
            _Id_TbHokm = 0
            _Id_TbPrs = 0
            _Sal = 0
            _Raste = 0
            ' Nothing assigns the default of the field's declared type: zero for a numeric or enum
            ' type, or a null reference for a class type.
            _Selection = Nothing
            _Raste_Hokm = 0
            _TypeEstekhdam_Hokm = 0
            _TypeIsar_Hokm = 0
            _ID_TbH580 = 0
            _RotbeHerfei = 0
            _ID_TbUser = 0
            _ID_TbRegion = 0
            ' _selected starts at the named member ClsGlobal._Selection._By_Prs instead of a zero
            ' default. VB name lookup ignores case, so this field must stay spelt differently from
            ' _Selection above, not merely differ in letter case.
            _selected = ClsGlobal._Selection._By_Prs
            _ID_TbHokm_Transfer = 0
            _Score = 0
            _TafavotBandYe98 = 0
            _Aelemandi = 0
            _Olad = 0
            _ToseaYafteh = 0
            _BadiAbohava = 0
            _GradeRotbe = 0
            _ChildNo = 0
            _Show_None_Calc = 0
            _Course = 0
            _Fi_Tadil_Calc = 0
            _Score_Tadil_Hokm = 0
            _HadeaghlDaryafti = 0
            _FogholAdeNeshanhaiDolai = 0
            _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0
            _Score_TafavotBandYe98_Hokm = 0
            _TafavotTatbighSal90 = 0
            _TafavotTatbighKalanshahr = 0
            _FogholadeHemayatGhazai = 0
            ' From here the _Hokm-suffixed fields are cleared, largely in the same order as their
            ' unsuffixed counterparts earlier in the list.
            _Tabaghe_Hokm = 0
            _Rotbe_Hokm = 0
            _PerfectTalent_Hokm = 0
            _Shoghl_Hokm = 0
            _FogholadeModiriat_Hokm = 0
            _Shaghel_Hokm = 0
            _TafavotTatbigh_Hokm = 0
            _FogholadeIsargari_Hokm = 0
            _KhGang_Hokm = 0
            _Barjestegi_Hokm = 0
            _FogholadeShoghl_Hokm = 0
            _FogholadeSakhtiKar_Hokm = 0
            _FogholadeIsargari51_Hokm = 0
            _MabeoTefavoteT2BandZM87Isaragran_Hokm = 0
            _Vige_Hokm = 0
            _RotbeHerfei_Hokm = 0
            _GradeRotbe_Hokm = 0
            _HadeaghlDaryafti_Hokm = 0
            _FogholAdeNeshanhaiDolai_Hokm = 0
            _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = 0
            ' _DarsadZarib has no unsuffixed counterpart in this constructor and starts at 0 like
            ' the fields around it.
            _DarsadZarib = 0
            _Course_Hokm = 0
            _Raste_Hokm = 0
            _Aelemandi_Hokm = 0
            _Olad_Hokm = 0
            _ToseaYafteh_Hokm = 0
            _BadiAbohava_Hokm = 0
            ' The five year-suffixed TafavotTatbigh fields, 1403 down to 1399, are cleared as one
            ' set here in _Hokm form and again further down without the suffix.
            _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = 0
            _TafavotTatbighSal90_Hokm = 0
            _TafavotTatbighKalanshahr_Hokm = 0
            _FogholadeHemayatGhazai_Hokm = 0
            _Load_From_Personli = 0
            _Post_Maghamat = 0
            _TafavotTatbigh_Maghamat = 0
            _Post_Maghamat_Hokm = 0
            _TafavotTatbigh_Maghamat_Hokm = 0
            _Score_Vige = 0
            _Score_RotbeBandi = 0
            ' _Calculated_Parameter and _Current_Parameter are the only text fields in this part
            ' of the list, and they start as String.Empty rather than Nothing.
            _Calculated_Parameter = String.Empty
            _Current_Parameter = String.Empty
            _TafavotTatbigh_J_1_B_Alef_T_12_1403 = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1402 = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1401 = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1400 = 0
            _TafavotTatbigh_J_1_B_Alef_T_12_1399 = 0
            _RotbeBandi = 0
            _RotbeBandi_Hokm = 0
            _Rank = 0
            _Rank_Hokm = 0
            _Tarmim = 0
            _Tarmim_Hokm = 0
            _Tadil_Hokm = 0
            _TafavotBandYe98_Hokm = 0
            ' Two Last_ fields exist only in _Hokm form. They are followed by four Max_Score_
            ' fields covering Tadil and TafavotBandYe98 in both plain and _Hokm form, and all six
            ' start at 0.
            _Last_Tadil_Hokm = 0
            _Last_TafavotBandYe98_Hokm = 0
            _Max_Score_Tadil_Hokm = 0
            _Max_Score_TafavotBandYe98_Hokm = 0
            _Max_Score_Tadil = 0
            _Max_Score_TafavotBandYe98 = 0
            ' _CodePost_Calrorio is the only numeric field set below zero. Starting at -1 rather
            ' than 0 means a fresh instance never compares equal to a stored code of 0.
            _CodePost_Calrorio = -1
            ' The Takhassosi, Khas and MashaghelKhadamati groups each clear four fields: the
            ' amount, its Score_ field, and the _Hokm form of both.
            _FogholadeTakhassosi = 0
            _Score_FogholadeTakhassosi = 0
            _FogholadeTakhassosi_Hokm = 0
            _Score_FogholadeTakhassosi_Hokm = 0
            _FogholadeKhas = 0
            _Score_FogholadeKhas = 0
            _FogholadeKhas_Hokm = 0
            _Score_FogholadeKhas_Hokm = 0
            _FogholadeMashaghelKhadamati = 0
            _Score_FogholadeMashaghelKhadamati = 0
            _FogholadeMashaghelKhadamati_Hokm = 0
            _Score_FogholadeMashaghelKhadamati_Hokm = 0
            _Year_Last_Fi_Tadil = 0
            _Year_Last_Fi_TafavotBandYe98 = 0
            ' The BandZ group clears the Modiriat and Shoghl amounts with their Score_ and _Hokm
            ' forms, four fields each, and then the plain _BandZ field.
            _Score_FogholadeModiriat_BandZ = 0
            _FogholadeModiriat_BandZ = 0
            _Score_FogholadeModiriat_BandZ_Hokm = 0
            _FogholadeModiriat_BandZ_Hokm = 0
            _Score_FogholadeShoghl_BandZ = 0
            _FogholadeShoghl_BandZ = 0
            _Score_FogholadeShoghl_BandZ_Hokm = 0
            _FogholadeShoghl_BandZ_Hokm = 0
            _BandZ = 0
            ' _Type_For_Form_Hokm is the last value field reset; every line after it only sets an
            ' _Update_ flag.
            _Type_For_Form_Hokm = 0
            ' Every _Update_ flag starts as _Updated._No, so a new instance reports no field as
            ' changed until a flag is set to another _Updated member.
            _Update_DtStart = _Updated._No
            _Update_DtEnd = _Updated._No
            _Update_Per = _Updated._No
            _Update_Tabaghe = _Updated._No
            _Update_Rotbe = _Updated._No
            _Update_PerfectTalent = _Updated._No
            _Update_Post = _Updated._No
            _Update_Shoghl = _Updated._No
            _Update_FogholadeModiriat = _Updated._No
            _Update_Shaghel = _Updated._No
            _Update_TafavotTatbigh = _Updated._No
            _Update_FogholadeIsargari = _Updated._No
            _Update_KhGang = _Updated._No
            _Update_Barjestegi = _Updated._No
            _Update_FogholadeShoghl = _Updated._No
            _Update_FogholadeSakhtiKar = _Updated._No
            _Update_Tadil = _Updated._No
            _Update_FogholadeIsargari51 = _Updated._No
            _Update_MabeoTefavoteT2BandZM87Isaragran = _Updated._No
            _Update_Vige = _Updated._No
            _Update_MSum = _Updated._No
            _Update_MSum_Hokm = _Updated._No
            _Update_Sal = _Updated._No
            _Update_Raste = _Updated._No
            _Update_Type = _Updated._No
            _Update_RotbeHerfei = _Updated._No
            _Update_Raste_Hokm = _Updated._No
            _Update_TypeEstekhdam_Hokm = _Updated._No
            _Update_TypeIsar_Hokm = _Updated._No
            _Update_Score = _Updated._No
            _Update_TafavotBandYe98 = _Updated._No
            _Update_Aelemandi = _Updated._No
            _Update_Olad = _Updated._No
            _Update_ToseaYafteh = _Updated._No
            _Update_BadiAbohava = _Updated._No
            _Update_GradeRotbe = _Updated._No
            _Update_ChildNo = _Updated._No
            _Update_Show_None_Calc = _Updated._No
            _Update_Fi_Tadil_Calc = _Updated._No
            _Update_Score_Tadil_Hokm = _Updated._No
            _Update_HadeaghlDaryafti = _Updated._No
            _Update_FogholAdeNeshanhaiDolai = _Updated._No
            _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = _Updated._No
            _Update_Score_TafavotBandYe98_Hokm = _Updated._No
            _Update_TafavotTatbighSal90 = _Updated._No
            _Update_TafavotTatbighKalanshahr = _Updated._No
            _Update_FogholadeHemayatGhazai = _Updated._No
            _Update_Course = _Updated._No
            _Update_Tabaghe_Hokm = _Updated._No
            _Update_Rotbe_Hokm = _Updated._No
            _Update_PerfectTalent_Hokm = _Updated._No
            _Update_Shoghl_Hokm = _Updated._No
            _Update_FogholadeModiriat_Hokm = _Updated._No
            _Update_Shaghel_Hokm = _Updated._No
            _Update_TafavotTatbigh_Hokm = _Updated._No
            _Update_FogholadeIsargari_Hokm = _Updated._No
            _Update_KhGang_Hokm = _Updated._No
            _Update_Barjestegi_Hokm = _Updated._No
            _Update_FogholadeShoghl_Hokm = _Updated._No
            _Update_FogholadeSakhtiKar_Hokm = _Updated._No
            _Update_FogholadeIsargari51_Hokm = _Updated._No
            _Update_MabeoTefavoteT2BandZM87Isaragran_Hokm = _Updated._No
            _Update_Vige_Hokm = _Updated._No
            _Update_RotbeHerfei_Hokm = _Updated._No
            _Update_GradeRotbe_Hokm = _Updated._No
            _Update_HadeaghlDaryafti_Hokm = _Updated._No
            _Update_FogholAdeNeshanhaiDolai_Hokm = _Updated._No
            _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = _Updated._No
            _Update_DarsadZarib = _Updated._No
            _Update_Course_Hokm = _Updated._No
            _Update_Raste_Hokm = _Updated._No
            _Update_Aelemandi_Hokm = _Updated._No
            _Update_Olad_Hokm = _Updated._No
            _Update_ToseaYafteh_Hokm = _Updated._No
            _Update_BadiAbohava_Hokm = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = _Updated._No
            _Update_TafavotTatbighSal90_Hokm = _Updated._No
            _Update_TafavotTatbighKalanshahr_Hokm = _Updated._No
            _Update_FogholadeHemayatGhazai_Hokm = _Updated._No
            _Update_Load_From_Personli = _Updated._No
            _Update_Post_Maghamat = _Updated._No
            _Update_TafavotTatbigh_Maghamat = _Updated._No
            _Update_Post_Maghamat_Hokm = _Updated._No
            _Update_TafavotTatbigh_Maghamat_Hokm = _Updated._No
            _Update_Score_Vige = _Updated._No
            _Update_Score_RotbeBandi = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = _Updated._No
            _Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = _Updated._No
            _Update_RotbeBandi = _Updated._No
            _Update_RotbeBandi_Hokm = _Updated._No
            _Update_Rank = _Updated._No
            _Update_Rank_Hokm = _Updated._No
            _Update_Tarmim = _Updated._No
            _Update_Tarmim_Hokm = _Updated._No
            _Update_Tadil_Hokm = _Updated._No
            _Update_TafavotBandYe98_Hokm = _Updated._No
            _Update_Last_Tadil_Hokm = _Updated._No
            _Update_Last_TafavotBandYe98_Hokm = _Updated._No
            _Update_Max_Score_Tadil_Hokm = _Updated._No
            _Update_Max_Score_TafavotBandYe98_Hokm = _Updated._No
            _Update_Max_Score_Tadil = _Updated._No
            _Update_Max_Score_TafavotBandYe98 = _Updated._No
            ' Score_ flags come in plain and _Hokm pairs, for example _Update_Score_Olad and then
            ' _Update_Score_Olad_Hokm, each starting at _No.
            _Update_Score_Tarmim = _Updated._No
            _Update_Score_Tarmim_Hokm = _Updated._No
            _Update_Score_Aelemandi = _Updated._No
            _Update_Score_Aelemandi_Hokm = _Updated._No
            _Update_Score_Olad = _Updated._No
            _Update_Score_Olad_Hokm = _Updated._No
            _Update_Score_Shoghl = _Updated._No
            _Update_Score_Shoghl_Hokm = _Updated._No
            _Update_Score_FogholadeModiriat = _Updated._No
            _Update_Score_FogholadeModiriat_Hokm = _Updated._No
            _Update_Score_Shaghel = _Updated._No
            _Update_Score_Shaghel_Hokm = _Updated._No
            _Update_Score_FogholadeIsargari = _Updated._No
            _Update_Score_FogholadeIsargari_Hokm = _Updated._No
            _Update_Score_KhGang = _Updated._No
            _Update_Score_KhGang_Hokm = _Updated._No
            _Update_Score_FogholadeShoghl = _Updated._No
            _Update_Score_FogholadeShoghl_Hokm = _Updated._No
            _Update_Score_FogholadeSakhtiKar = _Updated._No
            _Update_Score_FogholadeSakhtiKar_Hokm = _Updated._No
            _Update_Score_FogholAdeNeshanhaiDolai = _Updated._No
            _Update_Score_FogholAdeNeshanhaiDolai_Hokm = _Updated._No
            _Update_Score_Vige_Hokm = _Updated._No
            _Update_Score_RotbeBandi_Hokm = _Updated._No
            _Update_Score_FogholadeHemayatGhazai = _Updated._No
            _Update_Score_FogholadeHemayatGhazai_Hokm = _Updated._No
            _Update_Score_Tadil = _Updated._No
            _Update_Score_TafavotBandYe98 = _Updated._No
            ' This flag starts at _No like all the others, even though its value field starts at
            ' -1 rather than 0.
            _Update_CodePost_Calrorio = _Updated._No
            _Update_FogholadeTakhassosi = _Updated._No
            _Update_Score_FogholadeTakhassosi = _Updated._No
            _Update_FogholadeTakhassosi_Hokm = _Updated._No
            _Update_Score_FogholadeTakhassosi_Hokm = _Updated._No
            _Update_FogholadeKhas = _Updated._No
            _Update_Score_FogholadeKhas = _Updated._No
            _Update_FogholadeKhas_Hokm = _Updated._No
            _Update_Score_FogholadeKhas_Hokm = _Updated._No
            _Update_FogholadeMashaghelKhadamati = _Updated._No
            _Update_Score_FogholadeMashaghelKhadamati = _Updated._No
            _Update_FogholadeMashaghelKhadamati_Hokm = _Updated._No
            _Update_Score_FogholadeMashaghelKhadamati_Hokm = _Updated._No
            _Update_Year_Last_Fi_Tadil = _Updated._No
            _Update_Year_Last_Fi_TafavotBandYe98 = _Updated._No
            _Update_Score_FogholadeModiriat_BandZ = _Updated._No
            _Update_FogholadeModiriat_BandZ = _Updated._No
            _Update_Score_FogholadeModiriat_BandZ_Hokm = _Updated._No
            _Update_FogholadeModiriat_BandZ_Hokm = _Updated._No
            _Update_Score_FogholadeShoghl_BandZ = _Updated._No
            _Update_FogholadeShoghl_BandZ = _Updated._No
            _Update_Score_FogholadeShoghl_BandZ_Hokm = _Updated._No
            _Update_FogholadeShoghl_BandZ_Hokm = _Updated._No
            _Update_BandZ = _Updated._No
            _Update_Type_For_Form_Hokm = _Updated._No
        End Sub
#End Region

    End Class
#Region "Selection"
    ''' <summary>
    ''' LastHokm is 1 and the rest follow as 2 to 5, e.g. _For_Calrorio is 4. The value 0 matches no
    ''' member, and that is what an enum field left at Nothing holds.
    ''' </summary>
    Public Enum Selection
        LastHokm = 1
        LastHokm_Nserial
        LastHokm_Find_By_Exist_Fi
        _For_Calrorio
        _tempHokm_Not_ID_TbH580
        ''' <summary>
        ''' NotHokm is last in the list and takes 6: LastHokm is 1 and each later member adds one,
        ''' so a stored value meaning NotHokm must be 6.
        ''' </summary>
        NotHokm
    End Enum
#End Region

End Class
