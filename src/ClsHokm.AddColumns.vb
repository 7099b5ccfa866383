' Maps a column key string to its matching column string through one shared function on a partial
' class that inherits DataTable. The input is trimmed, then compared in turn against a long list
' of key members, and the `_Col_` member paired with the first equal key is returned. Keys come in
' families: a plain key, a `_Hokm` twin, and `Score_`, `Last_` or `Max_` forms, each with its own
' `_Col_` partner. The function uses no instance state, and an input matching no key yields
' Nothing.
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Partial Public Class ClsHokm
    Inherits System.Data.DataTable

    ''' <summary>
    ''' Being Shared, it can be called without a table instance and reads only the key and `_Col_`
    ''' members it names. The result is always one of those `_Col_` values or Nothing, so callers
    ''' that use it as a column name must check for Nothing before use.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String


        ' Trimming lets callers pass keys with stray leading or trailing white space. For example,
        ' a key padded with spaces on both sides still reaches the Case for that key. A key value
        ' that itself starts or ends with white space could never be matched after this step. A
        ' Nothing argument throws NullReferenceException here, before any comparison runs.
        _Var_Str = _Var_Str.Trim
        ' Case expressions are tested one after another from the top, and the first equal one
        ' wins. If two key members held the same text, only the earlier Case could ever return.
        ' Matching is exact string equality under the project's Option Compare setting, with no
        ' prefix or partial match.
        Select Case _Var_Str

            ' Each Case pairs a key with the `_Col_` member of the same suffix. To support a new
            ' key, add one Case and its `_Col_` return before End Select. Otherwise the new key
            ' falls through to Nothing.
            Case _Barjestegi
                Return _Col_Barjestegi

            Case _Id_TbPrs
                Return _Col_Id_TbPrs

            Case _DtEnd
                Return _Col_DtEnd

            Case _DtStart
                Return _Col_DtStart

            Case _FogholadeSakhtiKar
                Return _Col_FogholadeSakhtiKar

            ' A `Score_` key maps to its own `Score_` column, separate from the column its base
            ' key maps to. A caller wanting both must make two calls.
            Case _Score_FogholadeSakhtiKar
                Return _Col_Score_FogholadeSakhtiKar

            Case _FogholadeShoghl
                Return _Col_FogholadeShoghl

            Case _Score_FogholadeShoghl
                Return _Col_Score_FogholadeShoghl

            Case _FogholadeIsargari
                Return _Col_FogholadeIsargari

            Case _Score_FogholadeIsargari
                Return _Col_Score_FogholadeIsargari

            Case _KhGang
                Return _Col_KhGang

            Case _Score_KhGang
                Return _Col_Score_KhGang

            Case _FogholadeModiriat
                Return _Col_FogholadeModiriat

            Case _Score_FogholadeModiriat
                Return _Col_Score_FogholadeModiriat

            ' `_MSum` and `_MSum_Hokm` sit side by side and resolve to different `_Col_` members,
            ' so the suffix is part of the match.
            Case _MSum
                Return _Col_MSum

            Case _MSum_Hokm
                Return _Col_MSum_Hokm

            ' Short keys like `_Per`, `_Post` and `_Sal` are compared whole, so a longer key that
            ' starts with the same text does not land here.
            Case _Per
                Return _Col_Per

            Case _Post
                Return _Col_Post

            Case _ID_TbPost
                Return _Col_ID_TbPost

            Case _Rotbe
                Return _Col_Rotbe

            Case _PerfectTalent
                Return _Col_PerfectTalent

            Case _Sal
                Return _Col_Sal

            Case _FogholadeIsargari51
                Return _Col_FogholadeIsargari51

            Case _MabeoTefavoteT2BandZM87Isaragran
                Return _Col_MabeoTefavoteT2BandZM87Isaragran

            Case _Shaghel
                Return _Col_Shaghel

            Case _Score_Shaghel
                Return _Col_Score_Shaghel

            Case _Shoghl
                Return _Col_Shoghl

            Case _Score_Shoghl
                Return _Col_Score_Shoghl

            Case _Raste
                Return _Col_Raste

            Case _Tabaghe
                Return _Col_Tabaghe

            Case _Tadil
                Return _Col_Tadil

            Case _TafavotTatbigh
                Return _Col_TafavotTatbigh

            Case _Type
                Return _Col_Type

            Case _Vige
                Return _Col_Vige

            Case _TypeEstekhdam_Hokm
                Return _Col_TypeEstekhdam_Hokm

            Case _TypeIsar_Hokm
                Return _Col_TypeIsar_Hokm

            Case _ID_TbH580
                Return _Col_ID_TbH580

            Case _RotbeHerfei
                Return _Col_RotbeHerfei

            Case _ID_TbUser
                Return _Col_ID_TbUser

            Case _Id_TbHokm
                Return _Col_Id_TbHokm

            Case _ID_TbHokm_Transfer
                Return _Col_ID_TbHokm_Transfer

            ' `_Score` is tested after many longer `Score_` keys, but order does not change the
            ' result here: only whole-string equality counts.
            Case _Score
                Return _Col_Score

            Case _TafavotBandYe98
                Return _Col_TafavotBandYe98

            Case _Aelemandi
                Return _Col_Aelemandi


            Case _Score_Aelemandi
                Return _Col_Score_Aelemandi

            Case _BadiAbohava
                Return _Col_BadiAbohava

            Case _Olad
                Return _Col_Olad

            Case _Score_Olad
                Return _Col_Score_Olad

            Case _ToseaYafteh
                Return _Col_ToseaYafteh

            Case _GradeRotbe
                Return _Col_GradeRotbe

            ' Each key below follows the same one-to-one mapping. None of them computes or formats
            ' the value it returns.
            Case _ChildNo
                Return _Col_ChildNo

            Case _Show_None_Calc
                Return _Col_Show_None_Calc

            Case _Course
                Return _Col_Course

            Case _Score_Tadil_Hokm
                Return _Col_Score_Tadil_Hokm

            Case _Fi_Tadil_Calc
                Return _Col_Fi_Tadil_Calc

            Case _FogholAdeNeshanhaiDolai
                Return _Col_FogholAdeNeshanhaiDolai

            Case _Score_FogholAdeNeshanhaiDolai
                Return _Col_Score_FogholAdeNeshanhaiDolai

            Case _HadeaghlDaryafti
                Return _Col_HadeaghlDaryafti


            ' The digits in this key are part of the text compared. Only an input equal to the
            ' whole key reaches this Case.
            Case _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400


            ' From here a run of `_Hokm` variants begins. Each one returns the `_Hokm` column,
            ' never the plain column, even when the plain key is listed above.
            Case _Score_TafavotBandYe98_Hokm
                Return _Col_Score_TafavotBandYe98_Hokm

            Case _Tabaghe_Hokm
                Return _Col_Tabaghe_Hokm

            Case _Rotbe_Hokm
                Return _Col_Rotbe_Hokm

            Case _PerfectTalent_Hokm
                Return _Col_PerfectTalent_Hokm

            Case _Shoghl_Hokm
                Return _Col_Shoghl_Hokm

            Case _Score_Shoghl_Hokm
                Return _Col_Score_Shoghl_Hokm

            Case _FogholadeModiriat_Hokm
                Return _Col_FogholadeModiriat_Hokm

            Case _Score_FogholadeModiriat_Hokm
                Return _Col_Score_FogholadeModiriat_Hokm

            Case _Shaghel_Hokm
                Return _Col_Shaghel_Hokm

            Case _Score_Shaghel_Hokm
                Return _Col_Score_Shaghel_Hokm

            Case _TafavotTatbigh_Hokm
                Return _Col_TafavotTatbigh_Hokm

            Case _FogholadeIsargari_Hokm
                Return _Col_FogholadeIsargari_Hokm

            Case _Score_FogholadeIsargari_Hokm
                Return _Col_Score_FogholadeIsargari_Hokm

            Case _KhGang_Hokm
                Return _Col_KhGang_Hokm

            Case _Score_KhGang_Hokm
                Return _Col_Score_KhGang_Hokm

            Case _Barjestegi_Hokm
                Return _Col_Barjestegi_Hokm

            Case _FogholadeShoghl_Hokm
                Return _Col_FogholadeShoghl_Hokm

            Case _Score_FogholadeShoghl_Hokm
                Return _Col_Score_FogholadeShoghl_Hokm

            Case _FogholadeSakhtiKar_Hokm
                Return _Col_FogholadeSakhtiKar_Hokm

            Case _Score_FogholadeSakhtiKar_Hokm
                Return _Col_Score_FogholadeSakhtiKar_Hokm


            Case _FogholadeIsargari51_Hokm
                Return _Col_FogholadeIsargari51_Hokm

            Case _MabeoTefavoteT2BandZM87Isaragran_Hokm
                Return _Col_MabeoTefavoteT2BandZM87Isaragran_Hokm

            Case _Vige_Hokm
                Return _Col_Vige_Hokm

            Case _RotbeHerfei_Hokm
                Return _Col_RotbeHerfei_Hokm

            Case _GradeRotbe_Hokm
                Return _Col_GradeRotbe_Hokm
            ' It is a separate Case even with no blank line before it. Spacing in the list has no
            ' effect on matching.
            Case _HadeaghlDaryafti_Hokm
                Return _Col_HadeaghlDaryafti_Hokm


            Case _FogholAdeNeshanhaiDolai_Hokm
                Return _Col_FogholAdeNeshanhaiDolai_Hokm

            Case _Score_FogholAdeNeshanhaiDolai_Hokm
                Return _Col_Score_FogholAdeNeshanhaiDolai_Hokm


            Case _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm
                Return _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm

            Case _DarsadZarib
                Return _Col_DarsadZarib

            Case _Course_Hokm
                Return _Col_Course_Hokm

            Case _Raste_Hokm
                Return _Col_Raste_Hokm

            Case _Aelemandi_Hokm
                Return _Col_Aelemandi_Hokm

            Case _Score_Aelemandi_Hokm
                Return _Col_Score_Aelemandi_Hokm

            Case _Olad_Hokm
                Return _Col_Olad_Hokm

            Case _Score_Olad_Hokm
                Return _Col_Score_Olad_Hokm

            Case _ToseaYafteh_Hokm
                Return _Col_ToseaYafteh_Hokm

            Case _BadiAbohava_Hokm
                Return _Col_BadiAbohava_Hokm

            ' Each year-suffixed key is its own exact match, and no range of suffixes is implied.
            ' A suffix value absent from this list returns Nothing.
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm

            ' The `RotbeBandi` family has four entries: plain, `Score_`, `_Hokm` and `Score_`
            ' `_Hokm`. Each returns its own `_Col_` partner.
            Case _RotbeBandi
                Return _Col_RotbeBandi

            Case _Score_RotbeBandi
                Return _Col_Score_RotbeBandi

            Case _RotbeBandi_Hokm
                Return _Col_RotbeBandi_Hokm

            Case _Score_RotbeBandi_Hokm
                Return _Col_Score_RotbeBandi_Hokm

            ' Keys such as this one, with no `_Hokm` or `Score_` partner, map to a single column.
            Case _Load_From_Personli
                Return _Col_Load_From_Personli

            Case _Post_Maghamat
                Return _Col_Post_Maghamat

            Case _TafavotTatbigh_Maghamat
                Return _Col_TafavotTatbigh_Maghamat

            Case _Post_Maghamat_Hokm
                Return _Col_Post_Maghamat_Hokm

            Case _TafavotTatbigh_Maghamat_Hokm
                Return _Col_TafavotTatbigh_Maghamat_Hokm

            Case _Score_Vige
                Return _Col_Score_Vige

            Case _Score_Vige_Hokm
                Return _Col_Score_Vige_Hokm

            ' An input equal to `_MSum_Hokm` is already returned by the earlier Case for that key.
            ' This Case yields the same `_Col_MSum_Hokm` value.
            Case _MSum_Hokm
                Return _Col_MSum_Hokm

            ' The calculated and current parameter keys resolve to separate columns. A caller can
            ' therefore keep both values in one table without a name clash.
            Case _Calculated_Parameter
                Return _Col_Calculated_Parameter

            Case _Current_Parameter
                Return _Col_Current_Parameter

            ' These plain year-suffixed keys mirror the `_Hokm` year series listed earlier. Each
            ' plain key and its `_Hokm` partner return different columns.
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1403
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1402
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1401
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1400
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400

            Case _TafavotTatbigh_J_1_B_Alef_T_12_1399
                Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399

            Case _TafavotTatbighSal90
                Return _Col_TafavotTatbighSal90

            Case _TafavotTatbighKalanshahr
                Return _Col_TafavotTatbighKalanshahr

            Case _FogholadeHemayatGhazai
                Return _Col_FogholadeHemayatGhazai

            Case _Score_FogholadeHemayatGhazai
                Return _Col_Score_FogholadeHemayatGhazai
            Case _TafavotTatbighSal90_Hokm
                Return _Col_TafavotTatbighSal90_Hokm

            Case _TafavotTatbighKalanshahr_Hokm
                Return _Col_TafavotTatbighKalanshahr_Hokm

            Case _FogholadeHemayatGhazai_Hokm
                Return _Col_FogholadeHemayatGhazai_Hokm

            Case _Score_FogholadeHemayatGhazai_Hokm
                Return _Col_Score_FogholadeHemayatGhazai_Hokm

            ' `_Rank` and `_Rank_Hokm` are adjacent Cases with separate returns. Removing either
            ' makes that key fall through to Nothing.
            Case _Rank
                Return _Col_Rank
            Case _Rank_Hokm
                Return _Col_Rank_Hokm

            Case _Tarmim
                Return _Col_Tarmim

            Case _Score_Tarmim
                Return _Col_Score_Tarmim

            Case _Tarmim_Hokm
                Return _Col_Tarmim_Hokm

            Case _Score_Tarmim_Hokm
                Return _Col_Score_Tarmim_Hokm

            ' An input equal to `_Score_RotbeBandi` is already returned by the earlier Case for
            ' that key. This Case yields the same `_Col_Score_RotbeBandi` value.
            Case _Score_RotbeBandi
                Return _Col_Score_RotbeBandi

            Case _Tadil_Hokm
                Return _Col_Tadil_Hokm
            Case _TafavotBandYe98_Hokm
                Return _Col_TafavotBandYe98_Hokm

            ' `Last_`, `Max_` and `Year_Last_` forms are distinct keys from their base names. Each
            ' one needs its own Case to resolve.
            Case _Last_Tadil_Hokm
                Return _Col_Last_Tadil_Hokm


            Case _Last_TafavotBandYe98_Hokm
                Return _Col_Last_TafavotBandYe98_Hokm


            Case _Max_Score_Tadil_Hokm
                Return _Col_Max_Score_Tadil_Hokm

            Case _Max_Score_TafavotBandYe98_Hokm
                Return _Col_Max_Score_TafavotBandYe98_Hokm

            Case _Max_Score_Tadil
                Return _Col_Max_Score_Tadil

            Case _Max_Score_TafavotBandYe98
                Return _Col_Max_Score_TafavotBandYe98

            Case _Score_Tadil
                Return _Col_Score_Tadil

            Case _Score_TafavotBandYe98
                Return _Col_Score_TafavotBandYe98

            ' This key has no `Score_` or `_Hokm` form in this list, so only the exact key maps to
            ' its column.
            Case _CodePost_Calrorio
                Return _Col_CodePost_Calrorio

            Case _FogholadeKhas
                Return _Col_FogholadeKhas

            Case _Score_FogholadeKhas
                Return _Col_Score_FogholadeKhas

            Case _FogholadeKhas_Hokm
                Return _Col_FogholadeKhas_Hokm

            Case _Score_FogholadeKhas_Hokm
                Return _Col_Score_FogholadeKhas_Hokm


            Case _FogholadeTakhassosi
                Return _Col_FogholadeTakhassosi

            Case _Score_FogholadeTakhassosi
                Return _Col_Score_FogholadeTakhassosi

            Case _FogholadeTakhassosi_Hokm
                Return _Col_FogholadeTakhassosi_Hokm

            Case _Score_FogholadeTakhassosi_Hokm
                Return _Col_Score_FogholadeTakhassosi_Hokm


            ' The blank line between this Case and its Return does not matter. The statement still
            ' belongs to this Case.
            Case _FogholadeMashaghelKhadamati

                Return _Col_FogholadeMashaghelKhadamati
            Case _Score_FogholadeMashaghelKhadamati
                Return _Col_Score_FogholadeMashaghelKhadamati

            Case _FogholadeMashaghelKhadamati_Hokm
                Return _Col_FogholadeMashaghelKhadamati_Hokm

            Case _Score_FogholadeMashaghelKhadamati_Hokm
                Return _Col_Score_FogholadeMashaghelKhadamati_Hokm


            Case _Year_Last_Fi_Tadil
                Return _Col_Year_Last_Fi_Tadil

            Case _Year_Last_Fi_TafavotBandYe98
                Return _Col_Year_Last_Fi_TafavotBandYe98

            ' The `BandZ` variants of two families appear in `Score_`/plain order. Within each
            ' pair, order does not affect results because the keys differ.
            Case _Score_FogholadeModiriat_BandZ
                Return _Col_Score_FogholadeModiriat_BandZ
            Case _FogholadeModiriat_BandZ
                Return _Col_FogholadeModiriat_BandZ

            Case _Score_FogholadeModiriat_BandZ_Hokm
                Return _Col_Score_FogholadeModiriat_BandZ_Hokm
            Case _FogholadeModiriat_BandZ_Hokm
                Return _Col_FogholadeModiriat_BandZ_Hokm


            Case _Score_FogholadeShoghl_BandZ
                Return _Col_Score_FogholadeShoghl_BandZ
            Case _FogholadeShoghl_BandZ
                Return _Col_FogholadeShoghl_BandZ

            Case _Score_FogholadeShoghl_BandZ_Hokm
                Return _Col_Score_FogholadeShoghl_BandZ_Hokm
            Case _FogholadeShoghl_BandZ_Hokm
                Return _Col_FogholadeShoghl_BandZ_Hokm


            ' The standalone `_BandZ` key returns its own column, separate from the `BandZ`
            ' variants above.
            Case _BandZ
                Return _Col_BandZ

            ' This is the last key tested. An input that passes every Case unmatched leaves the
            ' Select Case without returning.
            Case _Type_For_Form_Hokm
                Return _Col_Type_For_Form_Hokm
        End Select

        ' Reached for any trimmed input equal to none of the keys. Nothing is returned instead of
        ' an exception, so an unknown key can go unnoticed unless the caller checks.
        Return Nothing

    End Function


End Class
