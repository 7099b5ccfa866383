' Keeps the salary form's allowance fields in step with each other and with the overall
' calculation. Most fields come in pairs: a plain control and a "_Hokm" control. A change to
' either runs _Calc_All. A "_Hokm" change is also copied to its plain partner when the form is in
' insert state or info._Show_None_Calc is below 1000. The GotFocus handlers snap score fields to
' fixed amounts or to multiples of a step. The step is chosen by the start date in TxtDtStart,
' read as a four-digit year (characters 0-3) and a two-digit month (characters 5-6). The score
' ValueChanged handlers turn scores into amounts using ClsGlobal.Calc_Zarib and
' _Zarib_For_Calc_Hoghogh_Form580.
Imports System.Data.OleDb
Imports Janus.Windows.EditControls
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Private Sub CmbPost_Maghamat_Hokm_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbPost_Maghamat_Hokm.SelectedValueChanged

        ' Acts only once the form is loaded and not closed, and only in insert state or when
        ' info._Show_None_Calc is below 1000. VB's And/Or evaluate every operand, so info is read
        ' even when the form state alone decides the result.
        If _Form_Loaded And Not _Form_Closed And (_Form_State = ClsGlobal._state._insert _
        Or info._Show_None_Calc < 1000) Then

            ' A DBNull selection and a Nothing selection are both skipped, so a cleared combo
            ' leaves the score and totals as they are.
            If Not IsDBNull(CmbPost_Maghamat_Hokm.SelectedValue) Then

                If Not IsNothing(CmbPost_Maghamat_Hokm.SelectedValue) Then

                    _Intialize_Maximum()

                    ' The raw score from Calc_Emtiaz_Shoghl is scaled by NumDarsadZarib read as a
                    ' percent. For example, a raw score of 1000 with NumDarsadZarib 80 gives 1000
                    ' * 80 * 0.01 = 800.
                    NumEmtiazShoghl_Hokm.Value = ClsGlobal.Calc_Emtiaz_Shoghl(NumTabaghe_Hokm.Value, CmbRotbe_Hokm.SelectedValue, _
                    CmbRotbeHerfei_Hokm.SelectedValue, CmbRaste_Hokm.SelectedValue, NumGeradeRotbe_Hokm.Value, TxtDtStart.Text, CmbCourse_Hokm.SelectedValue, False, NumFogholadeVige_Hokm.Value, CmbPost_Maghamat_Hokm.SelectedValue _
                        , cmbTypeHokm.SelectedValue, True) * CDbl(NumDarsadZarib.Value) * 0.01

                    If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
                        ' Mirrors the selected post into the plain combo so both sides of the form
                        ' carry the same post.
                        CmbPost_Maghamat.SelectedValue = CmbPost_Maghamat_Hokm.SelectedValue

                    End If

                    ' Recalculates after the score and the mirrored combo are set, so the totals
                    ' see the new values.
                    _Calc_All()

                End If

            End If

        End If

    End Sub

    Private Sub NumAeleMandi_ValueChanged(sender As Object, e As EventArgs) Handles NumAeleMandi.ValueChanged

        _Calc_All()

    End Sub

    Private Sub NumAeleMandi_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumAeleMandi_Hokm.ValueChanged

        _Calc_All()

    End Sub

    Private Sub NumHadeaghalDaryafti_ValueChanged(sender As Object, e As EventArgs) Handles NumHadeaghalDaryafti.ValueChanged
        _Calc_All()

    End Sub

    Private Sub NumHadeaghalDaryafti_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumHadeaghalDaryafti_Hokm.ValueChanged


        _Calc_All()

        ' _Calc_All runs before the copy. Assigning the plain field afterwards lets its own
        ' ValueChanged handler recalculate again with the matching value.
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then

            NumHadeaghalDaryafti.Value = NumHadeaghalDaryafti_Hokm.Value

        End If

    End Sub

    Private Sub NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_ValueChanged(sender As Object, e As EventArgs) Handles NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ValueChanged

        _Calc_All()

    End Sub

    Private Sub NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ValueChanged

        _Calc_All()

        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then

            ' Same copy rule as the other "_Hokm" handlers: the plain field follows the "_Hokm"
            ' field only in insert state or when info._Show_None_Calc is below 1000.
            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value

        End If

    End Sub

    Private Sub NumOlad_ValueChanged(sender As Object, e As EventArgs) Handles NumOlad.ValueChanged

        _Calc_All()

    End Sub

    Private Sub NumOlad_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumOlad_Hokm.ValueChanged

        _Calc_All()

        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then

            ' In any other state NumOlad keeps its own value, and only the recalculation runs.
            NumOlad.Value = NumOlad_Hokm.Value

        End If

    End Sub

    Private Sub numTafavotTatbigh_Maghamat_ValueChanged(sender As Object, e As EventArgs) Handles numTafavotTatbigh_Maghamat.ValueChanged

        _Calc_All()

    End Sub

    Private Sub NumTafavotTatbigh_Maghamat_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumTafavotTatbigh_Maghamat_Hokm.ValueChanged

        _Calc_All()

    End Sub

    Private Sub NumTosea_ValueChanged(sender As Object, e As EventArgs) Handles NumTosea.ValueChanged

        _Calc_All()

    End Sub

    ''' <summary>
    ''' Replaces a nonzero family score with the amount fixed for the start date's period. Branches
    ''' are checked from the newest period down, so the first one whose date test passes wins. Each
    ''' branch needs TxtDtStart to hold a numeric year in its first four characters; branches that
    ''' test the month also need two numeric characters at index 5.
    ''' </summary>
    Private Sub NumEmtiazAeleMandi_GotFocus(sender As Object, e As EventArgs) Handles NumEmtiazAeleMandi.GotFocus
        'Darsad zarib



        If cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Or cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then

            ' A zero score is left at zero and never replaced.
            If NumEmtiazAeleMandi.Value <> 0 Then
                ' Every dated branch needs the same gate: GrpForm580 enabled, insert state, or
                ' info._Show_None_Calc below 1000. The last branch is reached only for dates
                ' before month 12 of 1398 with GrpForm580 enabled. With the group disabled and an
                ' early date, nothing changes.
                If (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) > 1403 Then
                    If ClsGlobal._Add_30_Darsad_Aele_Olad_1404 Then
                        ' When ClsGlobal._Add_30_Darsad_Aele_Olad_1404 is set, the amount depends
                        ' on NumOlad. At or below 34387350 it becomes 3625, and above that it
                        ' becomes 4712.5. When the flag is off, it is always 3625.
                        If NumOlad.Value <= 34387350 Then

                            If NumEmtiazAeleMandi.Value <> 3625 Then
                                NumEmtiazAeleMandi.Value = 3625
                            End If

                        ElseIf NumOlad.Value > 34387350 And NumEmtiazAeleMandi.Value <> 4712.5 Then
                            NumEmtiazAeleMandi.Value = 4712.5
                        End If
                    ElseIf NumEmtiazAeleMandi.Value <> 3625 Then
                        NumEmtiazAeleMandi.Value = 3625
                    End If
                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) > 1402 Then
                    If NumEmtiazAeleMandi.Value <> 2900 And NumOlad.Value <= 17191240 Then
                        NumEmtiazAeleMandi.Value = 2900
                    ElseIf NumEmtiazAeleMandi.Value <> 3770 And NumOlad.Value > 17191240 Then
                        NumEmtiazAeleMandi.Value = 3770

                    End If
                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) > 1401 Then

                    If NumEmtiazAeleMandi.Value <> 0 Then
                        ' The type _band_j_made_9_takalofat forces the percent to 100, and other
                        ' types use NumDarsadZarib. For example, percent 80 with
                        ' _Zarib_For_Calc_Hoghogh_Form580 of 1 gives Floor(2280 * 80 * 0.01) =
                        ' 1824.
                        NumEmtiazAeleMandi.Value = _
                                                                    Math.Floor(2280 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580)
                    End If

                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) = 1401 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 7 Then

                    If NumEmtiazAeleMandi.Value <> 0 Then
                        ' Applies to months 7 to 12 of 1401. With percent 80 and a factor of 1,
                        ' this gives Floor(1822.5 * 0.8) = 1458.
                        NumEmtiazAeleMandi.Value = _
                                                         Math.Floor(1822.5 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580)
                    End If

                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And (CInt(TxtDtStart.Text.Substring(0, 4)) > 1398 Or _
                CInt(TxtDtStart.Text.Substring(0, 4)) = 1398 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 12) Then

                    If NumEmtiazAeleMandi.Value <> 0 Then
                        ' Covers month 12 of 1398 through month 6 of 1401. There is no Floor here,
                        ' so percent 80 with a factor of 1 gives 972.
                        NumEmtiazAeleMandi.Value = _
                                                                        1215 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580
                    End If

                ElseIf GrpForm580.Enabled Then

                    If NumEmtiazAeleMandi.Value <> 0 Then
                        NumEmtiazAeleMandi.Value = _
                                                                        810 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same selection as NumEmtiazAeleMandi_GotFocus, applied to the "_Hokm" score. It uses
    ''' NumOlad_Hokm for the thresholds, but shares cmbTypeHokm, NumDarsadZarib, TxtDtStart and the
    ''' same form gate with the plain handler.
    ''' </summary>
    Private Sub NumEmtiazAeleMandi_Hokm_GotFocus(sender As Object, e As EventArgs) Handles NumEmtiazAeleMandi_Hokm.GotFocus
        'Darsad zarib


        If cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Or cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then

            If NumEmtiazAeleMandi_Hokm.Value <> 0 Then
                If (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) > 1403 Then
                    If ClsGlobal._Add_30_Darsad_Aele_Olad_1404 Then
                        If NumOlad_Hokm.Value <= 34387350 Then

                            If NumEmtiazAeleMandi_Hokm.Value <> 3625 Then
                                NumEmtiazAeleMandi_Hokm.Value = 3625
                            End If

                        ElseIf NumOlad_Hokm.Value > 34387350 And NumEmtiazAeleMandi_Hokm.Value <> 4712.5 Then
                            NumEmtiazAeleMandi_Hokm.Value = 4712.5
                        End If
                    ElseIf NumEmtiazAeleMandi_Hokm.Value <> 3625 Then
                        NumEmtiazAeleMandi_Hokm.Value = 3625
                    End If
                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) > 1402 Then
                    If NumEmtiazAeleMandi_Hokm.Value <> 2900 And NumOlad_Hokm.Value <= 17191240 Then
                        NumEmtiazAeleMandi_Hokm.Value = 2900
                    ElseIf NumEmtiazAeleMandi_Hokm.Value <> 3770 And NumOlad_Hokm.Value > 17191240 Then
                        NumEmtiazAeleMandi_Hokm.Value = 3770

                    End If
                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) > 1401 Then

                    If NumEmtiazAeleMandi_Hokm.Value <> 0 Then
                        NumEmtiazAeleMandi_Hokm.Value = _
                                                                    Math.Floor(2280 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580)
                    End If

                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And CInt(TxtDtStart.Text.Substring(0, 4)) = 1401 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 7 Then

                    If NumEmtiazAeleMandi_Hokm.Value <> 0 Then
                        NumEmtiazAeleMandi_Hokm.Value = _
                                                         Math.Floor(1822.5 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580)
                    End If

                ElseIf (GrpForm580.Enabled Or _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And (CInt(TxtDtStart.Text.Substring(0, 4)) > 1398 Or CInt(TxtDtStart.Text.Substring(0, 4)) = 1398 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 12) Then

                    If NumEmtiazAeleMandi_Hokm.Value <> 0 Then
                        NumEmtiazAeleMandi_Hokm.Value = _
                                                                        1215 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580
                    End If

                ElseIf GrpForm580.Enabled Then

                    If NumEmtiazAeleMandi_Hokm.Value <> 0 Then
                        NumEmtiazAeleMandi_Hokm.Value = _
                                                                        810 * IIf(cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * _Zarib_For_Calc_Hoghogh_Form580
                    End If

                End If


            End If

        End If
    End Sub

    Private Sub NumEmtiazAeleMandi_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazAeleMandi.ValueChanged

        ' Amount = score * Calc_Zarib(start year, 0) * _Zarib_For_Calc_Hoghogh_Form580. Assigning
        ' NumAeleMandi lets its handler run _Calc_All, and the call below runs it again.
        NumAeleMandi.Value = CDbl(NumEmtiazAeleMandi.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580

        _Calc_All()

    End Sub

    Private Sub NumEmtiazAeleMandi_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazAeleMandi_Hokm.ValueChanged

        ' Outside insert state, and when info._Show_None_Calc is 1000 or more, a "_Hokm" score
        ' change only recalculates. Neither the plain score nor the "_Hokm" amount is touched.
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then

            ' Copying into NumEmtiazAeleMandi lets that field's handler recompute the plain
            ' amount.
            NumEmtiazAeleMandi.Value = NumEmtiazAeleMandi_Hokm.Value

            ' The "_Hokm" amount is the score times Calc_Zarib for the start year, without the
            ' _Zarib_For_Calc_Hoghogh_Form580 factor that the plain amount uses.
            NumAeleMandi_Hokm.Value = NumEmtiazAeleMandi_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)


        End If

        _Calc_All()

    End Sub

    ''' <summary>
    ''' Rounds a nonzero child score up to the step for the start date's period. Unlike the
    ''' family-score handlers, this one applies no form-state or GrpForm580 gate.
    ''' </summary>
    Private Sub NumEmtiazOlad_GotFocus(sender As Object, e As EventArgs) Handles NumEmtiazOlad.GotFocus


        If cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Or cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then


            If NumEmtiazOlad.Value <> 0 Then
                If CInt(TxtDtStart.Text.Substring(0, 4)) > 1403 Then
                    If ClsGlobal._Add_30_Darsad_Aele_Olad_1404 Then
                        ' With the flag set, values up to 5934 round up to a multiple of 2967.
                        ' Higher values become 5934 plus a multiple of 3857. For example, 7000
                        ' becomes 5934 + 3857 * Ceiling(1066 / 3857) = 9791.
                        If NumEmtiazOlad.Value <= 5934 Then

                            NumEmtiazOlad.Value = 2967 * Math.Ceiling(NumEmtiazOlad.Value / 2967)
                        Else
                            NumEmtiazOlad.Value = 5934 + 3857 * Math.Ceiling((NumEmtiazOlad.Value - 5934) / 3857)
                        End If
                    ElseIf NumEmtiazOlad.Value Mod 2967 <> 0 Then
                        ' With the flag off, a value that is not a multiple of 2967 rounds up to
                        ' one, so 3000 becomes 5934.
                        NumEmtiazOlad.Value = 2967 * Math.Ceiling(NumEmtiazOlad.Value / 2967)
                    End If
                ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) > 1402 Then
                    ' A value that is already a multiple of 1780, or that is 3560 plus a multiple
                    ' of 2314, is left as is. Otherwise values up to 3560 round up to a multiple
                    ' of 1780, and higher values round up in 2314 steps above 3560. For example,
                    ' 4000 becomes 3560 + 2314 = 5874.
                    If NumEmtiazOlad.Value <> 0 And NumEmtiazOlad.Value Mod 1780 <> 0 _
                    And (NumEmtiazOlad.Value - 3560) Mod 2314 <> 0 Then
                        If NumEmtiazOlad.Value <= 3560 Then
                            NumEmtiazOlad.Value = 1780 * Math.Ceiling(NumEmtiazOlad.Value / 1780)
                        Else
                            NumEmtiazOlad.Value = 3560 + 2314 * Math.Ceiling((NumEmtiazOlad.Value - 3560) / 2314)
                        End If
                    End If

                ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) > 1401 Then
                    ' Year 1402 uses a single step of 1050, so 1100 becomes 2100.
                    If NumEmtiazOlad.Value <> 0 And NumEmtiazOlad.Value Mod 1050 <> 0 Then
                        NumEmtiazOlad.Value = 1050 * Math.Ceiling(NumEmtiazOlad.Value / 1050)
                    End If

                ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) = 1401 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 7 Then
                    ' For months 7 to 12 of 1401, the step is 630. Earlier months of 1401 fall
                    ' through to the branches below.
                    If NumEmtiazOlad.Value <> 0 And NumEmtiazOlad.Value Mod 630 <> 0 Then

                        NumEmtiazOlad.Value = 630 * Math.Ceiling(NumEmtiazOlad.Value / 630)
                    End If

                ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) > 1398 Or _
                CInt(TxtDtStart.Text.Substring(0, 4)) = 1398 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 12 Then
                    ' From month 12 of 1398 through month 6 of 1401, the step is 315.
                    If NumEmtiazOlad.Value <> 0 And NumEmtiazOlad.Value Mod 315 <> 0 Then

                        NumEmtiazOlad.Value = 315 * Math.Ceiling(NumEmtiazOlad.Value / 315)
                    End If

                Else
                    ' Any earlier date uses a step of 210. For example, 250 becomes 420.
                    If NumEmtiazOlad.Value <> 0 And NumEmtiazOlad.Value Mod 210 <> 0 Then

                        NumEmtiazOlad.Value = 210 * Math.Ceiling(NumEmtiazOlad.Value / 210)
                    End If

                End If
            End If

        End If

    End Sub


End Class
