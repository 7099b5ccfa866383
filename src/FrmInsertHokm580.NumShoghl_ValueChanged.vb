' Event handlers that keep each job amount field in step with its job score and cap the shaghel
' score at 75 percent of the job score. For the first pair, the amount is the score times
' NumDefaultZarib times _Zarib_For_Calc_Hoghogh_Form580, rounded the way _Form580_Shoghl_RoundType
' selects. For the _Hokm pair, the coefficient comes from Calc_Zarib, or from info._Score when the
' first four characters of TxtDtStart are 1397. NumShoghl_Hokm_ValueChanged sets info._Score from
' the amount the user types, so the two _Hokm handlers share that value. After the _Hokm values
' change, the handlers call _Calc_All last.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Private Sub NumEmtiazShoghl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumEmtiazShoghl.ValueChanged
        ' Example: a product of 252.5 gives 253 under _Ceiling, 252 under _Floor, and 253
        ' otherwise, because the fallback rounds midpoints away from zero.
        If _Form580_Shoghl_RoundType = _TypeRound._Ceiling Then
            NumShoghl.Value = Math.Ceiling(NumEmtiazShoghl.Value * NumDefaultZarib.Value * _Zarib_For_Calc_Hoghogh_Form580)
        ElseIf _Form580_Shoghl_RoundType = _TypeRound._Floor Then
            NumShoghl.Value = Math.Floor(NumEmtiazShoghl.Value * NumDefaultZarib.Value * _Zarib_For_Calc_Hoghogh_Form580)
        Else
            NumShoghl.Value = Math.Round(NumEmtiazShoghl.Value * NumDefaultZarib.Value * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
        End If

        'محاسبه حق شاغل
        If Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue) Then
            ' For these two types the shaghel amount is zeroed and no cap check runs.
            If cmbTypeHokm.SelectedValue = _TypeHokm_Bazneshastehi580._Ghebat Or cmbTypeHokm.SelectedValue = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No Then
                NumShaghel.Value = 0
            ElseIf NumEmtiazShaghel.Value > ((0.75) * (IIf(IIf(Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, NumEmtiazFogholadeModiriat.Value, 0) + NumEmtiazShoghl.Value)) Then
                ' 6 is MsgBoxResult.Yes, so the value is clamped only when the user agrees.
                If MsgBox("مبلغ حق شاغل نباید بیشتر از 75 درصد حق شغل باشد . آیا مایل به اصلاح مبلغ فوق هستید؟", MsgBoxStyle.YesNo, "") = 6 Then
                    NumEmtiazShaghel.Value = (((0.75) * (IIf(IIf(Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, NumEmtiazFogholadeModiriat.Value, 0) + NumEmtiazShoghl.Value)))
                End If
            End If
        End If

    End Sub

    Private Sub NumEmtiazShoghl_Hokm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumEmtiazShoghl_Hokm.ValueChanged
        ' TxtDtStart must start with four numeric characters, or Substring or CDbl throws.
        ' Example: a score of 151 times 2.5 is 377.5; its fraction of 0.5 takes Ceiling to 378,
        ' while 150 times 2.5 floors to 375.
        If NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score) - Math.Floor(NumEmtiazShoghl_Hokm.Value * (IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))) >= 0.5 Then

            NumShoghl_Hokm.Value = Math.Ceiling(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))
        Else
            NumShoghl_Hokm.Value = Math.Floor(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))
        End If
        If NumEmtiazShaghel_Hokm.Value > ((0.75) * (IIf(IIf(Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, NumEmtiazFogholadeModiriat_Hokm.Value, 0) + NumEmtiazShoghl_Hokm.Value)) Then
            If MsgBox("مبلغ حق شاغل نباید بیشتر از 75 درصد حق شغل باشد . آیا مایل به اصلاح مبلغ فوق هستید؟", MsgBoxStyle.YesNo, "") = 6 Then
                NumEmtiazShaghel_Hokm.Value = (((0.75) * (IIf(IIf(Not cmbTypeHokm.SelectedIndex = -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, NumEmtiazFogholadeModiriat_Hokm.Value, 0) + NumEmtiazShoghl_Hokm.Value)))
            End If
        End If

        ' It runs after the amount and any clamped shaghel score are set, so it sees the final
        ' values.
        _Calc_All()


    End Sub

    Private Sub NumShoghl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub NumShoghl_Hokm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumShoghl_Hokm.ValueChanged
        ' When either value is zero, no coefficient is derived and _Calc_All is skipped, which
        ' also avoids dividing by zero.
        If Not NumShoghl_Hokm.Value = 0 And Not NumEmtiazShoghl_Hokm.Value = 0 Then


            ' If the typed amount is an exact multiple of the score, the coefficient is read back
            ' and clamped to NumDefaultZarib's range. Example: 600 / 200 = 3, and with a Maximum
            ' of 2.5 the coefficient becomes 2.5 and the amount becomes 500.
            If CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397 And NumShoghl_Hokm.Value Mod NumEmtiazShoghl_Hokm.Value = 0 Then
                If NumDefaultZarib.Minimum > (NumShoghl_Hokm.Value / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value)) Then
                    info._Score = NumDefaultZarib.Minimum
                ElseIf NumDefaultZarib.Maximum < (NumShoghl_Hokm.Value / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value)) Then
                    info._Score = NumDefaultZarib.Maximum
                Else
                    info._Score = (NumShoghl_Hokm.Value / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value))
                End If

                If NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score) - Math.Floor(NumEmtiazShoghl_Hokm.Value * (IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))) >= 0.5 Then
                    ' If this assignment changes the value, it raises ValueChanged again and
                    ' re-enters this handler.
                    NumShoghl_Hokm.Value = Math.Ceiling(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))
                Else
                    NumShoghl_Hokm.Value = Math.Floor(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))
                End If
            ElseIf CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397 And Not NumShoghl_Hokm.Value Mod Math.Round(NumEmtiazShoghl_Hokm.Value, 0, MidpointRounding.AwayFromZero) = 0 And NumShoghl_Hokm.Value >= NumEmtiazShoghl_Hokm.Value And Me.Visible Then

                ' Example: with a score of 200 and info._Score 3, the amount 650 drops to 600 and
                ' gains 200, giving 800 because 3.25 > 3. The amount 590 drops to 400 and loses
                ' 200, giving 200.
                NumShoghl_Hokm.Value = NumShoghl_Hokm.Value - (NumShoghl_Hokm.Value Mod NumEmtiazShoghl_Hokm.Value) + IIf(NumShoghl_Hokm.Value / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value) > info._Score, NumEmtiazShoghl_Hokm.Value, -NumEmtiazShoghl_Hokm.Value)
            Else
                ' Any other case restores the coefficient from Calc_Zarib.
                info._Score = Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)
            End If
            _Calc_All()
        End If
    End Sub



End Class
