' Recomputes the form's derived pay amounts from its score fields, but only once the form state
' and the start date pass the guard. It first sets a per-point factor in info._Score and rebuilds
' the _Hokm column from the _Hokm scores. It then rebuilds the current column as score ×
' NumDefaultZarib.Value × _Zarib_For_Calc_Hoghogh_Form580, rounding each item as configured. Tadil
' and TafavotBandYe98 are either taken from _Calc_Tadil/_Calc_Band_YE or computed from a year
' picked by the _Form580_ flags, then clamped against the _Last_ values. Other items come from the
' _Calc_ helpers, and both columns are summed last, so the sums see every value written before
' them.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Sub _Calc_All()
        ' Every later Substring(0, 4) on TxtDtStart relies on the length-10 check passing here.
        ' VB's And does not short-circuit, so Validate_Date runs even when the text is shorter.
        ' When the guard fails, nothing on the form changes.
        If _Form_State <> ClsGlobal._state._None And _Calc_Item = True And _Form_Loaded = True And _Form_Closed = False And TxtDtStart.Text.Length = 10 And Validate_Date(TxtDtStart) = ClsGlobal.ValidationResult.Valid Then
            ' Only when the first four characters equal 1397 is the factor taken from the existing
            ' job amount. Any other prefix falls to the Else branch, which takes it from
            ' Calc_Zarib.
            If TxtDtStart.Text.Substring(0, 4) = 1397 And GrpHokm.Enabled = True And NumEmtiazShoghl_Hokm.Value <> 0 Then
                ' The factor is used only if NumShoghl_Hokm is an exact multiple of its score. For
                ' example, 5000 with score 200 gives 5000 Mod 200 = 0, so info._Score = 25. A
                ' non-multiple such as 5010 matches neither branch, and info._Score keeps the
                ' value left by an earlier call.
                If NumShoghl_Hokm.Value Mod NumEmtiazShoghl_Hokm.Value = 0 And NumShoghl_Hokm.Value <> 0 Then
                    info._Score = CDbl(NumShoghl_Hokm.Value / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value))
                ElseIf NumShoghl_Hokm.Value = 0 And NumEmtiazShoghl_Hokm.Value <> 0 Then
                    ' A zero job amount with a non-zero score makes the factor come from
                    ' Calc_Zarib for the date prefix, as other years do.
                    info._Score = ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
                End If
            Else
                If GrpHokm.Enabled = True And NumEmtiazShoghl.Value <> 0 Then info._Score = ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
            End If
            If GrpHokm.Enabled = True Then
                If ((Convert.ToDouble(NumEmtiazShoghl_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazShoghl_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumShoghl_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazShoghl_Hokm.Value) * info._Score)
                Else
                    NumShoghl_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazShoghl_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazShaghel_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazShaghel_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumShaghel_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazShaghel_Hokm.Value) * info._Score)
                Else
                    NumShaghel_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazShaghel_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholAdeShoghl_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholAdeShoghl_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholAdeShoghl_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholAdeShoghl_Hokm.Value) * info._Score)
                Else
                    NumFogholAdeShoghl_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholAdeShoghl_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholadeModiriat_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value) * info._Score)
                Else
                    NumFogholadeModiriat_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholadeIsargari_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeIsargari_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholadeIsargari_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholadeIsargari_Hokm.Value) * info._Score)
                Else
                    NumFogholadeIsargari_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholadeIsargari_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholadeSakhtiKar_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeSakhtiKar_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholadeSakhtiKar_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholadeSakhtiKar_Hokm.Value) * info._Score)
                Else
                    NumFogholadeSakhtiKar_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholadeSakhtiKar_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazTarmim_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazTarmim_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumTarmim_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazTarmim_Hokm.Value) * info._Score)
                Else
                    NumTarmim_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazTarmim_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholadeTakhassosi_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeTakhassosi_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholadeTakhassosi_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholadeTakhassosi_Hokm.Value) * info._Score)
                Else
                    NumFogholadeTakhassosi_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholadeTakhassosi_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholadeKhas_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeKhas_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholadeKhas_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholadeKhas_Hokm.Value) * info._Score)
                Else
                    NumFogholadeKhas_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholadeKhas_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholadeMashaghelKhadamati_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value) * info._Score)
                Else
                    NumFogholadeMashaghelKhadamati_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumFogholAdeNeshanhaiDolai_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value) * info._Score)
                Else
                    NumFogholAdeNeshanhaiDolai_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazKhGang_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazKhGang_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumKhGang_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazKhGang_Hokm.Value) * info._Score)
                Else
                    NumKhGang_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazKhGang_Hokm.Value) * info._Score)
                End If
                If ((Convert.ToDouble(NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Value) * info._Score) - Math.Floor(Convert.ToDouble(NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Value) * info._Score)) >= 0.5 Then
                    NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value = Math.Ceiling(Convert.ToDouble(NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Value) * info._Score)
                Else
                    NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value = Math.Floor(Convert.ToDouble(NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Value) * info._Score)
                End If
                ' Food support on the _Hokm side uses Calc_Zarib for the date prefix directly
                ' instead of info._Score, with the same half-up rounding.
                If (Convert.ToDouble((NumEmtiazFogholadeHemayatGhazai_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) - Math.Floor(NumEmtiazFogholadeHemayatGhazai_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))) >= 0.5 Then
                    NumFogholadeHemayatGhazai_Hokm.Value = Math.Ceiling(NumEmtiazFogholadeHemayatGhazai_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                Else
                    NumFogholadeHemayatGhazai_Hokm.Value = Math.Floor(NumEmtiazFogholadeHemayatGhazai_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                End If
                ' Family and child amounts are always truncated with Floor, never rounded up.
                NumAeleMandi_Hokm.Value = Math.Floor(NumEmtiazAeleMandi_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                NumOlad_Hokm.Value = Math.Floor(NumEmtiazOlad_Hokm.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
            End If
            ' The rounding mode comes from configuration: Ceiling, Floor, or Math.Round away from
            ' zero for any other value. Take score 350, NumDefaultZarib 1 and factor 1.2345. The
            ' product 432.075 gives 433 with Ceiling and 432 with Floor or Round.
            If _Form580_Shoghl_RoundType = _TypeRound._Ceiling Then
                NumShoghl.Value = Math.Ceiling((NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
            ElseIf _Form580_Shoghl_RoundType = _TypeRound._Floor Then
                NumShoghl.Value = Math.Floor((NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
            Else
                NumShoghl.Value = Math.Round((NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
            End If
            ' NumShaghel follows the same three-way rounding under its own setting,
            ' _Form580_Shaghel_RoundType.
            If _Form580_Shaghel_RoundType = _TypeRound._Ceiling Then
                NumShaghel.Value = Math.Ceiling((NumEmtiazShaghel.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
            ElseIf _Form580_Shaghel_RoundType = _TypeRound._Floor Then
                NumShaghel.Value = Math.Floor((NumEmtiazShaghel.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
            Else
                NumShaghel.Value = Math.Round((NumEmtiazShaghel.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
            End If


            ' For this order type the listed current allowances are forced to zero.
            ' NumFogholadeIsargari and NumFogholadeModiriat_BandZ are not assigned in this branch
            ' and keep their previous values.
            If cmbTypeHokm.SelectedValue = _TypeHokm_Bazneshastehi580._AzKarOftadegi Then
                NumFogholAdeShoghl.Value = 0
                NumFogholadeModiriat.Value = 0
                NumTafavotTatbigh.Value = 0
                NumFogholadeSakhtiKar.Value = 0
                NumTarmim.Value = 0
                NumFogholadeTakhassosi.Value = 0
                NumFogholadeKhas.Value = 0
                NumFogholadeMashaghelKhadamati.Value = 0
                NumFogholAdeNeshanhaiDolai.Value = 0
                NumKhGang.Value = 0
                NumMabeoTefavoteT2BandZM87Isaragran.Value = 0
                NumFogholadeHemayatGhazai.Value = 0
            Else
                ' NumFogholAdeShoghl has no rounding setting and always rounds half away from
                ' zero.
                NumFogholAdeShoghl.Value = Math.Round((NumEmtiazFogholAdeShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                If _Form580_FogholAdeModiriat_RoundType = _TypeRound._Ceiling Then
                    NumFogholadeModiriat.Value = Math.Ceiling((NumEmtiazFogholadeModiriat.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
                ElseIf _Form580_FogholAdeModiriat_RoundType = _TypeRound._Floor Then
                    NumFogholadeModiriat.Value = Math.Floor((NumEmtiazFogholadeModiriat.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
                Else
                    NumFogholadeModiriat.Value = Math.Round((NumEmtiazFogholadeModiriat.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                End If
                ' The BandZ management amount is rounded by the same
                ' _Form580_FogholAdeModiriat_RoundType setting as the main management amount.
                If _Form580_FogholAdeModiriat_RoundType = _TypeRound._Ceiling Then
                    NumFogholadeModiriat_BandZ.Value = Math.Ceiling((NumEmtiazFogholadeModiriat_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
                ElseIf _Form580_FogholAdeModiriat_RoundType = _TypeRound._Floor Then
                    NumFogholadeModiriat_BandZ.Value = Math.Floor((NumEmtiazFogholadeModiriat_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
                Else
                    NumFogholadeModiriat_BandZ.Value = Math.Round((NumEmtiazFogholadeModiriat_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                End If
                If _Form580_FogholAdeIsargari_RoundType = _TypeRound._Ceiling Then
                    NumFogholadeIsargari.Value = Math.Ceiling((NumEmtiazFogholadeIsargari.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
                ElseIf _Form580_FogholAdeIsargari_RoundType = _TypeRound._Floor Then
                    NumFogholadeIsargari.Value = Math.Floor((NumEmtiazFogholadeIsargari.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
                Else
                    NumFogholadeIsargari.Value = Math.Round((NumEmtiazFogholadeIsargari.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                End If
                ' These allowances have no rounding setting; each is score × NumDefaultZarib ×
                ' _Zarib_For_Calc_Hoghogh_Form580, rounded half away from zero.
                NumFogholadeSakhtiKar.Value = Math.Round((NumEmtiazFogholadeSakhtiKar.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumTarmim.Value = Math.Round((NumEmtiazTarmim.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumFogholadeTakhassosi.Value = Math.Round((NumEmtiazFogholadeTakhassosi.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumFogholadeKhas.Value = Math.Round((NumEmtiazFogholadeKhas.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumFogholadeMashaghelKhadamati.Value = Math.Round((NumEmtiazFogholadeMashaghelKhadamati.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumFogholAdeNeshanhaiDolai.Value = Math.Round((NumEmtiazFogholAdeNeshanhaiDolai.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumKhGang.Value = Math.Round((NumEmtiazKhGang.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                NumMabeoTefavoteT2BandZM87Isaragran.Value = Math.Round((NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                ' Current food support skips NumDefaultZarib. It multiplies the score by
                ' Calc_Zarib for the date prefix and by _Zarib_For_Calc_Hoghogh_Form580, then
                ' rounds half up by hand as on the _Hokm side.
                If ((Convert.ToDouble(NumEmtiazFogholadeHemayatGhazai.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580) - Math.Floor(Convert.ToDouble(NumEmtiazFogholadeHemayatGhazai.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580)) >= 0.5 Then
                    NumFogholadeHemayatGhazai.Value = Math.Ceiling((NumEmtiazFogholadeHemayatGhazai.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580)
                Else
                    NumFogholadeHemayatGhazai.Value = Math.Floor((NumEmtiazFogholadeHemayatGhazai.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580)
                End If
            End If


            ' Family and child amounts are computed for every order type, outside the zeroing
            ' branch above, and are always floored.
            NumAeleMandi.Value = Math.Floor((NumEmtiazAeleMandi.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580)
            NumOlad.Value = Math.Floor((NumEmtiazOlad.Value * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580)

            ' _Row is built once, here, and passed to _Calc_Tadil and _Calc_Band_YE below. That
            ' happens before NumTadil and NumTafavotBandYe98 are reassigned.
            Dim _Row As DataRow = _Fill_Var_Row(0, Nothing)

            ' A DBNull or Nothing order type is treated as _Shaghel for this test. Only the three
            ' excluded types reach the Else branch, which zeroes the _Hokm Tadil and BandYe98
            ' amounts. VB's IIf evaluates both branches, so SelectedValue is read either way.
            If IIf(IsDBNull(cmbTypeHokm.SelectedValue) Or IsNothing(cmbTypeHokm.SelectedValue), _TypeHokm_Bazneshastehi580._Shaghel, cmbTypeHokm.SelectedValue) <> _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No And IIf(IsDBNull(cmbTypeHokm.SelectedValue) Or IsNothing(cmbTypeHokm.SelectedValue), _TypeHokm_Bazneshastehi580._Shaghel, cmbTypeHokm.SelectedValue) <> _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi And IIf(IsDBNull(cmbTypeHokm.SelectedValue) Or IsNothing(cmbTypeHokm.SelectedValue), _TypeHokm_Bazneshastehi580._Shaghel, cmbTypeHokm.SelectedValue) <> _TypeHokm_Bazneshastehi580._Ghebat Then
                If GrpHokm.Enabled = True Then
                    ' A zero Tadil score is replaced by _Max_Score_Tadil_Hokm. The year handed to
                    ' Calc_Zarib comes from the date prefix: 1402 maps to 1401, anything above
                    ' 1402 maps to 1400, 1398 to 1401 are used as is, and 1397 or below maps to
                    ' 1397. For example, 1403 gives 1400. The result is rounded half up by hand.
                    If IIf(NumEmtiazTadil_Hokm.Value = 0, _Max_Score_Tadil_Hokm, NumEmtiazTadil_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 1397), 0) - Math.Floor(IIf(NumEmtiazTadil_Hokm.Value = 0, _Max_Score_Tadil_Hokm, NumEmtiazTadil_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 1397), 0)) >= 0.5 Then
                        NumTadil_Hokm.Value = Math.Ceiling(IIf(NumEmtiazTadil_Hokm.Value = 0, _Max_Score_Tadil_Hokm, NumEmtiazTadil_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 1397), 0))
                    Else
                        NumTadil_Hokm.Value = Math.Floor(IIf(NumEmtiazTadil_Hokm.Value = 0, _Max_Score_Tadil_Hokm, NumEmtiazTadil_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 1397), 0))
                    End If

                    ' The year mapping matches the Tadil one, except that a prefix of 1397 or
                    ' below passes 0 as the year to Calc_Zarib. A zero score is replaced by
                    ' _Max_Score_TafavotBandYe98_Hokm.
                    If (IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0, _Max_Score_TafavotBandYe98_Hokm, NumEmtiazTafavotBandYe98_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 0), 0) - Math.Floor(IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0, _Max_Score_TafavotBandYe98_Hokm, NumEmtiazTafavotBandYe98_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 0), 0))) >= 0.5 Then
                        NumTafavotBandYe98_Hokm.Value = Math.Ceiling(IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0, _Max_Score_TafavotBandYe98_Hokm, NumEmtiazTafavotBandYe98_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 0), 0))
                    Else
                        NumTafavotBandYe98_Hokm.Value = Math.Floor(IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0, _Max_Score_TafavotBandYe98_Hokm, NumEmtiazTafavotBandYe98_Hokm.Value) * ClsGlobal.Calc_Zarib(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4)), 0), 0))
                    End If
                End If
            Else
                ' Both _Hokm amounts are zeroed for the three excluded order types, whether or not
                ' GrpHokm is enabled.
                NumTadil_Hokm.Value = 0
                NumTafavotBandYe98_Hokm.Value = 0
            End If


            If _Form580_Tadil_Or_BandAlef_Calc_By_Software = True Then
                ' The software path takes the "Value" column of the first row of the table
                ' returned by _Calc_Tadil and uses the _Row built earlier.
                NumTadil.Value = _Calc_Tadil(Nothing, False, _Row, 0, CkbLoad_From_Personli.Checked, False).Rows(0)("Value")
            Else
                ' A 1397 prefix keeps the current NumTadil and only rounds it. IIf still evaluates
                ' every branch, so the _Set_DefaultZarib_In_Hokm_ helper and Calc_Zarib run
                ' anyway. In other years the amount is score × Calc_Zarib(year) ×
                ' _Zarib_For_Calc_Hoghogh_Form580. For instance, with NumSal 1403, prefix 1403, a
                ' non-zero _Hokm score and every flag false, the year is 1400.
                NumTadil.Value = Math.Round(IIf(TxtDtStart.Text.Substring(0, 4) = 1397, NumTadil.Value, NumEmtiazTadil.Value * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm = True, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(NumSal.Value), IIf(NumEmtiazTadil_Hokm.Value = 0 And _Form580_Tadil_Or_BandAlef_Calc_By_Score97 = False And NumSal.Value > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear = True, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 = True And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 = True And NumSal.Value > 1401, 1400, NumSal.Value)), IIf(NumSal.Value > 1401 And TxtDtStart.Text.Substring(0, 4) > 1401, IIf(TxtDtStart.Text.Substring(0, 4) = 1402, 1401, 1400), TxtDtStart.Text.Substring(0, 4))))), 0) * _Zarib_For_Calc_Hoghogh_Form580))
            End If

            ' With _Max_Fi set, _Last_Tadil_Hokm acts as a floor: 900 against 1000 becomes 1000.
            ' Otherwise _MaxValue_Equal_LastYear makes it a ceiling instead.
            If _Form580_Tadil_Or_BandAlef_Max_Fi = True Then
                If NumTadil.Value < _Last_Tadil_Hokm Then
                    NumTadil.Value = _Last_Tadil_Hokm
                End If
            ElseIf _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear = True And NumTadil.Value > _Last_Tadil_Hokm Then
                NumTadil.Value = _Last_Tadil_Hokm
            End If

            If _Form580_TafavotBandYe98_Show = True Then
                ' Inside the parentheses, And binds before Or. The software path is therefore
                ' taken when software calculation is on and either the service-only flag is off or
                ' CmbRaste is _Rasteh.Khadamat.
                If _Form580_TafavotBandYe98_Calc_By_Software = True And (_Form580_TafavotBandYe98_Only_For_Khadamat = True And CmbRaste.SelectedValue = _Rasteh.Khadamat Or _Form580_TafavotBandYe98_Only_For_Khadamat = False) Then
                    NumTafavotBandYe98.Value = _Calc_Band_YE(False, _Row, 0, False).Rows(0)("Value")
                Else
                    ' CLng rounds a .5 fraction to the even integer. If the score defined in the
                    ' order is not used, a zero _Hokm score after 1401 picks 1400 or 1401 by flag;
                    ' otherwise the Tadil after-year flags or NumSal pick the year.
                    NumTafavotBandYe98.Value = CLng(NumEmtiazTafavotBandYe98.Value * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm = True, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(NumSal.Value), IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0 And _Form580_TafavotBandYe98_Calc_By_Score98 = False And NumSal.Value > 1401, IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 = True And NumSal.Value > 1401, 1400, 1401), IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 = True And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 = True And NumSal.Value > 1401, 1400, NumSal.Value)))), 0) * _Zarib_For_Calc_Hoghogh_Form580)
                End If
            Else
                ' Hiding this item clears both its amount and its score, so later sums add nothing
                ' for it.
                NumTafavotBandYe98.Value = 0
                NumEmtiazTafavotBandYe98.Value = 0
            End If

            ' The last-year clamp works as for Tadil: _Max_Fi raises the amount to
            ' _Last_TafavotBandYe98_Hokm, and _MaxValue_Equal_LastYear caps it there instead.
            If _Form580_TafavotBandYe98_Max_Fi = True Then
                If NumTafavotBandYe98.Value < _Last_TafavotBandYe98_Hokm Then
                    NumTafavotBandYe98.Value = _Last_TafavotBandYe98_Hokm
                End If
            ElseIf _Form580_TafavotBandYe98_MaxValue_Equal_LastYear = True And NumTafavotBandYe98.Value > _Last_TafavotBandYe98_Hokm Then
                NumTafavotBandYe98.Value = _Last_TafavotBandYe98_Hokm
            End If

            _Calc_FogholadeVigeh()
            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = _Calc_Hokm_1400(_Fill_Var_Row(0, Nothing)).Rows(0)("Value")
            NumFogholadeRotbeBandi.Value = _Calc_RotbeBandi(False, _Fill_Var_Row(0, Nothing)).Rows(0)("Value")
            NumHadeaghalDaryafti.Value = _Calc_HadeaghalDaryafti(_DtEjra_Global, _Fill_Var_Row(0, Nothing)).Rows(0)("Value")
            NumTafavotTatbigh_Yearly.Value = _Calc_TafavotTatbigh_J_1_B_Alef_T_12(_DtEjra_Global, _Fill_Var_Row(0, Nothing)).Rows(0)("Value")
            ' The _Hokm total adds every allowance except
            ' NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, which is subtracted. The terms
            ' wrapped in CLng are rounded to whole numbers before being added.
            NumMSum_Hokm.Value = (NumTafavotTatbigh_Hokm.Value + CLng(NumShoghl_Hokm.Value) + CLng(NumFogholAdeNeshanhaiDolai_Hokm.Value) - CLng(NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value) + CLng(NumKhGang_Hokm.Value) + NumFogholadeModiriat_Hokm.Value + CLng(NumShaghel_Hokm.Value) + NumFogholadeSakhtiKar_Hokm.Value + NumFogholadeIsargari_Hokm.Value + NumFogholAdeShoghl_Hokm.Value + NumFogholadeVige_Hokm.Value + NumIsargari51_Hokm.Value + CLng(NumTadil_Hokm.Value) + CLng(NumTafavotBandYe98_Hokm.Value) + NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value + NumHadeaghalDaryafti_Hokm.Value + NumTafavotTatbigh_Maghamat_Hokm.Value)
            ' The += lines finish the same total with the ranking, yearly difference, repair,
            ' specialist, special and service amounts. NumTafavotTatbigh_Yearly here is the
            ' current-column control.
            NumMSum_Hokm.Value += NumFogholadeRotbeBandi_Hokm.Value
            NumMSum_Hokm.Value += NumTafavotTatbigh_Yearly.Value
            NumMSum_Hokm.Value += NumTarmim_Hokm.Value
            NumMSum_Hokm.Value += NumFogholadeTakhassosi_Hokm.Value
            NumMSum_Hokm.Value += NumFogholadeKhas_Hokm.Value
            NumMSum_Hokm.Value += NumFogholadeMashaghelKhadamati_Hokm.Value

            ' The current total mirrors the _Hokm total term for term: it subtracts
            ' NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 and completes with the same += additions
            ' below.
            NumMsum.Value = NumTafavotTatbigh.Value + CLng(NumShoghl.Value) + CLng(NumFogholAdeNeshanhaiDolai.Value) - CLng(NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value) + CLng(NumKhGang.Value) + NumFogholadeModiriat.Value + CLng(NumShaghel.Value) + NumFogholadeSakhtiKar.Value + NumFogholadeIsargari.Value + NumFogholAdeShoghl.Value + NumFogholadeVige.Value + NumIsargari51.Value + CLng(NumTadil.Value) + CLng(NumTafavotBandYe98.Value) + NumMabeoTefavoteT2BandZM87Isaragran.Value + NumHadeaghalDaryafti.Value + numTafavotTatbigh_Maghamat.Value
            NumMsum.Value += NumFogholadeRotbeBandi.Value
            NumMsum.Value += NumTafavotTatbigh_Yearly.Value
            NumMsum.Value += NumTarmim.Value
            NumMsum.Value += NumFogholadeTakhassosi.Value
            NumMsum.Value += NumFogholadeKhas.Value
            NumMsum.Value += NumFogholadeMashaghelKhadamati.Value
        End If
    End Sub

End Class
