' Collects the inputs for a retirement ruling form and derives salary amounts from them. On load
' it fills two option panels, one with the current options and one with the parameters the ruling
' was calculated with. It also tries to match a post code from the post and category names, then
' copies every control value into `info`, first as current values and then as the ruling's own
' `_Hokm` values. Value-changed handlers rescale each entered amount from the `NumMabna` base to
' the `NumMabnaHesab` base. The seniority checkbox turns its amount on at a global percentage of
' both bases, or off at zero.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Private Sub FrmSimpleHokm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the start date exactly as loaded, before any handler can change the text box.
        _dtStart = TxtDtStart.Text
        TbpHamahang.TabVisible = False

        FrmAllOption._Fill_Control(TbForm580_Current, ClsParameter._Selection._Form580_Options, Nothing)

        ' Unlike the current-options panel, this panel is filled from `_str_Calculated_Parameter`,
        ' parsed by `_Read_Parameter_Calculate`, so it shows the settings the ruling was computed
        ' with.
        FrmAllOption._Fill_Control(TbForm580_Calculated, ClsParameter._Selection._Form580_Options_Calculator, _Read_Parameter_Calculate(_str_Calculated_Parameter))

        ' Runs only when no post code is selected but a post name exists. The inner match resolves
        ' the category code from `CmbRaste.Text`, and the outer match uses that code with the post
        ' name to find the post. Here the result is written to the combo's Text.
        If IsNothing(cmbCodePostCalrorio.SelectedValue) And Not CmbNamePost.Text = String.Empty Then
            cmbCodePostCalrorio.Text = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, _
                                                              "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, ClsGlobal._TypeDataBase.None, ""), _
                                                              "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1L), _
                                                              CmbCodePost.SelectedValue)
        End If

        TbpCalculator_Current.Text = "تنظیمات جاری سیستم"
        TbpCalculator_Calculated.Text = "تنظیماتی که حکم بر اساس آن محاسبه شده"
        ' Only three regions keep the source tab visible; every other region hides it.
        If Not ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test And Not ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi And Not ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_EdarehKol Then
            TbpCalculator_Source.TabVisible = False
        End If

        info._Type = cmbTypeHokm.SelectedValue
        _Calc_Item = True
        ' `_DtStart_Last` is set only for a start date that is valid under the Shaghel rule;
        ' otherwise it keeps its earlier value.
        If ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            _DtStart_Last = TxtDtStart.Text
        End If

        ' Copies the editable current-value controls into `info`. The block that follows copies
        ' the `_Hokm` controls, so `info` holds both sides of the ruling.
        info._Shaghel = NumEmtiazShaghel.Value
        info._FogholadeModiriat = NumEmtiazFogholadeModiriat.Value
        info._FogholadeShoghl = NumEmtiazFogholAdeShoghl.Value
        info._KhGang = NumEmtiazKhGang.Value
        info._FogholAdeNeshanhaiDolai = NumFogholAdeNeshanhaiDolai.Value
        info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value
        info._FogholadeIsargari = NumEmtiazFogholadeIsargari.Value
        info._FogholadeSakhtiKar = NumEmtiazFogholadeSakhtiKar.Value
        info._Shoghl = NumEmtiazShoghl.Value
        info._Tadil = NumTadil.Value
        info._TafavotBandYe98 = NumTafavotBandYe98_Hokm.Value
        info._TafavotTatbigh = NumTafavotTatbigh.Value
        info._FogholadeIsargari51 = NumIsargari51.Value
        info._MabeoTefavoteT2BandZM87Isaragran = NumMabeoTefavoteT2BandZM87Isaragran.Value
        info._Aelemandi = NumAeleMandi.Value
        info._BadiAbohava = NumBadiAboHava.Value
        info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value
        info._Olad = NumOlad.Value
        info._ToseaYafteh = NumTosea.Value
        info._Vige = NumFogholadeVige.Value
        info._HadeaghlDaryafti = NumHadeaghalDaryafti.Value
        info._Post_Maghamat = CmbPost_Maghamat.SelectedValue
        info._TafavotTatbigh_Maghamat = numTafavotTatbigh_Maghamat.Value
        info._Raste = CmbRaste.SelectedValue
        info._Tabaghe = NumTabaghe.Value
        info._Rotbe = CmbRotbeh_n.SelectedValue
        info._RotbeHerfei = CmbRotbeHerfei.SelectedValue
        info._GradeRotbe = NumGeradeRotbe.Value
        info._Course = CmbCourse.SelectedValue

        info._Shaghel_Hokm = NumEmtiazShaghel.Value
        info._FogholadeModiriat_Hokm = NumEmtiazFogholadeModiriat.Value
        info._FogholadeShoghl_Hokm = NumEmtiazFogholAdeShoghl.Value
        info._KhGang_Hokm = NumEmtiazKhGang.Value
        info._FogholAdeNeshanhaiDolai_Hokm = NumFogholAdeNeshanhaiDolai.Value
        info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value
        info._FogholadeIsargari_Hokm = NumEmtiazFogholadeIsargari.Value
        info._FogholadeSakhtiKar_Hokm = NumEmtiazFogholadeSakhtiKar.Value
        info._Shoghl_Hokm = NumEmtiazShoghl.Value
        info._Score_Tadil_Hokm = NumEmtiazTadil_Hokm.Value
        info._Score_TafavotBandYe98_Hokm = NumEmtiazTafavotBandYe98_Hokm.Value
        info._TafavotTatbigh_Hokm = NumTafavotTatbigh_Hokm.Value
        info._FogholadeIsargari51_Hokm = NumIsargari51_Hokm.Value
        info._MabeoTefavoteT2BandZM87Isaragran_Hokm = NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value
        info._Aelemandi_Hokm = NumAeleMandi_Hokm.Value
        info._BadiAbohava_Hokm = NumBadiAboHava_Hokm.Value
        info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value
        info._Olad_Hokm = NumOlad_Hokm.Value
        info._ToseaYafteh_Hokm = NumTosea_Hokm.Value
        info._Vige_Hokm = NumFogholadeVige_Hokm.Value
        info._HadeaghlDaryafti_Hokm = NumHadeaghalDaryafti_Hokm.Value
        info._Post_Maghamat_Hokm = CmbPost_Maghamat_Hokm.SelectedValue
        info._TafavotTatbigh_Maghamat_Hokm = NumTafavotTatbigh_Maghamat_Hokm.Value
        info._Raste_Hokm = CmbRaste_Hokm.SelectedValue
        info._Tabaghe_Hokm = NumTabaghe_Hokm.Value
        info._Rotbe_Hokm = CmbRotbe_Hokm.SelectedValue
        info._RotbeHerfei_Hokm = CmbRotbeHerfei_Hokm.SelectedValue
        info._GradeRotbe_Hokm = NumGeradeRotbe_Hokm.Value
        info._Course_Hokm = CmbCourse_Hokm.SelectedValue

        info._Type = cmbTypeHokm.SelectedValue
        info._DarsadZarib = NumDarsadZarib.Value
        info._DtStart = TxtDtStart.Text
        info._DtEnd = TxtDtEnd.Text
        info._Post = CmbNamePost.Text

        ' Works out the effective ruling type: no selection, Nothing, or DBNull all count as
        ' Shaghel; otherwise the selected value is used. The nested `IIf` evaluates both branches,
        ' so `SelectedValue` is read even when `SelectedIndex` is -1. Only the
        ' `band_j_made_9_takalofat` type unlocks the percentage box. Example: `SelectedIndex` -1
        ' gives Shaghel, which does not match, so the box keeps its designer state.
        If IIf(cmbTypeHokm.SelectedIndex = -1, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)) = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat Then
            NumDarsadZarib.ReadOnly = False
            NumDarsadZarib.Enabled = True
        End If

        ' `_Calc_Item` is set again right before `_Calc_Darsad_Vige`, so that calculation runs
        ' with the flag on.
        _Calc_Item = True
        _Calc_Darsad_Vige(Nothing)

        ' The flag is set before the second post match, so this assignment happens with the form
        ' already marked as loaded.
        _Form_Loaded = True
        ' Repeats the match from load start, this time setting `SelectedValue` rather than Text.
        ' It runs only if the combo still has no selection.
        If IsNothing(cmbCodePostCalrorio.SelectedValue) And Not CmbNamePost.Text = String.Empty Then
            cmbCodePostCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, _
                                                              "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, ClsGlobal._TypeDataBase.None, ""), _
                                                              "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1L), _
                                                              CmbCodePost.SelectedValue)
        End If

        ' OK is enabled only when both dates pass validation. If either fails, the button stays as
        ' it was.
        If ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And _
           ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            Btnok.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Recomputes the salary when the grade value is committed, rather than on each keystroke.
    ''' </summary>
    Private Sub NumDaraje_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _Calc_Hoghogh()
    End Sub

    Private Sub NumGoroh_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _Calc_Hoghogh()
    End Sub

    ''' <summary>
    ''' Converts the responsibility amount from the `NumMabna` base to the `NumMabnaHesab` base
    ''' proportionally. Example: 200 on a base of 1000 with a calculation base of 1500 gives 300. A
    ''' zero amount equals Nothing for Decimal, so it is skipped and the old converted value stays.
    ''' `NumMabna` must be non-zero, because Decimal division by zero throws.
    ''' </summary>
    Private Sub NumHaghMasoliat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not NumHaghMasoliat.Value = Nothing Then
            NumHaghMasoliatHesab.Value = (NumHaghMasoliat.Value / NumMabna.Value) * NumMabnaHesab.Value
        End If
    End Sub

    Private Sub NumJazb_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not NumJazb.Value = Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' Uses the same proportional conversion as the responsibility amount, here for the
    ''' hardship-of-work amount.
    ''' </summary>
    Private Sub NumSaktiKarHam_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not NumSaktiKarHam.Value = Nothing Then
            NumSaktiKarHesab.Value = (NumSaktiKarHam.Value / NumMabna.Value) * NumMabnaHesab.Value
        End If
    End Sub

    ''' <summary>
    ''' Uses the same proportional base conversion for the job allowance. A zero input leaves the
    ''' converted field unchanged.
    ''' </summary>
    Private Sub NumFogholadeShoghlHam_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not NumFogholadeShoghlHam.Value = Nothing Then
            NumFogholadeShoghlHesab.Value = (NumFogholadeShoghlHam.Value / NumMabna.Value) * NumMabnaHesab.Value
        End If
    End Sub


    ''' <summary>
    ''' Rescales a manually edited seniority amount to the calculation base, using the same ratio as
    ''' the other allowances.
    ''' </summary>
    Private Sub NumBarjastegi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not NumBarjastegi.Value = Nothing Then
            NumBarjastegiHesab.Value = (NumBarjastegi.Value / NumMabna.Value) * NumMabnaHesab.Value
        End If
    End Sub

    Private Sub NumVijeh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The guard reads `NumVigeHAm` but writes `NumVijehHesab`, rescaled by the
        ' `NumMabnaHesab`/`NumMabna` ratio.
        If Not NumVigeHAm.Value = Nothing Then
            NumVijehHesab.Value = (NumVigeHAm.Value / NumMabna.Value) * NumMabnaHesab.Value
        End If
    End Sub

    Private Sub Ckbbarjestegi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Checked means the amount becomes editable and is prefilled as a percentage of each base.
        ' Example: with `_Darsad_FogholadeBarjestegi` at 20 and `NumMabna` at 1000, the amount is
        ' 200. The computation is done in Double and assigned back to the Decimal Value.
        If Ckbbarjestegi.Checked Then
            NumBarjastegi.ReadOnly = False
            NumBarjastegi.Enabled = True
            NumBarjastegi.Value = ClsGlobal._Darsad_FogholadeBarjestegi * 0.01 * System.Convert.ToDouble(NumMabna.Value)
            NumBarjastegiHesab.Value = ClsGlobal._Darsad_FogholadeBarjestegi * 0.01 * System.Convert.ToDouble(NumMabnaHesab.Value)
        Else
            ' Unchecked locks the field and zeroes both amounts, so no stale seniority value stays
            ' in either base.
            NumBarjastegi.ReadOnly = True
            NumBarjastegi.Enabled = False
            NumBarjastegi.Value = 0
            NumBarjastegiHesab.Value = 0
        End If
    End Sub

End Class
