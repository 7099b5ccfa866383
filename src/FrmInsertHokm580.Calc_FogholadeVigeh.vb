' Recalculates this form's special-allowance amount and percent fields (NumFogholadeVige,
' NumEmtiazFogholadeVige and their _Hokm counterparts) from the start date in TxtDtStart, the
' selected hokm type, the score fields and ClsGlobal settings. The hokm type decides the approach.
' One type rescales the hokm amount between coefficients. Four types force a zero amount. All
' other types build a running total f from coefficient-weighted scores, which later blocks turn
' into an amount through a percent. A table of suggested amounts can then reset the fields or open
' a FrmKhata dialog for the user to pick one. _Calc_Item, _Form_Loaded, _Form_Closed and
' _Form_State gate the work, _Calc_Vige blocks nested repeats, and exceptions end in a message box
' instead of propagating.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing and writes its results straight into the numeric controls. The total f built
    ''' in the general branch is carried into the hokm-side block at the end, so the order of the
    ''' blocks below matters.
    ''' </summary>
    Sub _Calc_FogholadeVigeh()
        Try
            ' All work needs the calc and loaded flags set, an open form, a non-null hokm type and
            ' a start date exactly 10 characters long. Year, month and day are read with
            ' Substring(0, 4), (5, 2) and (8, 2), which cannot go out of range at that length.
            ' Non-numeric text in those positions fails a conversion and ends in the Catch at the
            ' bottom.
            If _Calc_Item = True And _Form_Loaded = True And Not _Form_Closed And Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue) And TxtDtStart.Text.Length = 10 Then

                ' For this hokm type the amount is the hokm amount moved from the start year's
                ' Calc_Zarib value to NumDefaultZarib. For example, 1,000,000 / 2,000 * 2,500 =
                ' 1,250,000, which is then rounded by _Form580_Vige_RoundType.
                If IIf(Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) =
                    ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                    If ClsGlobal._Form580_Vige_RoundType = ClsGlobal._TypeRound._Ceiling Then
                        NumFogholadeVige.Value = Math.Ceiling(
                        CDbl(NumFogholadeVige_Hokm.Value / Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * NumDefaultZarib.Value)
                    ElseIf ClsGlobal._Form580_Vige_RoundType = ClsGlobal._TypeRound._Floor Then
                        NumFogholadeVige.Value = Math.Floor(
                            CDbl(NumFogholadeVige_Hokm.Value / Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * NumDefaultZarib.Value)
                    Else
                        ' Any round type other than ceiling or floor falls back to
                        ' half-away-from-zero rounding. The same three-way pattern repeats for
                        ' every rounded term below.
                        NumFogholadeVige.Value = Math.Round(
                            CDbl(NumFogholadeVige_Hokm.Value / Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * NumDefaultZarib.Value, 0, MidpointRounding.AwayFromZero)
                    End If
                ElseIf cmbTypeHokm.SelectedValue = _TypeHokm_Bazneshastehi580._Ghebat _
                    Or cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No _
                    Or cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi _
                    Or cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._AmadehBekhedmat Then
                    NumFogholadeVige.Value = 0
                Else

                    ' General case: f collects each score multiplied by one coefficient. Each term
                    ' uses NumDefaultZarib when _Form580_Vige_Calc_By_LastZaribYear is set, and
                    ' otherwise the Calc_Zarib value for the start year.
                    Dim ff1 As Double
                    Dim f, Scoref As Double
                    f = 0
                    ' Calc_Emtiaz_Shoghl receives the current NumFogholadeVige value, so a stored
                    ' amount can change the score. The course argument becomes _Course._Edari when
                    ' _Form580_Shoghl_Calc_All_By_Mutiply_1 is set. The boolean argument requires
                    ' _Form580_Vige_Calc_By_Software. It is False when the rotbe flags hold,
                    ' NumGeradeRotbe is nonzero and the date is 1400/06/31 or later: 1400/06/30
                    ' does not qualify, while 06/31 and 07/01 do. Otherwise And binds before Or,
                    ' so the value is (All_By_Mutiply_1 Or (For_Exist_Vige And amount <> 0 And
                    ' course Edari)) And _Form580_Vige_Calc_By_Shoghl_1.
                    ff1 = Calc_Emtiaz_Shoghl(NumTabaghe.Value, CmbRotbe.SelectedValue,
                                   CmbRotbeHerfei.SelectedValue, CmbRaste.SelectedValue, NumGeradeRotbe.Value,
                                   TxtDtStart.Text,
                                                    IIf(_Form580_Shoghl_Calc_All_By_Mutiply_1, _Course._Edari, CmbCourse.SelectedValue),
                                                         _Form580_Vige_Calc_By_Software And IIf(_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi And _Form580_RotbeBandi_Show And _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And Not NumGeradeRotbe.Value = 0 And (TxtDtStart.Text.Substring(0, 4) > 1400 Or (TxtDtStart.Text.Substring(0, 4) = 1400 And (TxtDtStart.Text.Substring(5, 2) > 6 Or (TxtDtStart.Text.Substring(5, 2) = 6 And TxtDtStart.Text.Substring(8, 2) = 31)))), False, (_Form580_Shoghl_Calc_All_By_Mutiply_1 Or (_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And Not NumFogholadeVige.Value = 0) And (CmbCourse.SelectedValue = _Course._Edari)) And _Form580_Vige_Calc_By_Shoghl_1),
                               NumFogholadeVige.Value, CmbPost_Maghamat.SelectedValue, cmbTypeHokm.SelectedValue, False)

                    If cmbTypeHokm.SelectedValue _
                        = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                        ff1 = Math.Round(ff1 * NumDarsadZarib.Value * 0.01, 0, MidpointRounding.AwayFromZero)
                    Else
                        ' With ceiling or floor configured, the occupation score is first scaled
                        ' by NumDarsadZarib as a percent and then rounded. For example, 123.4 * 80
                        ' * 0.01 = 98.72, which gives 99 under ceiling or 98 under floor.
                        If ClsGlobal._Form580_Shoghl_Score_RoundType = ClsGlobal._TypeRound._Ceiling Then
                            ff1 = Math.Ceiling(ff1 * NumDarsadZarib.Value * 0.01)
                        ElseIf ClsGlobal._Form580_Shoghl_Score_RoundType = ClsGlobal._TypeRound._Floor Then
                            ff1 = Math.Floor(ff1 * NumDarsadZarib.Value * 0.01)
                        End If
                    End If
                    ' Occupation score term: ff1 times the chosen coefficient, rounded by
                    ' _Form580_Shoghl_RoundType.
                    If _Form580_Shoghl_RoundType = ClsGlobal._TypeRound._Ceiling Then
                        f += Math.Ceiling(ff1 * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    ElseIf _Form580_Shoghl_RoundType = ClsGlobal._TypeRound._Floor Then
                        f += Math.Floor(ff1 * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    Else
                        f += Math.Round(ff1 * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                    End If

                    ' The Shaghel score term is rounded by its own setting, independent of the
                    ' occupation term.
                    If _Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Ceiling Then
                        f += Math.Ceiling(NumEmtiazShaghel.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    ElseIf _Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Floor Then
                        f += Math.Floor(NumEmtiazShaghel.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    Else
                        f += Math.Round(NumEmtiazShaghel.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                    End If
                    ' Ckb_BandZ selects the _BandZ variants of the management score here and of
                    ' the Shoghl allowance score below. Each term keeps its own round setting.
                    If Ckb_BandZ.Checked Then
                        If _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
                            f += Math.Ceiling(NumEmtiazFogholadeModiriat_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                        ElseIf _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
                            f += Math.Floor(NumEmtiazFogholadeModiriat_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                        Else
                            f += Math.Round(NumEmtiazFogholadeModiriat_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                        End If
                    Else
                        If _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
                            f += Math.Ceiling(NumEmtiazFogholadeModiriat.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                        ElseIf _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
                            f += Math.Floor(NumEmtiazFogholadeModiriat.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                        Else
                            f += Math.Round(NumEmtiazFogholadeModiriat.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                        End If
                    End If
                    ' CLng rounds ties to even, unlike the AwayFromZero rounding of the Math.Round
                    ' terms. A product of 2.5 becomes 2 here but 3 in a Math.Round term.
                    If Ckb_BandZ.Checked Then
                        f += CLng(NumEmtiazFogholAdeShoghl_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    Else
                        f += CLng(NumEmtiazFogholAdeShoghl.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    End If
                    ' The national-medal term uses the same CLng rounding and the same coefficient
                    ' choice.
                    f += CLng(NumFogholAdeNeshanhaiDolai.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    ' The KhGang score counts only when _Form580_Vige_By_KhGang is set. Otherwise
                    ' 0 is multiplied in and the term adds nothing.
                    f += CLng(IIf(_Form580_Vige_By_KhGang, NumEmtiazKhGang.Value, 0) * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))

                    If _Form580_FogholAdeIsargari_RoundType = ClsGlobal._TypeRound._Ceiling Then
                        f += Math.Ceiling(NumEmtiazFogholadeIsargari.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    ElseIf _Form580_FogholAdeIsargari_RoundType = ClsGlobal._TypeRound._Floor Then
                        f += Math.Floor(NumEmtiazFogholadeIsargari.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    Else
                        f += Math.Round(NumEmtiazFogholadeIsargari.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                    End If

                    f += CLng(NumEmtiazFogholadeSakhtiKar.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                    ' Adjustment amounts apply only to start years after 1397, comparing the
                    ' four-character year numerically. NumTadil is taken as an amount at
                    ' NumDefaultZarib. In last-year mode it is added as it is; otherwise it is
                    ' rescaled to the start year, for example 500,000 / 2,500 * 2,000 = 400,000.
                    f += CLng(IIf((TxtDtStart.Text.Substring(0, 4)) > 1397, IIf(_Form580_Vige_Calc_By_LastZaribYear, NumTadil.Value, (NumTadil.Value / NumDefaultZarib.Value) * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0))
                    ' The Band Ye 98 difference follows the same year rule and the same rescaling
                    ' as NumTadil.
                    f += CLng(IIf((TxtDtStart.Text.Substring(0, 4)) > 1397, IIf(_Form580_Vige_Calc_By_LastZaribYear, NumTafavotBandYe98.Value, (NumTafavotBandYe98.Value / NumDefaultZarib.Value) * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0))


                    Scoref = NumEmtiazFogholAdeShoghl_Hokm.Value + NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value + NumEmtiazFogholadeIsargari_Hokm.Value + NumEmtiazFogholadeModiriat_Hokm.Value + NumEmtiazShaghel_Hokm.Value + NumEmtiazFogholadeSakhtiKar_Hokm.Value + NumEmtiazShoghl_Hokm.Value
                    Scoref = IIf((Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score) * 1.0) - Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)) >= 0.5, Math.Ceiling(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)), Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)))
                    Scoref += CLng(IIf((TxtDtStart.Text.Substring(0, 4)) > 1397, NumTadil_Hokm.Value, 0))
                    Scoref += CLng(IIf((TxtDtStart.Text.Substring(0, 4)) > 1397, NumTafavotBandYe98_Hokm.Value, 0))



                    ' The percent calculation runs only when all of the following hold. The
                    ' Form580 group is enabled, the form is inserting, or info._Show_None_Calc is
                    ' below 1000. The state is not None. The amount or the percent is nonzero.
                    ' Neither amount box has focus, so a value being typed is not overwritten.
                    ' With both amount and percent at zero nothing is recalculated here.
                    If ((GrpForm580.Enabled) Or (_Form_State = ClsGlobal._state._insert) Or (info._Show_None_Calc < 1000)) And Not _Form_State = ClsGlobal._state._None And (Not NumFogholadeVige.Value = 0 Or Not NumEmtiazFogholadeVige.Value = 0) And (NumFogholadeVige.Focused = False And NumFogholadeVige_Hokm.Focused = False) Then
                        ' Two cases take the direct percent path. One is the Edari course outside
                        ' the Farhangi raste. The other is Farhangi under the multiply flags while
                        ' _Form580_Vige_Calc_230Edari_By_School is off. Every other case goes to
                        ' the table lookup in the Else.
                        If CmbCourse.SelectedValue = _Course._Edari And (CmbRaste.SelectedValue <> _Rasteh.Farhangi Or (((_Form580_Shoghl_Calc_All_By_Mutiply_1 Or (_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And Not NumFogholadeVige.Value = 0)) And _Form580_Vige_Calc_By_Shoghl_1) And CmbRaste.SelectedValue = _Rasteh.Farhangi And Not _Form580_Vige_Calc_230Edari_By_School)) Then
                            If _Form580_Vige_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                ' f becomes the given percent of the total, for example 10,000 *
                                ' 40 * 0.01 = 4,000. f keeps this scaled value for the hokm-side
                                ' block further down.
                                f = Math.Ceiling((f * NumEmtiazFogholadeVige.Value * 0.01))
                            ElseIf _Form580_Vige_RoundType = ClsGlobal._TypeRound._Floor Then
                                f = Math.Floor((f * NumEmtiazFogholadeVige.Value * 0.01))
                            Else
                                f = Math.Round((f * NumEmtiazFogholadeVige.Value * 0.01), 0, MidpointRounding.AwayFromZero)
                            End If

                            ' A zero NumShoghl clears both the amount and the percent instead of
                            ' applying the result.
                            If NumShoghl.Value = 0 Then
                                NumFogholadeVige.Value = 0
                                NumEmtiazFogholadeVige.Value = 0
                            Else
                                If _Form580_Vige_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                    ' The amount is the percent-scaled total times
                                    ' _Zarib_For_Calc_Hoghogh_Form580, rounded by the same Vige
                                    ' round setting.
                                    NumFogholadeVige.Value = Math.Ceiling((f * _Zarib_For_Calc_Hoghogh_Form580))
                                ElseIf _Form580_Vige_RoundType = ClsGlobal._TypeRound._Floor Then
                                    NumFogholadeVige.Value = Math.Floor((f * _Zarib_For_Calc_Hoghogh_Form580))
                                Else
                                    NumFogholadeVige.Value = Math.Round((f * _Zarib_For_Calc_Hoghogh_Form580), 0, MidpointRounding.AwayFromZero)
                                End If

                            End If
                        Else
                            ' Table path: the total is rebuilt from zero and later compared with
                            ' the suggested amounts.
                            Dim _Table As New ValueTable

                            f = 0
                            Scoref = 0
                            Scoref = NumEmtiazFogholAdeShoghl_Hokm.Value + NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value + NumEmtiazKhGang_Hokm.Value + NumEmtiazFogholadeIsargari_Hokm.Value + NumEmtiazFogholadeModiriat_Hokm.Value + NumEmtiazShaghel_Hokm.Value + NumEmtiazFogholadeSakhtiKar_Hokm.Value + NumEmtiazShoghl_Hokm.Value
                            Scoref = IIf((Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score) * 1.0) - Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)) >= 0.5, Math.Ceiling(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)), Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)))

                            f = 0
                            ff1 = Calc_Emtiaz_Shoghl(NumTabaghe.Value, CmbRotbe.SelectedValue,
                                                                        CmbRotbeHerfei.SelectedValue, CmbRaste.SelectedValue, NumGeradeRotbe.Value,
                                                                        TxtDtStart.Text,
                                                                            IIf(_Form580_Shoghl_Calc_All_By_Mutiply_1, _Course._Edari, CmbCourse.SelectedValue),
                                                                                        _Form580_Vige_Calc_By_Software And IIf(_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi And _Form580_RotbeBandi_Show And _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And Not NumGeradeRotbe.Value = 0 And (TxtDtStart.Text.Substring(0, 4) > 1400 Or (TxtDtStart.Text.Substring(0, 4) = 1400 And (TxtDtStart.Text.Substring(5, 2) > 6 Or (TxtDtStart.Text.Substring(5, 2) = 6 And TxtDtStart.Text.Substring(8, 2) = 31)))), False, (_Form580_Shoghl_Calc_All_By_Mutiply_1 Or (_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And Not NumFogholadeVige.Value = 0) And (CmbCourse.SelectedValue = _Course._Edari)) And _Form580_Vige_Calc_By_Shoghl_1),
                     NumFogholadeVige.Value, CmbPost_Maghamat.SelectedValue, cmbTypeHokm.SelectedValue, False)

                            If cmbTypeHokm.SelectedValue _
                        = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                                ff1 = Math.Round(ff1 * NumDarsadZarib.Value * 0.01, 0, MidpointRounding.AwayFromZero)
                            Else
                                ' Here the occupation score is only rounded, not multiplied by
                                ' NumDarsadZarib, so this total can differ from the first pass
                                ' even with equal inputs.
                                If _Form580_Shoghl_Score_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                    ff1 = Math.Ceiling(ff1)
                                ElseIf _Form580_Shoghl_Score_RoundType = ClsGlobal._TypeRound._Floor Then
                                    ff1 = Math.Floor(ff1)
                                End If
                            End If



                            ' The terms from here to the hard-work score mirror the first pass.
                            ' The adjustments are added later, from a source chosen by the
                            ' software flag.
                            If _Form580_Shoghl_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                f += Math.Ceiling(ff1 * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            ElseIf _Form580_Shoghl_RoundType = ClsGlobal._TypeRound._Floor Then
                                f += Math.Floor(ff1 * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            Else
                                f += Math.Round(ff1 * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                            End If


                            If _Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                f += Math.Ceiling(NumEmtiazShaghel.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            ElseIf _Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Floor Then
                                f += Math.Floor(NumEmtiazShaghel.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            Else
                                f += Math.Round(NumEmtiazShaghel.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                            End If
                            ' Ckb_BandZ again selects the _BandZ management score, and below the
                            ' _BandZ Shoghl allowance score.
                            If Ckb_BandZ.Checked Then
                                If _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                    f += Math.Ceiling(NumEmtiazFogholadeModiriat_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                                ElseIf _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
                                    f += Math.Floor(NumEmtiazFogholadeModiriat_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                                Else
                                    f += Math.Round(NumEmtiazFogholadeModiriat_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                                End If
                            Else
                                If _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                    f += Math.Ceiling(NumEmtiazFogholadeModiriat.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                                ElseIf _Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
                                    f += Math.Floor(NumEmtiazFogholadeModiriat.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                                Else
                                    f += Math.Round(NumEmtiazFogholadeModiriat.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                                End If
                            End If
                            If Ckb_BandZ.Checked Then
                                f += CLng(NumEmtiazFogholAdeShoghl_BandZ.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            Else
                                f += CLng(NumEmtiazFogholAdeShoghl.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            End If
                            f += CLng(NumFogholAdeNeshanhaiDolai.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            ' KhGang counts only under _Form580_Vige_By_KhGang, exactly as in the
                            ' first pass.
                            f += CLng(IIf(_Form580_Vige_By_KhGang, NumEmtiazKhGang.Value, 0) * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))

                            If _Form580_FogholAdeIsargari_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                f += Math.Ceiling(NumEmtiazFogholadeIsargari.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            ElseIf _Form580_FogholAdeIsargari_RoundType = ClsGlobal._TypeRound._Floor Then
                                f += Math.Floor(NumEmtiazFogholadeIsargari.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            Else
                                f += Math.Round(NumEmtiazFogholadeIsargari.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)), 0, MidpointRounding.AwayFromZero)
                            End If

                            f += CLng(NumEmtiazFogholadeSakhtiKar.Value * IIf(_Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                            ' Aveed_art_Sanavat starts at 0. The lookup runs only for non-Edari
                            ' courses, or for Edari Farhangi when
                            ' _Form580_Vige_Calc_230Edari_By_School is set; in every other case it
                            ' stays 0.
                            Dim Aveed_art_Sanavat As Double = 0
                            If CmbCourse.SelectedValue <> ClsGlobal._Course._Edari Or (CmbCourse.SelectedValue = ClsGlobal._Course._Edari And _Form580_Vige_Calc_230Edari_By_School And CmbRaste.SelectedValue = _Rasteh.Farhangi) Then
                                ' Passes the start year as an integer and the month as
                                ' two-character text. Whatever is in Aveed_art_Sanavat afterwards
                                ' is treated as a percent and divided by 100 on the next line, so
                                ' 35 becomes 0.35.
                                ClsGlobal._Calc_FogholAdeVizheh(CInt(TxtDtStart.Text.Substring(0, 4)), TxtDtStart.Text.Substring(5, 2), 0, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, NumGeradeRotbe.Value, CmbCourse.SelectedValue, Aveed_art_Sanavat, _Form580_Vige_Calc_1400_By_Zarib_1399, "", _Form580_Vige_For_Education_By_Max_Score)
                                Aveed_art_Sanavat = Aveed_art_Sanavat * 0.01

                            End If


                            Scoref = NumEmtiazFogholAdeShoghl_Hokm.Value + NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value + NumEmtiazFogholadeIsargari_Hokm.Value + NumEmtiazFogholadeModiriat_Hokm.Value + NumEmtiazShaghel_Hokm.Value + NumEmtiazFogholadeSakhtiKar_Hokm.Value + NumEmtiazShoghl_Hokm.Value
                            Scoref = IIf((Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score) * 1.0) - Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)) >= 0.5, Math.Ceiling(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)), Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)))

                            Dim Row = _Table.NewRow
                            ' The returned table replaces _Table, and it is built with the
                            ' fraction from Aveed_art_Sanavat. Its rows are read below through the
                            ' Value, Darsad and Msg columns.
                            _Table = _Fill_All_Fi_FogholadeVige(0, Aveed_art_Sanavat, _Fill_Var_Row(0, Nothing), False)
                            ' Adjustments are added only for years after 1397. Software mode uses
                            ' the form's own value; otherwise the hokm value rounded by CLng is
                            ' used.
                            f += IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(_Form580_Vige_Calc_By_Software, NumTadil.Value, CLng(NumTadil_Hokm.Value)), 0)

                            ' The Band Ye 98 difference is added under the same year and
                            ' software-mode rule.
                            f += IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(_Form580_Vige_Calc_By_Software, NumTafavotBandYe98.Value, CLng(NumTafavotBandYe98_Hokm.Value)), 0)

                            ' Dialog copy of the suggestion table: Type holds the suggested
                            ' amount, Field the percent and Msg the text.
                            Dim DT As New DataTable
                            DT.Columns.Add("Field")
                            DT.Columns.Add("Msg")
                            DT.Columns.Add("Type")
                            For Each ValueRow As DataRow In _Table.Rows
                                Dim NewRow = DT.NewRow
                                NewRow("Type") = ValueRow("Value")
                                NewRow("Field") = ValueRow("Darsad")
                                NewRow("Msg") = ValueRow("Msg")
                                DT.Rows.Add(NewRow)
                            Next


                            Dim DV As New DataView
                            DV.Table = _Table
                            ' Keeps the suggestions whose Value equals the current amount. The
                            ' filter is plain string concatenation of the decimal amount.
                            DV.RowFilter = "Value=" & NumFogholadeVige.Value
                            ' Fields are reset from the matching suggestion only when exactly one
                            ' suggestion matches and the percent field still equals the looked-up
                            ' default percent. DBNull becomes 0.
                            If DV.Count = 1 Then
                                ' The looked-up fraction is scaled back to a percent for the
                                ' comparison, for example 0.35 * 100 = 35. When no lookup ran,
                                ' this only matches a percent field of 0.
                                If CDec(NumEmtiazFogholadeVige.Value) = CDec(Aveed_art_Sanavat * 100) Then
                                    NumEmtiazFogholadeVige.Value = IIf(IsDBNull(DV(0)("Darsad")), 0, DV(0)("Darsad"))
                                    NumFogholadeVige.Value = IIf(IsDBNull(DV(0)("Value")), 0, DV(0)("Value"))
                                End If
                            ElseIf Not DT.Rows.Count <= 1 And Not _Calc_Vige Then
                                Dim FrmAlarm As New FrmKhata
                                FrmAlarm.Grdinfo.DataSource = DT
                                ' Grid layout: message, percent and amount side by side in the
                                ' first column set, each spanning two rows.
                                FrmAlarm.Grdinfo.RootTable.ColumnSets(0).Clear()
                                FrmAlarm.Grdinfo.RootTable.ColumnSets(0).Add(FrmAlarm.Grdinfo.RootTable.Columns("Msg"), 0, 0)
                                FrmAlarm.Grdinfo.RootTable.ColumnSets(0).Add(FrmAlarm.Grdinfo.RootTable.Columns("Field"), 0, 1)
                                FrmAlarm.Grdinfo.RootTable.ColumnSets(0).Add(FrmAlarm.Grdinfo.RootTable.Columns("Type"), 0, 2)
                                FrmAlarm.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
                                FrmAlarm.Grdinfo.RootTable.Columns("Field").RowSpan = 2
                                FrmAlarm.Grdinfo.RootTable.Columns("Type").RowSpan = 2
                                ' Only software mode keeps a choose button. Otherwise the continue
                                ' button is hidden and the dialog can only be closed.
                                If _Form580_Vige_Calc_By_Software = True Then
                                    FrmAlarm.Text = "مقادیر پیشنهادی فوق العاده ویژه"
                                    FrmAlarm.BtnContinue.Text = "انتخاب"
                                Else
                                    FrmAlarm.Text = "هشدار"
                                    FrmAlarm.BtnContinue.Visible = False
                                    FrmAlarm.BtnCancel.Text = "بستن"
                                    FrmAlarm.Text = "مقادیر پیشنهادی فوق العاده ویژه"
                                End If

                                ' Fixed widths keep the message column wide and the two number
                                ' columns narrow, with captions set only on the number columns.
                                FrmAlarm.Grdinfo.RootTable.Columns("Msg").Width = 1500
                                FrmAlarm.Grdinfo.RootTable.Columns("Field").Width = 200
                                FrmAlarm.Grdinfo.RootTable.Columns("Type").Width = 200
                                FrmAlarm.Grdinfo.RootTable.Columns("Type").Caption = "مبلغ پیشنهادی"
                                FrmAlarm.Grdinfo.RootTable.Columns("Field").Caption = "درصد"

                                FrmAlarm._Selectable_Grdinfo_Row = True
                                ' Only an OK result copies the selected row's amount and percent
                                ' into the fields. The dialog is disposed either way.
                                If FrmAlarm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    NumFogholadeVige.Value = CDec(FrmAlarm.Grdinfo.CurrentRow.Cells("Type").Value)
                                    NumEmtiazFogholadeVige.Value = CDec(FrmAlarm.Grdinfo.CurrentRow.Cells("Field").Value)
                                End If
                                FrmAlarm.Dispose()

                            ElseIf _Form580_Vige_Calc_By_Software = True Then
                                If _Form580_Vige_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                    NumFogholadeVige.Value = Math.Ceiling((f * NumEmtiazFogholadeVige.Value * 0.01))
                                ElseIf _Form580_Vige_RoundType = ClsGlobal._TypeRound._Floor Then
                                    NumFogholadeVige.Value = Math.Floor((f * NumEmtiazFogholadeVige.Value * 0.01))
                                Else
                                    NumFogholadeVige.Value = Math.Round((f * NumEmtiazFogholadeVige.Value * 0.01), 0, MidpointRounding.AwayFromZero)
                                End If

                            End If


                        End If
                    End If
                    ' Hokm-side recalculation, gated like the block above but on GrpHokm and the
                    ' hokm fields. It reuses f as left by whichever branch ran before it.
                    If GrpHokm.Enabled And _Calc_Item = True And _Form_Loaded = True And Not _Form_Closed And Not _Form_State = ClsGlobal._state._None And (Not NumFogholadeVige_Hokm.Value = 0 Or Not NumEmtiazFogholadeVige_Hokm.Value = 0) And (NumFogholadeVige.Focused = False And NumFogholadeVige_Hokm.Focused = False) Then

                        ' Unlike the software-side total, this hokm score sum always includes the
                        ' KhGang hokm score.
                        Scoref = NumEmtiazFogholAdeShoghl_Hokm.Value + NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value + NumEmtiazKhGang_Hokm.Value + NumEmtiazFogholadeIsargari_Hokm.Value + NumEmtiazFogholadeModiriat_Hokm.Value + NumEmtiazShaghel_Hokm.Value + NumEmtiazFogholadeSakhtiKar_Hokm.Value + NumEmtiazShoghl_Hokm.Value
                        ' Rounds the sum times the year's Calc_Zarib value half up; for year 1397
                        ' info._Score is used as the multiplier instead. A product of 4,320.5 has
                        ' fraction 0.5 and goes to the ceiling, 4,321, while 4,320.4 goes to the
                        ' floor, 4,320.
                        Scoref = IIf((Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score) * 1.0) - Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)) >= 0.5, Math.Ceiling(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)), Math.Floor(Scoref * IIf(Not TxtDtStart.Text.Substring(0, 4) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)))

                        ' The hokm adjustment amounts are added after that rounding, again only
                        ' for years after 1397.
                        Scoref += CLng(IIf((TxtDtStart.Text.Substring(0, 4)) > 1397, NumTadil_Hokm.Value, 0))
                        Scoref += CLng(IIf((TxtDtStart.Text.Substring(0, 4)) > 1397, NumTafavotBandYe98_Hokm.Value, 0))

                        ' The hokm percent is applied with CLng rounding, for example 12,300 * 35
                        ' * 0.01 = 4,305.
                        Scoref = CLng(Scoref * NumEmtiazFogholadeVige_Hokm.Value * 0.01)

                        ' As on the software side, a zero NumShoghl clears the hokm amount and
                        ' percent.
                        If NumShoghl.Value = 0 Then
                            NumFogholadeVige_Hokm.Value = 0
                            NumEmtiazFogholadeVige_Hokm.Value = 0
                        Else
                            NumFogholadeVige_Hokm.Value = CLng(Scoref)
                        End If

                        ' Runs in insert mode, or with info._Show_None_Calc below 1000, outside
                        ' software mode. It sets the form's amount from f and the hokm percent,
                        ' then copies the hokm percent into the form's percent field.
                        If (_Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) And Not _Form580_Vige_Calc_By_Software And Not _Calc_Vige Then
                            ' _Calc_Vige stays set during these assignments and is cleared in
                            ' Finally, even if one of them throws. While it is set, a nested run
                            ' of this method skips both this block and the suggestions dialog.
                            _Calc_Vige = True
                            Try
                                If _Form580_Vige_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                    NumFogholadeVige.Value = Math.Ceiling((f * NumEmtiazFogholadeVige_Hokm.Value * 0.01))
                                ElseIf _Form580_Vige_RoundType = ClsGlobal._TypeRound._Floor Then
                                    NumFogholadeVige.Value = Math.Floor((f * NumEmtiazFogholadeVige_Hokm.Value * 0.01))
                                Else
                                    NumFogholadeVige.Value = Math.Round((f * NumEmtiazFogholadeVige_Hokm.Value * 0.01), 0, MidpointRounding.AwayFromZero)
                                End If
                                NumEmtiazFogholadeVige.Value = NumEmtiazFogholadeVige_Hokm.Value
                            Finally
                                _Calc_Vige = False
                            End Try
                        End If

                    End If

                End If
            End If


        Catch ex As Exception
            ' Any failure, including date text that doesn't convert, is shown with the exception
            ' message and swallowed. Fields already written before the failure keep their new
            ' values.
            MsgBox("خطا در محاسبه فوق العاده ویژه" + vbNewLine + ex.Message)
        End Try
    End Sub

End Class
