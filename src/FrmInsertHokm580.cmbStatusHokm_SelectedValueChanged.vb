' Reworks the pay form when the order type in cmbTypeHokm changes. It copies every amount, score
' and selection on the form into the shared info object. It then sets the form-wide multiplier
' _Zarib_For_Calc_Hoghogh_Form580 and the percent control for the new type, and lets _Calc_All
' recompute. Because info._Type still holds the previous type until each branch overwrites it,
' that old type supplies the factors used afterwards to undo the old scaling of nine amounts and
' apply the new multiplier. Score controls are then restored from info, and the Shoghl score is
' recomputed and passed through _Calc_All once more.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Data.SqlServerCe

Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every SelectedValueChanged of cmbTypeHokm, whether the change comes from the user or
    ''' from code. The control resets at the top run each time. The rest runs only when the form is
    ''' initialized and its state is not _None.
    ''' </summary>
    Private Sub cmbStatusHokm_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTypeHokm.SelectedValueChanged
        ' Each call first locks the percent field, both post lists and the two BandZ fields. Only
        ' the branches further down unlock anything: the percent field for three types and the
        ' post lists for _Maghamat. The two BandZ fields are never re-enabled by this handler.
        NumDarsadZarib.Enabled = False
        NumDarsadZarib.ReadOnly = True
        CmbPost_Maghamat.Enabled = False
        CmbPost_Maghamat_Hokm.Enabled = False
        NumEmtiazFogholadeModiriat_BandZ.Enabled = False
        NumFogholadeModiriat_BandZ.Enabled = False
        ' Needs a real selection (index not -1, value neither DBNull nor Nothing), the _Intialized
        ' flag and a form state other than _None. If any test fails, the handler does nothing
        ' beyond the locking above.
        If cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue) And _Intialized And _Form_State <> ClsGlobal._state._None Then
            ' Cleared while the controls are read, and set back to True right before each
            ' _Calc_All call in the branches below. The no-pay branch for the _BedoneHoghogh and
            ' _Ghebat types never sets it back.
            _Calc_Item = False
            With Me
                ' The post list is cleared to index -1 when the new type is anything but _Maghamat
                ' and at least one of these holds: GrpForm580 is enabled, the form is inserting,
                ' or info._Show_None_Calc is below 1000. Otherwise its selection is kept.
                .CmbPost_Maghamat.SelectedIndex = IIf((GrpForm580.Enabled = True Or _Form_State = ClsGlobal._state._insert Or .info._Show_None_Calc < 1000) And cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Maghamat, -1, Me.CmbPost_Maghamat.SelectedIndex)
                ' Same rule for the order-side post list, but without the GrpForm580 test. So in a
                ' non-insert state, with GrpForm580 enabled and _Show_None_Calc at 1000 or more,
                ' the first list is cleared while this one is kept.
                .CmbPost_Maghamat_Hokm.SelectedIndex = IIf((_Form_State = ClsGlobal._state._insert Or .info._Show_None_Calc < 1000) And cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Maghamat, -1, Me.CmbPost_Maghamat_Hokm.SelectedIndex)
                ' The snapshot starts here: the current-side scores, amounts and selections come
                ' first, then the same set for the _Hokm side. The rescale and restore steps
                ' further down read these info values, not the controls.
                .info._DtStart = Me.TxtDtStart.Text
                .info._DtEnd = Me.TxtDtEnd.Text
                .info._Post = Me.CmbNamePost.Text
                .info._Score_Shaghel = Me.NumEmtiazShaghel.Value
                .info._Score_FogholadeModiriat = Me.NumEmtiazFogholadeModiriat.Value
                .info._Score_FogholadeShoghl = Me.NumEmtiazFogholAdeShoghl.Value
                .info._Score_KhGang = Me.NumEmtiazKhGang.Value
                .info._Score_FogholAdeNeshanhaiDolai = Me.NumEmtiazFogholAdeNeshanhaiDolai.Value

                .info._Score_FogholadeIsargari = Me.NumEmtiazFogholadeIsargari.Value
                .info._Score_FogholadeSakhtiKar = Me.NumEmtiazFogholadeSakhtiKar.Value


                .info._Score_Shoghl = Me.NumEmtiazShoghl.Value
                .info._Score_Tadil = Me.NumEmtiazTadil.Value
                .info._Score_TafavotBandYe98 = Me.NumEmtiazTafavotBandYe98.Value
                .info._Score_Aelemandi = Me.NumEmtiazAeleMandi.Value
                .info._Score_Olad = Me.NumEmtiazOlad.Value

                .info._Score_Vige = Me.NumEmtiazFogholadeVige.Value

                .info._Score_RotbeBandi = Me.NumEmtiazFogholadeRotbeBandi.Value
                .info._Score_FogholadeHemayatGhazai = Me.NumEmtiazFogholadeHemayatGhazai.Value
                .info._Score_Tarmim = Me.NumEmtiazTarmim.Value
                .info._Score_FogholadeTakhassosi = Me.NumEmtiazFogholadeTakhassosi.Value
                .info._Score_FogholadeKhas = Me.NumEmtiazFogholadeKhas.Value
                .info._Score_FogholadeMashaghelKhadamati = Me.NumEmtiazFogholadeMashaghelKhadamati.Value
                .info._Score_KhGang = Me.NumEmtiazKhGang.Value
                .info._Score_FogholadeModiriat_BandZ = Me.NumEmtiazFogholadeModiriat_BandZ.Value


                .info._Shaghel = Me.NumShaghel.Value
                .info._FogholadeModiriat = Me.NumFogholadeModiriat.Value
                .info._FogholadeShoghl = Me.NumFogholAdeShoghl.Value
                .info._KhGang = Me.NumKhGang.Value
                .info._FogholAdeNeshanhaiDolai = Me.NumFogholAdeNeshanhaiDolai.Value


                .info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value

                .info._FogholadeIsargari = Me.NumFogholadeIsargari.Value
                .info._FogholadeSakhtiKar = Me.NumFogholadeSakhtiKar.Value


                .info._Shoghl = Me.NumShoghl.Value
                .info._Tadil = Me.NumTadil.Value
                .info._TafavotBandYe98 = Me.NumTafavotBandYe98.Value
                .info._TafavotTatbigh = Me.NumTafavotTatbigh.Value
                .info._FogholadeIsargari51 = Me.NumIsargari51.Value
                .info._MabeoTefavoteT2BandZM87Isaragran = Me.NumMabeoTefavoteT2BandZM87Isaragran.Value
                .info._Aelemandi = Me.NumAeleMandi.Value
                .info._BadiAbohava = Me.NumBadiAboHava.Value
                .info._Olad = Me.NumOlad.Value
                .info._ToseaYafteh = Me.NumTosea.Value
                .info._Vige = Me.NumFogholadeVige.Value

                .info._HadeaghlDaryafti = Me.NumHadeaghalDaryafti.Value
                .info._TafavotTatbigh_Maghamat = Me.numTafavotTatbigh_Maghamat.Value
                .info._TafavotTatbighKalanshahr = Me.NumTafavotTatbighKalanshahr.Value
                .info._RotbeBandi = Me.NumFogholadeRotbeBandi.Value
                .info._FogholadeHemayatGhazai = Me.NumFogholadeHemayatGhazai.Value
                .info._TafavotTatbighSal90 = Me.NumTafavotTatbighSal90.Value
                .info._Tarmim = Me.NumTarmim.Value
                .info._FogholadeTakhassosi = Me.NumFogholadeTakhassosi.Value
                .info._FogholadeKhas = Me.NumFogholadeKhas.Value
                .info._FogholadeMashaghelKhadamati = Me.NumFogholadeMashaghelKhadamati.Value
                .info._KhGang = Me.NumKhGang.Value
                .info._FogholadeModiriat_BandZ = Me.NumFogholadeModiriat_BandZ.Value


                ' Read after the list may have been cleared above, so a cleared list stores no
                ' selection here.
                .info._Post_Maghamat = Me.CmbPost_Maghamat.SelectedValue
                .info._Raste = Me.CmbRaste.SelectedValue
                .info._Tabaghe = Me.NumTabaghe.Value
                .info._Rotbe = Me.CmbRotbe.SelectedValue
                .info._RotbeHerfei = Me.CmbRotbeHerfei.SelectedValue
                .info._GradeRotbe = Me.NumGeradeRotbe.Value
                .info._Course = Me.CmbCourse.SelectedValue
                .info._Rank = Me.CmbRank.SelectedValue
                .info._PerfectTalent = Me.CmbPerfectTalent.SelectedValue

                ' Records the percent before the branches below either reset it to 100 or leave it
                ' editable.
                .info._DarsadZarib = Me.NumDarsadZarib.Value


                ' These _Hokm scores are written back into their controls further down, unless the
                ' new type is _band_j_made_9_takalofat.
                .info._Score_Shaghel_Hokm = Me.NumEmtiazShaghel_Hokm.Value
                .info._Score_FogholadeModiriat_Hokm = Me.NumEmtiazFogholadeModiriat_Hokm.Value
                .info._Score_FogholadeShoghl_Hokm = Me.NumEmtiazFogholAdeShoghl_Hokm.Value
                .info._Score_KhGang_Hokm = Me.NumEmtiazKhGang_Hokm.Value
                .info._Score_FogholAdeNeshanhaiDolai_Hokm = Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value

                .info._Score_FogholadeIsargari_Hokm = Me.NumEmtiazFogholadeIsargari_Hokm.Value
                .info._Score_FogholadeSakhtiKar_Hokm = Me.NumEmtiazFogholadeSakhtiKar_Hokm.Value


                .info._Score_Shoghl_Hokm = Me.NumEmtiazShoghl_Hokm.Value
                .info._Score_Tadil_Hokm = Me.NumEmtiazTadil_Hokm.Value
                .info._Score_TafavotBandYe98_Hokm = Me.NumEmtiazTafavotBandYe98_Hokm.Value
                .info._Score_Aelemandi_Hokm = Me.NumEmtiazAeleMandi_Hokm.Value
                .info._Score_Olad_Hokm = Me.NumEmtiazOlad_Hokm.Value

                .info._Score_Vige_Hokm = Me.NumEmtiazFogholadeVige_Hokm.Value

                .info._Score_RotbeBandi_Hokm = Me.NumEmtiazFogholadeRotbeBandi_Hokm.Value
                .info._Score_FogholadeHemayatGhazai_Hokm = Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Value
                .info._Score_Tarmim_Hokm = Me.NumEmtiazTarmim_Hokm.Value
                .info._Score_FogholadeTakhassosi_Hokm = Me.NumEmtiazFogholadeTakhassosi_Hokm.Value
                .info._Score_FogholadeKhas_Hokm = Me.NumEmtiazFogholadeKhas_Hokm.Value
                .info._Score_FogholadeMashaghelKhadamati_Hokm = Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value
                .info._Score_KhGang_Hokm = Me.NumEmtiazKhGang_Hokm.Value


                ' Nine of these _Hokm amounts are later rebuilt from the snapshot when the form is
                ' inserting with GrpHokm enabled.
                .info._Shaghel_Hokm = Me.NumShaghel_Hokm.Value
                .info._FogholadeModiriat_Hokm = Me.NumFogholadeModiriat_Hokm.Value
                .info._FogholadeShoghl_Hokm = Me.NumFogholAdeShoghl_Hokm.Value
                .info._KhGang_Hokm = Me.NumKhGang_Hokm.Value
                .info._FogholAdeNeshanhaiDolai_Hokm = Me.NumFogholAdeNeshanhaiDolai_Hokm.Value

                .info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value

                .info._FogholadeIsargari_Hokm = Me.NumFogholadeIsargari_Hokm.Value
                .info._FogholadeSakhtiKar_Hokm = Me.NumFogholadeSakhtiKar_Hokm.Value


                .info._Shoghl_Hokm = Me.NumShoghl_Hokm.Value
                .info._Tadil_Hokm = Me.NumTadil_Hokm.Value
                .info._TafavotBandYe98_Hokm = Me.NumTafavotBandYe98_Hokm.Value
                .info._TafavotTatbigh_Hokm = Me.NumTafavotTatbigh_Hokm.Value
                .info._FogholadeIsargari51_Hokm = Me.NumIsargari51_Hokm.Value
                .info._MabeoTefavoteT2BandZM87Isaragran_Hokm = Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value
                .info._Aelemandi_Hokm = Me.NumAeleMandi_Hokm.Value
                .info._BadiAbohava_Hokm = Me.NumBadiAboHava_Hokm.Value
                .info._Olad_Hokm = Me.NumOlad_Hokm.Value
                .info._ToseaYafteh_Hokm = Me.NumTosea_Hokm.Value
                .info._Vige_Hokm = Me.NumFogholadeVige_Hokm.Value

                .info._HadeaghlDaryafti_Hokm = Me.NumHadeaghalDaryafti_Hokm.Value
                .info._TafavotTatbigh_Maghamat_Hokm = Me.NumTafavotTatbigh_Maghamat_Hokm.Value
                .info._TafavotTatbighKalanshahr_Hokm = Me.NumTafavotTatbighKalanshahr_Hokm.Value
                .info._RotbeBandi_Hokm = Me.NumFogholadeRotbeBandi_Hokm.Value
                .info._FogholadeHemayatGhazai_Hokm = Me.NumFogholadeHemayatGhazai_Hokm.Value
                .info._TafavotTatbighSal90_Hokm = Me.NumTafavotTatbighSal90_Hokm.Value
                .info._Tarmim_Hokm = Me.NumTarmim_Hokm.Value
                .info._FogholadeTakhassosi_Hokm = Me.NumFogholadeTakhassosi_Hokm.Value
                .info._FogholadeKhas_Hokm = Me.NumFogholadeKhas_Hokm.Value
                .info._FogholadeMashaghelKhadamati_Hokm = Me.NumFogholadeMashaghelKhadamati_Hokm.Value
                .info._KhGang_Hokm = Me.NumKhGang_Hokm.Value


                ' Read after the order-side post list may have been cleared above.
                .info._Post_Maghamat_Hokm = Me.CmbPost_Maghamat_Hokm.SelectedValue
                .info._Raste_Hokm = Me.CmbRaste_Hokm.SelectedValue
                .info._Tabaghe_Hokm = Me.NumTabaghe_Hokm.Value
                .info._Rotbe_Hokm = Me.CmbRotbe_Hokm.SelectedValue
                .info._RotbeHerfei_Hokm = Me.CmbRotbeHerfei_Hokm.SelectedValue
                .info._GradeRotbe_Hokm = Me.NumGeradeRotbe_Hokm.Value
                .info._Course_Hokm = Me.CmbCourse_Hokm.SelectedValue
                .info._Rank_Hokm = Me.CmbRank_Hokm.SelectedValue
                .info._PerfectTalent_Hokm = Me.CmbPerfectTalent_Hokm.SelectedValue


                ' Both factors start at 1.0, so a previous type not listed in the Select below
                ' counts as unscaled.
                Dim Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Double = 1.0#    'اضافه شد
                Dim Zarib_Hokm = 1.0#

                ' .info._Type has not been updated yet, so this picks the factors of the previous
                ' type. Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 later divides the
                ' current-side amounts, and Zarib_Hokm divides the _Hokm amounts. For the
                ' _Variz_Full types the two differ; for example, _PanjahDarsad_Variz_Full gives 1
                ' and 0.5.
                Select Case .info._Type
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full
                        Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0.5
                        Zarib_Hokm = 0.5
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_Full
                        Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 1
                        Zarib_Hokm = 0.5
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_Full
                        Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 1
                        Zarib_Hokm = 0.75
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full
                        Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0.75
                        Zarib_Hokm = 0.75
                    ' These three types get 0 for both factors. The divisions below replace a 0
                    ' factor by 1, so stored amounts from such a type are taken as they are.
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi, ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No, ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat
                        Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0
                        Zarib_Hokm = 0
                End Select

                ' Falls back to _Shaghel when there is no valid selection. The branch chosen below
                ' sets the multiplier for all current-side amounts and ends by storing the new
                ' type in info._Type.
                Dim _Selected_TypeHokm = IIf(cmbTypeHokm.SelectedIndex = -1, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel))
                ' Multiplier 0.5 with the percent fixed at 100, so the current-side amounts are
                ' rebuilt at half and then recalculated.
                If _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then    '0.5
                    ._Zarib_For_Calc_Hoghogh_Form580 = 0.5
                    .NumDarsadZarib.Value = 100
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                ElseIf _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_Full Then
                    ._Zarib_For_Calc_Hoghogh_Form580 = 1
                    .NumDarsadZarib.Value = 100
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                ElseIf _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No OrElse _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat OrElse _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Then
                    ._Zarib_For_Calc_Hoghogh_Form580 = 0
                    .NumDarsadZarib.Value = 100
                    .NumShaghel.Value = 0
                    .NumFogholadeModiriat.Value = 0
                    .NumFogholAdeShoghl.Value = 0
                    .NumKhGang.Value = 0
                    .NumFogholAdeNeshanhaiDolai.Value = 0
                    .NumFogholadeIsargari.Value = 0
                    .NumFogholadeSakhtiKar.Value = 0
                    .NumShoghl.Value = 0
                    .NumTadil.Value = 0
                    .NumTafavotBandYe98.Value = 0
                    .NumAeleMandi.Value = 0
                    .NumOlad.Value = 0
                    .NumFogholadeVige.Value = 0

                    .NumFogholadeRotbeBandi.Value = 0
                    .NumFogholadeHemayatGhazai.Value = 0
                    .NumTarmim.Value = 0
                    .NumFogholadeTakhassosi.Value = 0
                    .NumFogholadeKhas.Value = 0
                    .NumFogholadeMashaghelKhadamati.Value = 0

                    .NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                    .NumTafavotTatbigh.Value = 0
                    .NumIsargari51.Value = 0
                    .NumBadiAboHava.Value = 0
                    .NumTosea.Value = 0
                    .NumHadeaghalDaryafti.Value = 0
                    .numTafavotTatbigh_Maghamat.Value = 0
                    .NumTafavotTatbighKalanshahr.Value = 0
                    .NumTafavotTatbighSal90.Value = 0

                    ' The _Hokm amounts are zeroed only when the form is inserting with GrpHokm
                    ' enabled. Under the same condition, nine of them are then rewritten below
                    ' from the snapshot divided by the previous Zarib_Hokm, so only the others end
                    ' at 0.
                    If _Form_State = ClsGlobal._state._insert And Me.GrpHokm.Enabled Then
                        .NumShaghel_Hokm.Value = 0
                        .NumFogholadeModiriat_Hokm.Value = 0
                        .NumFogholAdeShoghl_Hokm.Value = 0
                        .NumKhGang_Hokm.Value = 0
                        .NumFogholAdeNeshanhaiDolai_Hokm.Value = 0


                        .NumFogholadeIsargari_Hokm.Value = 0
                        .NumFogholadeSakhtiKar_Hokm.Value = 0


                        .NumShoghl_Hokm.Value = 0
                        .NumTadil_Hokm.Value = 0
                        .NumTafavotBandYe98_Hokm.Value = 0
                        .NumAeleMandi_Hokm.Value = 0
                        .NumOlad_Hokm.Value = 0
                        .NumFogholadeVige_Hokm.Value = 0

                        .NumFogholadeRotbeBandi_Hokm.Value = 0
                        .NumFogholadeHemayatGhazai_Hokm.Value = 0
                        .NumTarmim_Hokm.Value = 0
                        .NumFogholadeTakhassosi_Hokm.Value = 0
                        .NumFogholadeKhas_Hokm.Value = 0
                        .NumFogholadeMashaghelKhadamati_Hokm.Value = 0
                        .NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = 0
                        .NumTafavotTatbigh_Hokm.Value = 0
                        .NumIsargari51_Hokm.Value = 0
                        .NumBadiAboHava_Hokm.Value = 0
                        .NumTosea_Hokm.Value = 0
                        .NumHadeaghalDaryafti_Hokm.Value = 0
                        .NumTafavotTatbigh_Maghamat_Hokm.Value = 0
                        .NumTafavotTatbighKalanshahr_Hokm.Value = 0
                        .NumTafavotTatbighSal90_Hokm.Value = 0
                    End If
                    ' info._Type takes the new value only now, after the previous type's factors
                    ' were read above.
                    .info._Type = Me.cmbTypeHokm.SelectedValue

                ElseIf _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK OrElse _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat OrElse _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._ModifyScoreHaghShoghl Then
                    ._Zarib_For_Calc_Hoghogh_Form580 = 1
                    Me.NumDarsadZarib.Enabled = True
                    Me.NumDarsadZarib.ReadOnly = False
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                ElseIf _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._Maghamat Then
                    ._Zarib_For_Calc_Hoghogh_Form580 = 1
                    .NumDarsadZarib.Value = 100
                    Me.CmbPost_Maghamat.Enabled = True
                    Me.CmbPost_Maghamat_Hokm.Enabled = True
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                ElseIf _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi Then
                    ._Zarib_For_Calc_Hoghogh_Form580 = 1
                    .NumDarsadZarib.Value = 100
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                ElseIf _Selected_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._AmadehBekhedmat Then
                    ._Zarib_For_Calc_Hoghogh_Form580 = 1
                    .NumDarsadZarib.Value = 100
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                Else
                    ._Zarib_For_Calc_Hoghogh_Form580 = 1
                    .NumDarsadZarib.Value = 100
                    ._Calc_Item = True
                    ._Calc_All()
                    .info._Type = Me.cmbTypeHokm.SelectedValue
                End If

                ' info._Type now holds the new type, so this test is against the new selection.
                If .info._Type <> ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi Then
                    ' Each of the nine amounts is divided by the previous type's factor and then
                    ' multiplied by the new multiplier. For example, 3000 saved under
                    ' _PanjahDarsad_Variz_No_Full becomes 3000 / 0.5 = 6000, which stays 6000
                    ' under a new type with multiplier 1. In the other direction, 4001 saved under
                    ' an unlisted type becomes 4001 × 0.5 = 2000.5 under
                    ' _PanjahDarsad_Variz_No_Full. With a no-pay new type the multiplier is 0, so
                    ' these stay 0.
                    .NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = Math.Floor(.info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumTafavotTatbigh.Value = Math.Floor(.info._TafavotTatbigh / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumIsargari51.Value = Math.Floor(.info._FogholadeIsargari51 / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumBadiAboHava.Value = Math.Floor(.info._BadiAbohava / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumTosea.Value = Math.Floor(.info._ToseaYafteh / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumHadeaghalDaryafti.Value = Math.Floor(.info._HadeaghlDaryafti / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .numTafavotTatbigh_Maghamat.Value = Math.Floor(.info._TafavotTatbigh_Maghamat / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumTafavotTatbighKalanshahr.Value = Math.Floor(.info._TafavotTatbighKalanshahr / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                    .NumTafavotTatbighSal90.Value = Math.Floor(.info._TafavotTatbighSal90 / IIf(Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0, 1, Zarib_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) * ._Zarib_For_Calc_Hoghogh_Form580
                End If
                ' The _Hokm amounts are only divided by the previous Zarib_Hokm, with no new
                ' multiplier applied. For example, 1500 saved under _HaftadoPanjDarsad_Variz_Full
                ' (0.75) becomes 2000. The update runs only when the form is inserting with
                ' GrpHokm enabled.
                If _Form_State = ClsGlobal._state._insert And Me.GrpHokm.Enabled Then
                    .NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = Math.Floor(.info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumTafavotTatbigh_Hokm.Value = Math.Floor(.info._TafavotTatbigh_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumIsargari51_Hokm.Value = Math.Floor(.info._FogholadeIsargari51_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumBadiAboHava_Hokm.Value = Math.Floor(.info._BadiAbohava_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumTosea_Hokm.Value = Math.Floor(.info._ToseaYafteh_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumHadeaghalDaryafti_Hokm.Value = Math.Floor(.info._HadeaghlDaryafti_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumTafavotTatbigh_Maghamat_Hokm.Value = Math.Floor(.info._TafavotTatbigh_Maghamat_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumTafavotTatbighKalanshahr_Hokm.Value = Math.Floor(.info._TafavotTatbighKalanshahr_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                    .NumTafavotTatbighSal90_Hokm.Value = Math.Floor(.info._TafavotTatbighSal90_Hokm / IIf(Zarib_Hokm = 0, 1, Zarib_Hokm))
                End If
                ' For every new type except _band_j_made_9_takalofat, both sides' score controls
                ' are set back to the values held in info. This undoes any change made to those
                ' controls by _Calc_All or by the branches above.
                If Not .info._Type = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat Then
                    .NumEmtiazShaghel_Hokm.Value = .info._Score_Shaghel_Hokm
                    .NumEmtiazFogholadeModiriat_Hokm.Value = .info._Score_FogholadeModiriat_Hokm
                    .NumEmtiazFogholAdeShoghl_Hokm.Value = .info._Score_FogholadeShoghl_Hokm
                    .NumEmtiazKhGang_Hokm.Value = .info._Score_KhGang_Hokm
                    .NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value = .info._Score_FogholAdeNeshanhaiDolai_Hokm

                    .NumEmtiazFogholadeIsargari_Hokm.Value = .info._Score_FogholadeIsargari_Hokm
                    .NumEmtiazFogholadeSakhtiKar_Hokm.Value = .info._Score_FogholadeSakhtiKar_Hokm


                    .NumEmtiazShoghl_Hokm.Value = .info._Score_Shoghl_Hokm
                    .NumEmtiazTadil_Hokm.Value = .info._Score_Tadil_Hokm
                    .NumEmtiazTafavotBandYe98_Hokm.Value = .info._Score_TafavotBandYe98_Hokm
                    .NumEmtiazAeleMandi_Hokm.Value = .info._Score_Aelemandi_Hokm
                    .NumEmtiazOlad_Hokm.Value = .info._Score_Olad_Hokm
                    .NumEmtiazFogholadeVige_Hokm.Value = .info._Score_Vige_Hokm

                    .NumEmtiazFogholadeRotbeBandi_Hokm.Value = .info._Score_RotbeBandi_Hokm
                    .NumEmtiazFogholadeHemayatGhazai_Hokm.Value = .info._Score_FogholadeHemayatGhazai_Hokm
                    .NumEmtiazTarmim_Hokm.Value = .info._Score_Tarmim_Hokm
                    .NumEmtiazFogholadeTakhassosi_Hokm.Value = .info._Score_FogholadeTakhassosi_Hokm
                    .NumEmtiazFogholadeKhas_Hokm.Value = .info._Score_FogholadeKhas_Hokm
                    .NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value = .info._Score_FogholadeMashaghelKhadamati_Hokm
                    ' Current-side scores, restored in the same block as the _Hokm scores above.
                    .NumEmtiazShaghel.Value = .info._Score_Shaghel
                    .NumEmtiazFogholadeModiriat.Value = .info._Score_FogholadeModiriat
                    .NumEmtiazFogholAdeShoghl.Value = .info._Score_FogholadeShoghl
                    .NumEmtiazKhGang.Value = .info._Score_KhGang
                    .NumEmtiazFogholAdeNeshanhaiDolai.Value = .info._Score_FogholAdeNeshanhaiDolai


                    .NumEmtiazFogholadeIsargari.Value = .info._Score_FogholadeIsargari
                    .NumEmtiazFogholadeSakhtiKar.Value = .info._Score_FogholadeSakhtiKar


                    .NumEmtiazShoghl.Value = .info._Score_Shoghl
                    .NumEmtiazTadil.Value = .info._Score_Tadil
                    .NumEmtiazTafavotBandYe98.Value = .info._Score_TafavotBandYe98
                    .NumEmtiazAeleMandi.Value = .info._Score_Aelemandi
                    .NumEmtiazOlad.Value = .info._Score_Olad
                    .NumEmtiazFogholadeVige.Value = .info._Score_Vige

                    ' The Shoghl score is recomputed only under the same GrpForm580, insert or
                    ' _Show_None_Calc test used for clearing the post list. It also needs a post
                    ' selected in CmbPost_Maghamat and a ten-character start date.
                    ' _Intialize_Maximum runs before the score is computed.
                    If (GrpForm580.Enabled = True Or _Form_State = ClsGlobal._state._insert Or .info._Show_None_Calc < 1000) And CmbPost_Maghamat.SelectedIndex <> -1 And Not IsDBNull(CmbPost_Maghamat.SelectedValue) And Not IsNothing(CmbPost_Maghamat.SelectedValue) And TxtDtStart.Text.Length = 10 Then
                        _Intialize_Maximum()

                        ' VB's And does not short-circuit, so the Substring calls always run here;
                        ' the test above keeps them to a 10-character TxtDtStart in the form
                        ' yyyy/mm/dd. The start-date test is true from 1400/06/31 onward, and when
                        ' true it forces the multiply flag to False. In the other part, And binds
                        ' tighter than Or, so the flag is _Form580_Shoghl_Calc_All_By_Mutiply_1 or
                        ' the whole Vige/Edari condition. The result is scaled by the percent; for
                        ' example, a score of 2000 at 80 becomes 1600.
                        NumEmtiazShoghl.Value = Calc_Emtiaz_Shoghl(NumTabaghe.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRaste.SelectedValue, NumGeradeRotbe.Value, TxtDtStart.Text, IIf(_Form580_Shoghl_Calc_All_By_Mutiply_1, _Course._Edari, CmbCourse.SelectedValue), IIf(_Form580_RotbeBandi_Show And _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And NumGeradeRotbe.Value <> 0 And (TxtDtStart.Text.Substring(0, 4) > 1400 Or TxtDtStart.Text.Substring(0, 4) = 1400 And (TxtDtStart.Text.Substring(5, 2) > 6 Or TxtDtStart.Text.Substring(5, 2) = 6 And TxtDtStart.Text.Substring(8, 2) = 31)), False, _Form580_Shoghl_Calc_All_By_Mutiply_1 Or _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And NumFogholadeVige.Value <> 0 And CmbCourse.SelectedValue = _Course._Edari), NumFogholadeVige.Value, CmbPost_Maghamat.SelectedValue, cmbTypeHokm.SelectedValue, False) * NumDarsadZarib.Value * 0.01
                        ' A second recalculation, so everything derived on the form reflects the
                        ' new Shoghl score.
                        ._Calc_All()
                    End If
                End If
            End With
        End If
    End Sub

End Class
