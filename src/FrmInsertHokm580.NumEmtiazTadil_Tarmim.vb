' Keeps this form's score inputs and their money amounts in step. When a score control changes,
' its handler multiplies the score by a factor (a start-year value from Calc_Zarib,
' NumDefaultZarib, or a rank calculator) and writes the amount control, then often calls
' _Calc_All. Controls ending in _Hokm are the source side: in insert state, or while
' info._Show_None_Calc is below 1000, their handlers copy each score into the matching Form580
' control, whose own ValueChanged handler then computes the Form580 amount, so one edit runs
' through two or three handlers. The child score is rounded up to a date-dependent step when its
' control gets focus, and several checkbox pairs mirror each other's Checked state.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rounds the hokm child score up to the next allowed step when the control gets focus, and
    ''' leaves a score of zero alone. The first four characters of TxtDtStart pick the step table,
    ''' so that text must start with a four-digit number, or Substring or CInt throws. Writing Value
    ''' here raises NumEmtiazolad_Hokm_ValueChanged, which passes the rounded score on.
    ''' </summary>
    Private Sub NumEmtiazOlad_Hokm_GotFocus(sender As Object, e As System.EventArgs) Handles NumEmtiazOlad_Hokm.GotFocus
        If (cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Or cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK) AndAlso NumEmtiazOlad_Hokm.Value <> 0 Then

            If CInt(TxtDtStart.Text.Substring(0, 4)) > 1403 Then
                ' With _Add_30_Darsad_Aele_Olad_1404 set, the steps are 2967 up to 5934 and 3857
                ' beyond it; for example 4000 gives Ceiling(4000 / 2967) = 2, so it becomes 5934.
                If _Add_30_Darsad_Aele_Olad_1404 Then
                    If NumEmtiazOlad_Hokm.Value <= 5934 Then
                        NumEmtiazOlad_Hokm.Value = 2967 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 2967)
                    Else
                        ' Above 5934 only the excess is rounded: 7000 leaves 1066, Ceiling(1066 /
                        ' 3857) = 1, so the result is 5934 + 3857 = 9791.
                        NumEmtiazOlad_Hokm.Value = 5934 + 3857 * Math.Ceiling((NumEmtiazOlad_Hokm.Value - 5934) / 3857)
                    End If
                Else
                    ' Without the flag every step is 2967, so 3000 becomes 5934 and an exact
                    ' multiple is kept.
                    If NumEmtiazOlad_Hokm.Value Mod 2967 <> 0 Then NumEmtiazOlad_Hokm.Value = 2967 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 2967)
                End If
            ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) > 1402 Then
                ' A value already on either grid is kept as it is: any multiple of 1780, or 3560
                ' plus a multiple of 2314, such as 5874.
                If NumEmtiazOlad_Hokm.Value <> 0 And NumEmtiazOlad_Hokm.Value Mod 1780 <> 0 And (NumEmtiazOlad_Hokm.Value - 3560) Mod 2314 <> 0 Then

                    ' Up to 3560 the steps are 1780, so 2000 becomes 3560.
                    If NumEmtiazOlad_Hokm.Value <= 3560 Then
                        NumEmtiazOlad_Hokm.Value = 1780 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 1780)
                    Else

                        ' Beyond 3560 only the excess is rounded in 2314 steps: 6000 leaves 2440,
                        ' Ceiling gives 2, so the result is 3560 + 4628 = 8188.
                        NumEmtiazOlad_Hokm.Value = 3560 + 2314 * Math.Ceiling((NumEmtiazOlad_Hokm.Value - 3560) / 2314)

                    End If
                End If

            ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) > 1401 Then
                If NumEmtiazOlad_Hokm.Value <> 0 And NumEmtiazOlad_Hokm.Value Mod 1050 <> 0 Then
                    ' One 1050 step for this range, so 1100 becomes 2100.
                    NumEmtiazOlad_Hokm.Value = 1050 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 1050)
                End If
            ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) = 1401 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 7 Then
                If NumEmtiazOlad_Hokm.Value <> 0 And NumEmtiazOlad_Hokm.Value Mod 630 <> 0 Then
                    ' For example 700 becomes 630 × 2 = 1260.
                    NumEmtiazOlad_Hokm.Value = 630 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 630)
                End If
            ElseIf CInt(TxtDtStart.Text.Substring(0, 4)) > 1398 Or (CInt(TxtDtStart.Text.Substring(0, 4)) = 1398 And CInt(TxtDtStart.Text.Substring(5, 2)) >= 12) Then
                If NumEmtiazOlad_Hokm.Value <> 0 And NumEmtiazOlad_Hokm.Value Mod 315 <> 0 Then
                    ' For example 400 becomes 315 × 2 = 630.
                    NumEmtiazOlad_Hokm.Value = 315 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 315)
                End If
            Else
                ' The oldest dates use 210 steps, so 250 becomes 420.
                If NumEmtiazOlad_Hokm.Value <> 0 And NumEmtiazOlad_Hokm.Value Mod 210 <> 0 Then
                    NumEmtiazOlad_Hokm.Value = 210 * Math.Ceiling(NumEmtiazOlad_Hokm.Value / 210)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Form580 child amount is the score × the start-year factor from Calc_Zarib ×
    ''' _Zarib_For_Calc_Hoghogh_Form580. It runs on every change, including the copy made by the
    ''' _Hokm handler.
    ''' </summary>
    Private Sub NumEmtiazOlad_ValueChanged(sender As Object, e As System.EventArgs) Handles NumEmtiazOlad.ValueChanged
        NumOlad.Value = CDbl(NumEmtiazOlad.Value * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * _Zarib_For_Calc_Hoghogh_Form580
    End Sub
    ''' <summary>
    ''' The same guard recurs in every _Hokm handler here. In insert state, or when
    ''' info._Show_None_Calc is below 1000, the score is copied to the Form580 control and the hokm
    ''' amount is recomputed; otherwise neither happens and the Form580 side keeps its own values.
    ''' </summary>
    Private Sub NumEmtiazolad_Hokm_ValueChanged(sender As Object, e As System.EventArgs) Handles NumEmtiazOlad_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumEmtiazOlad.Value = NumEmtiazOlad_Hokm.Value

            ' Unlike the Form580 amount, the hokm amount is not multiplied by
            ' _Zarib_For_Calc_Hoghogh_Form580.
            NumOlad_Hokm.Value = NumEmtiazOlad_Hokm.Value * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
        End If
    End Sub
    ''' <summary>
    ''' Only the score is copied here and no amount is derived. _Calc_All runs on every change, even
    ''' when the guard skips the copy.
    ''' </summary>
    Private Sub NumBadiAboHava_Hokm_ValueChanged(sender As Object, e As System.EventArgs) Handles NumBadiAboHava_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumBadiAboHava.Value = NumBadiAboHava_Hokm.Value

        End If
        _Calc_All()
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the climate handler: the copy is guarded, and _Calc_All always
    ''' runs.
    ''' </summary>
    Private Sub Numtosea_Hokm_ValueChanged(sender As Object, e As System.EventArgs) Handles NumTosea_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumTosea.Value = NumTosea_Hokm.Value

        End If
        _Calc_All()
    End Sub
    Private Sub HadeaghalDaryafti_ValueChanged(sender As Object, e As System.EventArgs)

        _Calc_All()

    End Sub

    ''' <summary>
    ''' Stores the score as _Max_Score_Tadil for start years after 1397 and later. Unless
    ''' _Form580_Tadil_Or_BandAlef_Calc_By_Software is set, it then recomputes NumTadil from the
    ''' score and a chosen year's factor.
    ''' </summary>
    Private Sub NumEmtiazTadil_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazTadil.ValueChanged


        If CDbl(TxtDtStart.Text.Substring(0, 4)) > 1396 Then _Max_Score_Tadil = NumEmtiazTadil.Value
        ' The nested IIf picks the year given to Calc_Zarib, and the first match wins: the in-hokm
        ' default from _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98; start year
        ' 1397; 1401 when the hokm score is 0, Score97 is off and NumSal exceeds 1401; under
        ' LastZaribYear, 1401 or 1400 by the ByScore flags when NumSal exceeds 1401, else NumSal;
        ' otherwise 1401 when NumSal and the start year both exceed 1401, else the start year. IIf
        ' evaluates every argument, so all these calls run. Example: flags off, hokm score 500,
        ' NumSal 1403 and start year 1403 give 1401.
        If _Form580_Tadil_Or_BandAlef_Calc_By_Software = False And NumTadil.Value <> CLng(CDbl(NumEmtiazTadil.Value * Calc_Zarib(CStr(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CInt(NumSal.Value)), IIf(TxtDtStart.Text.Substring(0, 4) = 1397, 1397, IIf(NumEmtiazTadil_Hokm.Value = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97 And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And NumSal.Value > 1401, 1400, NumSal.Value)), IIf(NumSal.Value > 1401 And CDbl(TxtDtStart.Text.Substring(0, 4)) > 1401, 1401, TxtDtStart.Text.Substring(0, 4))))))), 0)) * _Zarib_For_Calc_Hoghogh_Form580) Then
            ' CLng rounds the amount. This expression must stay identical to the one in the test
            ' above; because the value is written only when it differs, _Calc_All runs only when
            ' NumTadil actually changes.
            NumTadil.Value = CLng(CDbl(NumEmtiazTadil.Value * Calc_Zarib(CStr(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CInt(NumSal.Value)), IIf(TxtDtStart.Text.Substring(0, 4) = 1397, 1397, IIf(NumEmtiazTadil_Hokm.Value = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97 And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And NumSal.Value > 1401, 1400, NumSal.Value)), IIf(NumSal.Value > 1401 And CDbl(TxtDtStart.Text.Substring(0, 4)) > 1401, 1401, TxtDtStart.Text.Substring(0, 4))))))), 0)) * _Zarib_For_Calc_Hoghogh_Form580)
            _Calc_All()
        End If
    End Sub
    Private Sub NumEmtiazTafavotBandYe98_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazTafavotBandYe98.ValueChanged
        ' Stores _Max_Score_TafavotBandYe98 for start years after 1397. When
        ' _Form580_TafavotBandYe98_Show is off, the amount is forced to 0 and _Calc_All is not
        ' called.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) > 1397 Then _Max_Score_TafavotBandYe98 = NumEmtiazTafavotBandYe98.Value
        If _Form580_TafavotBandYe98_Show = False Then
            NumTafavotBandYe98.Value = 0
        ElseIf _Form580_TafavotBandYe98_Calc_By_Software = False And NumTafavotBandYe98.Value <> CLng(CDbl(NumEmtiazTafavotBandYe98.Value * Calc_Zarib(CStr(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CInt(NumSal.Value)), IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98 And NumSal.Value > 1401, IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And NumSal.Value > 1401, 1400, 1401), IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And NumSal.Value > 1401, 1400, NumSal.Value))))), 0)) * _Zarib_For_Calc_Hoghogh_Form580) Then
            ' The year choice differs from Tadil: there is no 1397 case and no start-date case.
            ' With a zero hokm score, Score98 off and NumSal above 1401, the year is 1400 if the
            ' TafavotBandYe98 ByScore1400 flag is set, else 1401; otherwise the Tadil_Or_BandAlef
            ' ByScore1401 and ByScore1400 flags apply, falling back to NumSal. Example: hokm score
            ' 0, flags off and NumSal 1402 give 1401. This assignment must repeat the test's
            ' expression exactly.
            NumTafavotBandYe98.Value = CLng(CDbl(NumEmtiazTafavotBandYe98.Value * Calc_Zarib(CStr(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CInt(NumSal.Value)), IIf(NumEmtiazTafavotBandYe98_Hokm.Value = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98 And NumSal.Value > 1401, IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And NumSal.Value > 1401, 1400, 1401), IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And NumSal.Value > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And NumSal.Value > 1401, 1400, NumSal.Value))))), 0)) * _Zarib_For_Calc_Hoghogh_Form580)
            _Calc_All()
        End If
    End Sub
    Private Sub CmbRank_Hokm_EnabledChanged(sender As Object, e As EventArgs)
        ' Once _Intialized is set, disabling the combo clears its selection by setting
        ' SelectedValue to 0.
        If _Intialized And Not CmbRank_Hokm.Enabled Then CmbRank_Hokm.SelectedValue = 0
    End Sub
    Private Sub CmbRank_Hokm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRank_Hokm.SelectedIndexChanged
        ' Needs an enabled hokm group, a selected rank, a nonzero NumTabaghe and a ten-character
        ' start date that Validate_Date accepts. Only the date check short-circuits; every And
        ' term is evaluated.
        If GrpHokm.Enabled And CmbRank_Hokm.SelectedIndex <> -1 And NumTabaghe.Value <> 0 _
                            And TxtDtStart.Text.Length = 10 AndAlso Validate_Date(TxtDtStart) = ClsGlobal.ValidationResult.Valid Then

            ' The rank score from Calc_Emtiaz_RotbeBandi is scaled by 100 before it is stored.
            NumEmtiazFogholadeRotbeBandi_Hokm.Value = Calc_Emtiaz_RotbeBandi(CInt(CmbRank_Hokm.SelectedValue), TxtDtStart.Text) * 100
            ' Reads the "Value" column of row 0 in the table that _Calc_RotbeBandi returns, so
            ' that table must have at least one row or this line throws.
            NumFogholadeRotbeBandi_Hokm.Value = _Calc_RotbeBandi(False, _Fill_Var_Row(0, Nothing)).Rows(0)("Value")
            ' Setting CmbRank.SelectedValue raises CmbRank_SelectedValueChanged, which may
            ' recompute the Form580 score and amount; the next line then copies the hokm score
            ' over it.
            If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
                CmbRank.SelectedValue = CmbRank_Hokm.SelectedValue
                NumEmtiazFogholadeRotbeBandi.Value = NumEmtiazFogholadeRotbeBandi_Hokm.Value

            End If
        End If
    End Sub
    Private Sub CmbRank_EnabledChanged(sender As Object, e As EventArgs)
        If _Intialized And Not CmbRank.Enabled Then CmbRank.SelectedValue = 0
    End Sub
    Private Sub CmbRank_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbRank.SelectedValueChanged
        ' Adds _Intialized, _Form_Loaded and not _Form_Closed to the hokm-side checks, so nothing
        ' is computed before the form is ready or after it is closed.
        If _Intialized And GrpForm580.Enabled And CmbRank.SelectedIndex <> -1 And _Form_Loaded And Not _Form_Closed And NumTabaghe.Value <> 0 _
                            And TxtDtStart.Text.Length = 10 AndAlso Validate_Date(TxtDtStart) = ClsGlobal.ValidationResult.Valid Then

            ' Mirrors the hokm handler but reads CmbRank and writes the Form580 score and amount.
            NumEmtiazFogholadeRotbeBandi.Value = Calc_Emtiaz_RotbeBandi(CInt(CmbRank.SelectedValue), TxtDtStart.Text) * 100

            NumFogholadeRotbeBandi.Value = _Calc_RotbeBandi(False, _Fill_Var_Row(0, Nothing)).Rows(0)("Value")


        End If
    End Sub
    Private Sub NumEmtiazTarmim_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazTarmim.ValueChanged
        ' Tarmim uses NumDefaultZarib instead of the year-based Calc_Zarib, then multiplies by
        ' _Zarib_For_Calc_Hoghogh_Form580, and CLng rounds the result.
        NumTarmim.Value = CLng(CDbl(NumEmtiazTarmim.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
    End Sub
    Private Sub NumEmtiazTarmim_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazTarmim_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumEmtiazTarmim.Value = NumEmtiazTarmim_Hokm.Value

            ' The hokm Tarmim amount uses the start-year factor instead of NumDefaultZarib.
            NumTarmim_Hokm.Value = NumEmtiazTarmim_Hokm.Value * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
        End If
    End Sub
    Private Sub NumEmtiazFogholadeTakhassosi_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazFogholadeTakhassosi.ValueChanged
        ' Uses the same NumDefaultZarib rule as Tarmim.
        NumFogholadeTakhassosi.Value = CLng(CDbl(NumEmtiazFogholadeTakhassosi.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
    End Sub
    ''' <summary>
    ''' Bound to two controls' events, so a change to NumEmtiazFogholadeMashaghelKhadamati also
    ''' recomputes NumFogholadeKhas from its own score, alongside the handler below.
    ''' </summary>
    Private Sub NumEmtiazFogholadeKhas_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazFogholadeKhas.ValueChanged, NumEmtiazFogholadeMashaghelKhadamati.ValueChanged
        NumFogholadeKhas.Value = CLng(CDbl(NumEmtiazFogholadeKhas.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
    End Sub
    Private Sub NumEmtiazFogholadeMashaghelKhadamati_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazFogholadeMashaghelKhadamati.ValueChanged

        NumFogholadeMashaghelKhadamati.Value = CLng(CDbl(NumEmtiazFogholadeMashaghelKhadamati.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
    End Sub
    ''' <summary>
    ''' Uses the same copy-and-amount pattern as the other _Hokm handlers, here for Takhassosi.
    ''' </summary>
    Private Sub NumEmtiazFogholadeTakhassosi_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazFogholadeTakhassosi_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumEmtiazFogholadeTakhassosi.Value = NumEmtiazFogholadeTakhassosi_Hokm.Value

            NumFogholadeTakhassosi_Hokm.Value = NumEmtiazFogholadeTakhassosi_Hokm.Value * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
        End If
    End Sub
    Private Sub NumEmtiazFogholadeKhas_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazFogholadeKhas_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumEmtiazFogholadeKhas.Value = NumEmtiazFogholadeKhas_Hokm.Value

            NumFogholadeKhas_Hokm.Value = NumEmtiazFogholadeKhas_Hokm.Value * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
        End If
    End Sub
    Private Sub NumEmtiazFogholadeMashaghelKhadamati_Hokm_ValueChanged(sender As Object, e As EventArgs) Handles NumEmtiazFogholadeMashaghelKhadamati_Hokm.ValueChanged
        If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            NumEmtiazFogholadeMashaghelKhadamati.Value = NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value

            NumFogholadeMashaghelKhadamati_Hokm.Value = NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value * Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
        End If
    End Sub
    ''' <summary>
    ''' Keeps the two checkboxes in step. A CheckBox raises CheckedChanged only when its value
    ''' actually changes, so the mirrored pair stops after one round.
    ''' </summary>
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated_CheckedChanged(sender As Object, e As EventArgs)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Checked

    End Sub
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated_CheckedChanged(sender As Object, e As EventArgs)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Checked

    End Sub
    ''' <summary>
    ''' VB names are case-insensitive, so _other_Current and _Other_Current refer to the same
    ''' checkbox.
    ''' </summary>
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current_CheckedChanged(sender As Object, e As EventArgs)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Checked
    End Sub
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.CheckedChanged
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Checked
    End Sub
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source_CheckedChanged(sender As Object, e As EventArgs)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Checked
    End Sub
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.CheckedChanged
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Checked
    End Sub
    ''' <summary>
    ''' The four handlers below form two mirrored pairs, Calculated and Current; each handler copies
    ''' its partner's Checked state.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Checked

    End Sub
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Checked
    End Sub
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Checked
    End Sub
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Checked
    End Sub

End Class
