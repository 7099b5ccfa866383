' Holds one record of values as plain public fields of a class nested inside ClsHokm, which itself
' derives from DataTable. No methods are declared, so nothing is computed or checked here: each
' field keeps only what a caller last wrote to it. Many amounts appear twice, once plain and once
' with a _Hokm suffix, and many also have a Double _Score_ partner. A long block of
' ClsGlobal._Updated fields named with an _Update_ prefix runs alongside them, and writing a value
' never changes its _Update_ partner. InfoTable is a reference type, so every holder of the same
' instance sees every change made through any of them.
Option Compare Binary
Option Explicit On
Option Strict Off
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports System.Math
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class ClsHokm
	Inherits DataTable

	Partial Public Class InfoTable


        ''' <summary>
        ''' Held as String rather than Date, so assigning it does no parsing or validation, and
        ''' until a caller assigns it the field is Nothing rather than any date.
        ''' </summary>
        Public _DtStart As String

        ''' <summary>
        ''' Stored as text like _DtStart, so comparing the two gives date order only when both use
        ''' one fixed-width, zero-padded year-first layout, because string comparison runs character
        ''' by character.
        ''' </summary>
        Public _DtEnd As String

        ''' <summary>
        ''' A 32-bit Integer with a maximum of 2,147,483,647. Option Strict Off lets a Double be
        ''' assigned here without a cast, and it is rounded to the nearest whole number with halves
        ''' going to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Public _Per As Integer

        ''' <summary>
        ''' Integer here but Long in _Tabaghe_Hokm. Copying the _Hokm value into this field compiles
        ''' without a cast, but with default overflow checking it throws OverflowException once the
        ''' value passes 2,147,483,647.
        ''' </summary>
        Public _Tabaghe As Integer

        Public _Rotbe As Integer

        Public _PerfectTalent As Integer

        Public _Post As String

        ''' <summary>
        ''' Like the other Long key fields below, this starts at 0 and stays 0 until assigned, so
        ''' code reading it cannot tell an unset key from a stored 0.
        ''' </summary>
        Public _ID_TbPost As Long

        Public _Shoghl As Double

        Public _FogholadeModiriat As Double

        Public _Shaghel As Double

        ''' <summary>
        ''' Long, unlike the Double amounts around it. A Double assigned here is rounded, not
        ''' truncated, so 1234.6 becomes 1235 and 1234.5 becomes 1234.
        ''' </summary>
        Public _TafavotTatbigh As Long

        Public _FogholadeIsargari As Double

        Public _KhGang As Double

        Public _Barjestegi As Double

        Public _FogholadeShoghl As Double

        Public _FogholadeSakhtiKar As Double

        ''' <summary>
        ''' Double here while _Tadil_Hokm is Long, so moving a value from this field into that one
        ''' loses its fraction by rounding: 10.5 becomes 10 and 11.5 becomes 12.
        ''' </summary>
        Public _Tadil As Double

        Public _FogholadeIsargari51 As Double

        Public _MabeoTefavoteT2BandZM87Isaragran As Double

        Public _Vige As Double

        ''' <summary>
        ''' Holds a total only as assigned. Nothing in this class recomputes it when the amounts
        ''' above change, so it no longer matches them if a caller edits them without also writing
        ''' this field.
        ''' </summary>
        Public _MSum As Long

        Public _MSum_Hokm As Long

        Public _Id_TbHokm As Long

        Public _Id_TbPrs As Long

        Public _ID_TbHokm_Transfer As Long

        Public _Sal As Long

        Public _Raste As Long

        ''' <summary>
        ''' Typed with a type nested in ClsHokm. It is unrelated to _selected near the end, which
        ''' uses ClsGlobal._Selection, and setting one leaves the other unchanged.
        ''' </summary>
        Public _Selection As ClsHokm.Selection

        Public _Type As Integer

        Public _TypeEstekhdam_Hokm As Integer

        Public _TypeIsar_Hokm As Integer

        Public _ID_TbH580 As Long

        Public _RotbeHerfei As Integer

        Public _ChildNo As Integer

        Public _ID_TbUser As Long

        Public _ID_TbRegion As Long

        Public _Score As Double

        ''' <summary>
        ''' The related score, maximum-score, _Hokm, _Last_ and year fields for this item are
        ''' separate members with no link between them, so whoever assigns one must keep the others
        ''' consistent.
        ''' </summary>
        Public _TafavotBandYe98 As Long

        Public _Aelemandi As Long

        ''' <summary>
        ''' Long here but Double in _Olad_Hokm, so a fractional _Olad_Hokm copied back into this
        ''' field is rounded to a whole number.
        ''' </summary>
        Public _Olad As Long

        Public _ToseaYafteh As Long

        Public _BadiAbohava As Long

        ''' <summary>
        ''' Long here but Integer in _GradeRotbe_Hokm, so copying in that direction can overflow for
        ''' values above 2,147,483,647.
        ''' </summary>
        Public _GradeRotbe As Long
        Public _Show_None_Calc As Long

        Public _Course As Integer

        Public _Score_Tadil_Hokm As Double

        Public _Fi_Tadil_Calc As Long

        ''' <summary>
        ''' Long here but Double in _HadeaghlDaryafti_Hokm, so a round trip through this field drops
        ''' any fraction the _Hokm value had.
        ''' </summary>
        Public _HadeaghlDaryafti As Long

        Public _FogholAdeNeshanhaiDolai As Long

        Public _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Long

        Public _Score_TafavotBandYe98_Hokm As Double

        Public _TafavotTatbighSal90 As Long

        Public _TafavotTatbighKalanshahr As Long
        Public _FogholadeHemayatGhazai As Long

        ''' <summary>
        ''' From here through _FogholadeHemayatGhazai_Hokm comes the _Hokm set of the fields above,
        ''' in a similar order. Several of these use a different numeric type from their plain
        ''' counterparts, as noted at those counterparts.
        ''' </summary>
        Public _Tabaghe_Hokm As Long

        Public _Rotbe_Hokm As Long

        Public _PerfectTalent_Hokm As Long

        Public _Shoghl_Hokm As Double

        Public _FogholadeModiriat_Hokm As Double

        Public _Shaghel_Hokm As Double

        Public _TafavotTatbigh_Hokm As Long

        Public _FogholadeIsargari_Hokm As Double

        Public _KhGang_Hokm As Double

        Public _Barjestegi_Hokm As Double

        Public _FogholadeShoghl_Hokm As Double

        Public _FogholadeSakhtiKar_Hokm As Double

        Public _FogholadeIsargari51_Hokm As Double

        Public _MabeoTefavoteT2BandZM87Isaragran_Hokm As Double

        Public _Vige_Hokm As Double

        Public _RotbeHerfei_Hokm As Integer

        Public _GradeRotbe_Hokm As Integer

        Public _HadeaghlDaryafti_Hokm As Double

        Public _FogholAdeNeshanhaiDolai_Hokm As Double

        Public _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm As Double

        ''' <summary>
        ''' Has no plain or _Hokm twin; only _Update_DarsadZarib accompanies it.
        ''' </summary>
        Public _DarsadZarib As Double

        Public _Course_Hokm As Integer

        Public _Raste_Hokm As Integer

        Public _Aelemandi_Hokm As Long

        Public _Olad_Hokm As Double

        Public _ToseaYafteh_Hokm As Double

        Public _BadiAbohava_Hokm As Double

        ''' <summary>
        ''' The five yearly _Hokm fields from here down are Double, while their plain counterparts
        ''' further down are Long, so copying a _Hokm value into its plain field rounds it.
        ''' </summary>
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm As Double

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm As Double

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm As Double

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm As Double

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm As Double

        Public _TafavotTatbighSal90_Hokm As Long

        Public _TafavotTatbighKalanshahr_Hokm As Long

        Public _FogholadeHemayatGhazai_Hokm As Long

        ''' <summary>
        ''' Integer, and like every numeric field here it reads 0 until assigned.
        ''' </summary>
        Public _Load_From_Personli As Integer

        Public _Post_Maghamat As Integer

        Public _TafavotTatbigh_Maghamat As Long

        Public _Post_Maghamat_Hokm As Integer

        Public _TafavotTatbigh_Maghamat_Hokm As Long

        Public _Score_Vige As Double

        Public _Score_RotbeBandi As Double

        ''' <summary>
        ''' Both strings start as Nothing, so calling an instance method such as Trim on an unset
        ''' one throws NullReferenceException.
        ''' </summary>
        Public _Calculated_Parameter As String

        Public _Current_Parameter As String

        ''' <summary>
        ''' Long, unlike the Double _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm, so a value such as
        ''' 7.5 copied from there arrives here as 8.
        ''' </summary>
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1403 As Long

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1402 As Long

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1401 As Long

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1400 As Long

        Public _TafavotTatbigh_J_1_B_Alef_T_12_1399 As Long

        ''' <summary>
        ''' Long, while _Score_RotbeBandi beside it is Double.
        ''' </summary>
        Public _RotbeBandi As Long

        Public _RotbeBandi_Hokm As Long

        Public _Tarmim As Long

        Public _Tarmim_Hokm As Long

        Public _Rank As Long

        Public _Rank_Hokm As Long

        Public _Tadil_Hokm As Long

        Public _TafavotBandYe98_Hokm As Long

        ''' <summary>
        ''' Long, while the _Max_Score_ fields that follow are Double, so the last value and the
        ''' maximum score cannot be stored in one another's fields without rounding.
        ''' </summary>
        Public _Last_Tadil_Hokm As Long

        Public _Last_TafavotBandYe98_Hokm As Long

        Public _Max_Score_Tadil_Hokm As Double

        Public _Max_Score_TafavotBandYe98_Hokm As Double

        Public _Max_Score_Tadil As Double

        Public _Max_Score_TafavotBandYe98 As Double

        ''' <summary>
        ''' From here to _Score_FogholadeHemayatGhazai_Hokm every _Score_ field is Double, even
        ''' where its amount is Long, so scores can carry fractions that their amounts cannot.
        ''' </summary>
        Public _Score_Shoghl As Double

        Public _Score_FogholadeModiriat As Double

        Public _Score_Shaghel As Double

        Public _Score_FogholadeIsargari As Double

        Public _Score_KhGang As Double

        Public _Score_FogholadeShoghl As Double

        Public _Score_FogholadeSakhtiKar As Double

        Public _Score_Tadil As Double

        Public _Score_Tarmim As Double

        Public _Score_TafavotBandYe98 As Double

        Public _Score_Aelemandi As Double

        Public _Score_Olad As Double

        Public _Score_FogholAdeNeshanhaiDolai As Double

        Public _Score_FogholadeHemayatGhazai As Double

        Public _Score_Shoghl_Hokm As Double

        Public _Score_FogholadeModiriat_Hokm As Double

        Public _Score_Shaghel_Hokm As Double

        Public _Score_FogholadeIsargari_Hokm As Double

        Public _Score_KhGang_Hokm As Double

        Public _Score_FogholadeShoghl_Hokm As Double

        Public _Score_FogholadeSakhtiKar_Hokm As Double

        Public _Score_Vige_Hokm As Double

        Public _Score_Tarmim_Hokm As Double

        Public _Score_RotbeBandi_Hokm As Double

        Public _Score_Aelemandi_Hokm As Double

        Public _Score_Olad_Hokm As Double

        Public _Score_FogholAdeNeshanhaiDolai_Hokm As Double

        Public _Score_FogholadeHemayatGhazai_Hokm As Double

        Public _CodePost_Calrorio As Long

        ''' <summary>
        ''' FogholadeTakhassosi, FogholadeKhas and FogholadeMashaghelKhadamati each come as four
        ''' fields in the same order: a Long amount, a Double score, a Long _Hokm amount and a
        ''' Double _Hokm score.
        ''' </summary>
        Public _FogholadeTakhassosi As Long

        Public _Score_FogholadeTakhassosi As Double

        Public _FogholadeTakhassosi_Hokm As Long

        Public _Score_FogholadeTakhassosi_Hokm As Double

        Public _FogholadeKhas As Long

        Public _Score_FogholadeKhas As Double

        Public _FogholadeKhas_Hokm As Long

        Public _Score_FogholadeKhas_Hokm As Double

        Public _FogholadeMashaghelKhadamati As Long

        Public _Score_FogholadeMashaghelKhadamati As Double

        Public _FogholadeMashaghelKhadamati_Hokm As Long

        Public _Score_FogholadeMashaghelKhadamati_Hokm As Double

        ''' <summary>
        ''' The two year fields are Long and are separate from the items they sit beside, so
        ''' updating an item leaves its year unchanged.
        ''' </summary>
        Public _Year_Last_Fi_Tadil As Long

        Public _Year_Last_Fi_TafavotBandYe98 As Long

        ''' <summary>
        ''' The two BandZ groups list the Double score before the Long amount, the reverse of the
        ''' groups just above, though each still pairs a Long amount with a Double score.
        ''' </summary>
        Public _Score_FogholadeModiriat_BandZ As Double

        Public _FogholadeModiriat_BandZ As Long

        Public _Score_FogholadeModiriat_BandZ_Hokm As Double

        Public _FogholadeModiriat_BandZ_Hokm As Long

        Public _Score_FogholadeShoghl_BandZ As Double

        Public _FogholadeShoghl_BandZ As Long

        Public _Score_FogholadeShoghl_BandZ_Hokm As Double

        Public _FogholadeShoghl_BandZ_Hokm As Long

        ''' <summary>
        ''' Long and standalone; it is not tied to the BandZ-suffixed groups above.
        ''' </summary>
        Public _BandZ As Long

        Public _Type_For_Form_Hokm As Integer

        ''' <summary>
        ''' Uses ClsGlobal._Selection, not the ClsHokm.Selection type of _Selection, so values of
        ''' the two cannot be assigned to each other without conversion.
        ''' </summary>
        Public _selected As ClsGlobal._Selection

        ''' <summary>
        ''' From here to the end every field is ClsGlobal._Updated. Most share a name with a value
        ''' field above after the _Update_ prefix, and because all members here are fields, a caller
        ''' that relies on one of these must write it as well as the value.
        ''' </summary>
        Public _Update_DtStart As ClsGlobal._Updated

        Public _Update_DtEnd As ClsGlobal._Updated

        Public _Update_Per As ClsGlobal._Updated

        Public _Update_Tabaghe As ClsGlobal._Updated

        Public _Update_Rotbe As ClsGlobal._Updated

        Public _Update_PerfectTalent As ClsGlobal._Updated

        Public _Update_Post As ClsGlobal._Updated

        Public _Update_Shoghl As ClsGlobal._Updated

        Public _Update_FogholadeModiriat As ClsGlobal._Updated

        Public _Update_Shaghel As ClsGlobal._Updated

        Public _Update_TafavotTatbigh As ClsGlobal._Updated

        Public _Update_FogholadeIsargari As ClsGlobal._Updated

        Public _Update_KhGang As ClsGlobal._Updated

        Public _Update_Barjestegi As ClsGlobal._Updated

        Public _Update_FogholadeShoghl As ClsGlobal._Updated

        Public _Update_FogholadeSakhtiKar As ClsGlobal._Updated

        Public _Update_Tadil As ClsGlobal._Updated

        Public _Update_FogholadeIsargari51 As ClsGlobal._Updated

        Public _Update_MabeoTefavoteT2BandZM87Isaragran As ClsGlobal._Updated

        Public _Update_Vige As ClsGlobal._Updated

        ''' <summary>
        ''' Separate markers exist for _MSum and _MSum_Hokm, so changing one total leaves the
        ''' other's marker unchanged.
        ''' </summary>
        Public _Update_MSum As ClsGlobal._Updated

        Public _Update_MSum_Hokm As ClsGlobal._Updated

        Public _Update_Sal As ClsGlobal._Updated

        Public _Update_Raste As ClsGlobal._Updated

        Public _Update_Type As ClsGlobal._Updated

        Public _Update_ChildNo As ClsGlobal._Updated

        Public _Update_Status_Hokm As ClsGlobal._Updated

        Public _Update_TypeEstekhdam_Hokm As ClsGlobal._Updated

        Public _Update_TypeIsar_Hokm As ClsGlobal._Updated

        Public _Update_RotbeHerfei As ClsGlobal._Updated

        Public _Update_Score As ClsGlobal._Updated

        Public _Update_TafavotBandYe98 As ClsGlobal._Updated

        Public _Update_Aelemandi As ClsGlobal._Updated

        Public _Update_Olad As ClsGlobal._Updated

        Public _Update_ToseaYafteh As ClsGlobal._Updated

        Public _Update_BadiAbohava As ClsGlobal._Updated

        Public _Update_GradeRotbe As ClsGlobal._Updated

        Public _Update_Show_None_Calc As ClsGlobal._Updated

        Public _Update_Score_Tadil_Hokm As ClsGlobal._Updated

        Public _Update_Fi_Tadil_Calc As ClsGlobal._Updated

        Public _Update_HadeaghlDaryafti As ClsGlobal._Updated

        Public _Update_FogholAdeNeshanhaiDolai As ClsGlobal._Updated

        Public _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As ClsGlobal._Updated

        Public _Update_Score_TafavotBandYe98_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbighSal90 As ClsGlobal._Updated

        Public _Update_TafavotTatbighKalanshahr As ClsGlobal._Updated

        Public _Update_FogholadeHemayatGhazai As ClsGlobal._Updated

        Public _Update_Course As ClsGlobal._Updated

        ''' <summary>
        ''' The _Update_ markers for the _Hokm fields start here, in the same order as the value
        ''' fields from _Tabaghe_Hokm to _FogholadeHemayatGhazai_Hokm, which makes a missing entry
        ''' easy to spot by lining the two blocks up.
        ''' </summary>
        Public _Update_Tabaghe_Hokm As ClsGlobal._Updated

        Public _Update_Rotbe_Hokm As ClsGlobal._Updated

        Public _Update_PerfectTalent_Hokm As ClsGlobal._Updated

        Public _Update_Shoghl_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeModiriat_Hokm As ClsGlobal._Updated

        Public _Update_Shaghel_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeIsargari_Hokm As ClsGlobal._Updated

        Public _Update_KhGang_Hokm As ClsGlobal._Updated

        Public _Update_Barjestegi_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeShoghl_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeSakhtiKar_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeIsargari51_Hokm As ClsGlobal._Updated

        Public _Update_MabeoTefavoteT2BandZM87Isaragran_Hokm As ClsGlobal._Updated

        Public _Update_Vige_Hokm As ClsGlobal._Updated

        Public _Update_RotbeHerfei_Hokm As ClsGlobal._Updated

        Public _Update_GradeRotbe_Hokm As ClsGlobal._Updated

        Public _Update_HadeaghlDaryafti_Hokm As ClsGlobal._Updated

        Public _Update_FogholAdeNeshanhaiDolai_Hokm As ClsGlobal._Updated

        Public _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm As ClsGlobal._Updated

        ''' <summary>
        ''' Pairs with _DarsadZarib, which has no plain or _Hokm twin, so this marker has no twin
        ''' either.
        ''' </summary>
        Public _Update_DarsadZarib As ClsGlobal._Updated

        Public _Update_Course_Hokm As ClsGlobal._Updated

        Public _Update_Raste_Hokm As ClsGlobal._Updated

        Public _Update_Aelemandi_Hokm As ClsGlobal._Updated

        Public _Update_Olad_Hokm As ClsGlobal._Updated

        Public _Update_ToseaYafteh_Hokm As ClsGlobal._Updated

        Public _Update_BadiAbohava_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbighSal90_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbighKalanshahr_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeHemayatGhazai_Hokm As ClsGlobal._Updated

        Public _Update_Load_From_Personli As ClsGlobal._Updated

        Public _Update_Post_Maghamat As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_Maghamat As ClsGlobal._Updated

        Public _Update_Post_Maghamat_Hokm As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_Maghamat_Hokm As ClsGlobal._Updated

        Public _Update_Score_Vige As ClsGlobal._Updated

        Public _Update_Score_RotbeBandi As ClsGlobal._Updated

        ''' <summary>
        ''' Markers for the five plain yearly fields, from 1403 down to 1399 as in the value block.
        ''' </summary>
        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 As ClsGlobal._Updated

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 As ClsGlobal._Updated

        Public _Update_RotbeBandi As ClsGlobal._Updated

        Public _Update_RotbeBandi_Hokm As ClsGlobal._Updated

        Public _Update_Rank As ClsGlobal._Updated

        Public _Update_Rank_Hokm As ClsGlobal._Updated

        Public _Update_Tarmim As ClsGlobal._Updated

        Public _Update_Tarmim_Hokm As ClsGlobal._Updated

        Public _Update_Tadil_Hokm As ClsGlobal._Updated

        Public _Update_TafavotBandYe98_Hokm As ClsGlobal._Updated

        Public _Update_Last_Tadil_Hokm As ClsGlobal._Updated

        Public _Update_Last_TafavotBandYe98_Hokm As ClsGlobal._Updated

        Public _Update_Max_Score_Tadil_Hokm As ClsGlobal._Updated

        Public _Update_Max_Score_TafavotBandYe98_Hokm As ClsGlobal._Updated

        Public _Update_Max_Score_Tadil As ClsGlobal._Updated

        Public _Update_Max_Score_TafavotBandYe98 As ClsGlobal._Updated

        ''' <summary>
        ''' From here to _Update_Score_TafavotBandYe98 the score markers are mostly grouped as plain
        ''' and _Hokm pairs. A new scored item therefore needs a _Score_ field and, if it is to be
        ''' tracked, a matching marker in this run.
        ''' </summary>
        Public _Update_Score_Tarmim As ClsGlobal._Updated

        Public _Update_Score_Tarmim_Hokm As ClsGlobal._Updated

        Public _Update_Score_Aelemandi As ClsGlobal._Updated

        Public _Update_Score_Aelemandi_Hokm As ClsGlobal._Updated

        Public _Update_Score_Olad As ClsGlobal._Updated

        Public _Update_Score_Olad_Hokm As ClsGlobal._Updated

        Public _Update_Score_Shoghl As ClsGlobal._Updated

        Public _Update_Score_Shoghl_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeModiriat As ClsGlobal._Updated

        Public _Update_Score_FogholadeModiriat_Hokm As ClsGlobal._Updated

        Public _Update_Score_Shaghel As ClsGlobal._Updated

        Public _Update_Score_Shaghel_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeIsargari As ClsGlobal._Updated

        Public _Update_Score_FogholadeIsargari_Hokm As ClsGlobal._Updated

        Public _Update_Score_KhGang As ClsGlobal._Updated

        Public _Update_Score_KhGang_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeShoghl As ClsGlobal._Updated

        Public _Update_Score_FogholadeShoghl_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeSakhtiKar As ClsGlobal._Updated

        Public _Update_Score_FogholadeSakhtiKar_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholAdeNeshanhaiDolai As ClsGlobal._Updated

        Public _Update_Score_FogholAdeNeshanhaiDolai_Hokm As ClsGlobal._Updated

        Public _Update_Score_Vige_Hokm As ClsGlobal._Updated

        Public _Update_Score_RotbeBandi_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeHemayatGhazai As ClsGlobal._Updated

        Public _Update_Score_FogholadeHemayatGhazai_Hokm As ClsGlobal._Updated

        Public _Update_Score_Tadil As ClsGlobal._Updated

        Public _Update_Score_TafavotBandYe98 As ClsGlobal._Updated

        ''' <summary>
        ''' The markers from here follow the groups at the end of the value fields, including the
        ''' two year fields and both BandZ groups.
        ''' </summary>
        Public _Update_CodePost_Calrorio As ClsGlobal._Updated

        Public _Update_FogholadeTakhassosi As ClsGlobal._Updated

        Public _Update_Score_FogholadeTakhassosi As ClsGlobal._Updated

        Public _Update_FogholadeTakhassosi_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeTakhassosi_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeKhas As ClsGlobal._Updated

        Public _Update_Score_FogholadeKhas As ClsGlobal._Updated

        Public _Update_FogholadeKhas_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeKhas_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeMashaghelKhadamati As ClsGlobal._Updated

        Public _Update_Score_FogholadeMashaghelKhadamati As ClsGlobal._Updated

        Public _Update_FogholadeMashaghelKhadamati_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeMashaghelKhadamati_Hokm As ClsGlobal._Updated

        Public _Update_Year_Last_Fi_Tadil As ClsGlobal._Updated

        Public _Update_Year_Last_Fi_TafavotBandYe98 As ClsGlobal._Updated

        Public _Update_Score_FogholadeModiriat_BandZ As ClsGlobal._Updated

        Public _Update_FogholadeModiriat_BandZ As ClsGlobal._Updated

        Public _Update_Score_FogholadeModiriat_BandZ_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeModiriat_BandZ_Hokm As ClsGlobal._Updated

        Public _Update_Score_FogholadeShoghl_BandZ As ClsGlobal._Updated

        Public _Update_FogholadeShoghl_BandZ As ClsGlobal._Updated

        Public _Update_Score_FogholadeShoghl_BandZ_Hokm As ClsGlobal._Updated

        Public _Update_FogholadeShoghl_BandZ_Hokm As ClsGlobal._Updated

        Public _Update_BandZ As ClsGlobal._Updated

        ''' <summary>
        ''' Last of the markers. The ID fields, _Selection, _selected, _Calculated_Parameter and
        ''' _Current_Parameter have no _Update_ partner, so they carry no such marker.
        ''' </summary>
        Public _Update_Type_For_Form_Hokm As ClsGlobal._Updated

	End Class

End Class
