' Keeps the 580 form's paired score and amount fields in step. Each handler reacts to a score
' control changing, turns the score into an amount, and ends with _Calc_All so the totals follow.
' Controls with the _Hokm suffix use a factor chosen from the first four characters of TxtDtStart:
' ClsGlobal.Calc_Zarib of them, or Info._Score when they equal 1397. Their plain counterparts use
' NumDefaultZarib times _Zarib_For_Calc_Hoghogh_Form580. When the form is in insert state or
' Info._Show_None_Calc is below 1000, each _Hokm handler copies its score into the plain control,
' which raises that control's own handler, so one edit reaches both columns.
Partial Public Class FrmInsertHokm580
    Inherits Form


    ''' <summary>
    ''' Enables or locks the NumEmtiazShaghel_Hokm input, mirrors the step into NumTabaghe when
    ''' allowed, and always ends by recalculating.
    ''' </summary>
    Private Sub NumTabaghe_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumTabaghe_Hokm.ValueChanged

        '--------------------- Jabaee
        If ((_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) And Me.CmbRotbe_Hokm.SelectedIndex <> -1 And
           Me.NumTabaghe_Hokm.Value <> 0 And Me.NumTabaghe.Value <> 0 And
           Me.TxtDtStart.Text.Length = 10 AndAlso Me.Validate_Date(Me.TxtDtStart) = ClsGlobal.ValidationResult.Valid) Then
            ' This branch needs all of these: insert state or Info._Show_None_Calc under 1000, a
            ' CmbRotbe_Hokm selection, nonzero NumTabaghe_Hokm and NumTabaghe, and a 10-character
            ' TxtDtStart. Validate_Date runs only after the length test passes, because AndAlso
            ' short-circuits while the earlier And/Or operands are all evaluated.
            _Calc_Shoghl()
            Me.NumEmtiazShaghel_Hokm.ReadOnly = False
            Me.NumEmtiazShaghel_Hokm.Enabled = True
        ElseIf (Me.CmbRotbe.SelectedIndex = -1 And Me.NumTabaghe_Hokm.Value = 0) Then
            ' Locks and zeroes the input only when CmbRotbe, not the _Hokm combo, has no selection
            ' and NumTabaghe_Hokm is 0. In every other failing case the control keeps its state
            ' and value.
            Me.NumEmtiazShaghel_Hokm.ReadOnly = True
            Me.NumEmtiazShaghel_Hokm.Enabled = False
            Me.NumEmtiazShaghel_Hokm.Value = 0
        End If

        '---------------------


        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then
            ' _Calc_Shoghl is called again after the copy so it sees the mirrored step, so it can
            ' run twice in one event when the block above also fired.
            Me.NumTabaghe.Value = Me.NumTabaghe_Hokm.Value
            _Calc_Shoghl()
        End If

        ' Runs on every path, so totals refresh even when neither branch above applied.
        _Calc_All()


    End Sub

    Private Sub NumGeradeRotbe_Hokm_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clears the value on disable only once _Intialized is True, so disabling during setup
        ' leaves the value as it is.
        If (_Intialized = True And Not Me.NumGeradeRotbe_Hokm.Enabled) Then
            Me.NumGeradeRotbe_Hokm.Value = 0
        End If

    End Sub

    Private Sub NumGeradeRotbe_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumGeradeRotbe_Hokm.ValueChanged


        ' Pins the value into Minimum..Maximum first, so the range test repeated in the condition
        ' below holds for the same enable/calculate logic as the NumTabaghe_Hokm handler.
        If Me.NumGeradeRotbe_Hokm.Value > Me.NumGeradeRotbe_Hokm.Maximum Then
            Me.NumGeradeRotbe_Hokm.Value = Me.NumGeradeRotbe_Hokm.Maximum
        ElseIf Me.NumGeradeRotbe_Hokm.Value < Me.NumGeradeRotbe_Hokm.Minimum Then
            Me.NumGeradeRotbe_Hokm.Value = Me.NumGeradeRotbe_Hokm.Minimum
        End If

        '--------------------- Jabaee
        If (Me.NumGeradeRotbe_Hokm.Value <= Me.NumGeradeRotbe_Hokm.Maximum And Me.NumGeradeRotbe_Hokm.Value >= Me.NumGeradeRotbe_Hokm.Minimum And
           (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) And Me.CmbRotbe_Hokm.SelectedIndex <> -1 And
           Me.NumTabaghe_Hokm.Value <> 0 And Me.NumTabaghe.Value <> 0 And
           Me.TxtDtStart.Text.Length = 10 AndAlso Me.Validate_Date(Me.TxtDtStart) = ClsGlobal.ValidationResult.Valid) Then
            _Calc_Shoghl()
            Me.NumEmtiazShaghel_Hokm.ReadOnly = False
            Me.NumEmtiazShaghel_Hokm.Enabled = True
        ElseIf (Me.CmbRotbe.SelectedIndex = -1 And Me.NumTabaghe_Hokm.Value = 0) Then
            Me.NumEmtiazShaghel_Hokm.ReadOnly = True
            Me.NumEmtiazShaghel_Hokm.Enabled = False
            Me.NumEmtiazShaghel_Hokm.Value = 0
        End If

        '---------------------


        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then
            ' Mirrors into NumGeradeRotbe under the same state test used for every _Hokm-to-plain
            ' copy.
            Me.NumGeradeRotbe.Value = Me.NumGeradeRotbe_Hokm.Value
            _Calc_Shoghl()
        End If

        _Calc_All()


    End Sub

    Private Sub NumEmtiazShaghel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazShaghel.ValueChanged


        ' Caps the score at 0.75 × NumEmtiazShoghl. NumEmtiazFogholadeModiriat is added only when
        ' cmbTypeHokm has a non-null selection equal to _Sayer_Nahadha_GhavaninPardakht_MKK; no
        ' selection counts as 0. Example: Shoghl 400 and Modiriat 100 give a cap of 400 for that
        ' type and 300 for any other. Assigning the cap raises this handler again, and the value
        ' then passes.
        If (Me.NumEmtiazShaghel.Value > IIf(IIf(Me.cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue), Me.cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, Me.NumEmtiazFogholadeModiriat.Value, 0) + Me.NumEmtiazShoghl.Value * 0.75) Then Me.NumEmtiazShaghel.Value = IIf(IIf(Me.cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue), Me.cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, Me.NumEmtiazFogholadeModiriat.Value, 0) + Me.NumEmtiazShoghl.Value * 0.75

        ' The amount is score × NumDefaultZarib × _Zarib_For_Calc_Hoghogh_Form580, rounded per
        ' ClsGlobal._Form580_Shaghel_RoundType. That is ceiling, floor, or otherwise nearest with
        ' halves away from zero, so 1234.5 gives 1235 in the last mode and 1234 under floor.
        If ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Ceiling Then
            Me.NumShaghel.Value = Math.Ceiling((Me.NumEmtiazShaghel.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        ElseIf ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Floor Then
            Me.NumShaghel.Value = Math.Floor((Me.NumEmtiazShaghel.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        Else
            Me.NumShaghel.Value = Math.Round((Me.NumEmtiazShaghel.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
        End If

        _Calc_All()

    End Sub

    Private Sub NumEmtiazShaghel_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazShaghel_Hokm.ValueChanged


        ' Same cap as NumEmtiazShaghel, built from the _Hokm columns: 0.75 × NumEmtiazShoghl_Hokm,
        ' plus NumEmtiazFogholadeModiriat_Hokm for the same hokm type only.
        If (Me.NumEmtiazShaghel_Hokm.Value > IIf(IIf(Me.cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue), Me.cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, Me.NumEmtiazFogholadeModiriat_Hokm.Value, 0) + Me.NumEmtiazShoghl_Hokm.Value * 0.75) Then Me.NumEmtiazShaghel_Hokm.Value = IIf(IIf(Me.cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue), Me.cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, Me.NumEmtiazFogholadeModiriat_Hokm.Value, 0) + Me.NumEmtiazShoghl_Hokm.Value * 0.75


        ' Rounds score × factor half-up by hand by testing the fractional part. A product of 812.5
        ' has fraction 0.5 and takes Math.Ceiling, giving 813; 812.49 takes Math.Floor, giving
        ' 812. TxtDtStart needs at least four characters for Substring to succeed.
        If Me.NumEmtiazShaghel_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score) - Math.Floor(Me.NumEmtiazShaghel_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)) >= 0.5 Then
            Me.NumShaghel_Hokm.Value = Math.Ceiling(Me.NumEmtiazShaghel_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score))
        Else
            Me.NumShaghel_Hokm.Value = Math.Floor(Me.NumEmtiazShaghel_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score))
        End If

        ' Mirroring raises NumEmtiazShaghel's handler, which re-applies its own cap and recomputes
        ' NumShaghel with the plain-column factors.
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazShaghel.Value = Me.NumEmtiazShaghel_Hokm.Value

        _Calc_All()


    End Sub

    Private Sub NumEmtiazShakhtiKar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeSakhtiKar.ValueChanged


        ' Unlike the Shaghel and Modiriat amounts, this product is assigned with no explicit
        ' rounding step.
        Me.NumFogholadeSakhtiKar.Value = (Me.NumEmtiazFogholadeSakhtiKar.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580
        _Calc_All()


    End Sub

    Private Sub NumEmtiazShakhtiKar_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeSakhtiKar_Hokm.ValueChanged

        ' Uses the same date-chosen factor as the other _Hokm handlers, without rounding, then
        ' mirrors the score to the plain control when allowed.
        Me.NumFogholadeSakhtiKar_Hokm.Value = Me.NumEmtiazFogholadeSakhtiKar_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazFogholadeSakhtiKar.Value = Me.NumEmtiazFogholadeSakhtiKar_Hokm.Value

        _Calc_All()

    End Sub

    Private Sub NumEMtiazModiriat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeModiriat.ValueChanged

        ' The single-line Else binds to the inner If. For the MKK hokm type,
        ' NumEmtiazShaghel.Maximum grows by CLng(0.75 × score), and CLng rounds halves to even, so
        ' a score of 150 adds 112. Any other selected type calls _Intialize_Maximum, and with no
        ' selection nothing changes. Each firing adds to the current Maximum.
        If Me.cmbTypeHokm.SelectedIndex <> -1 AndAlso (Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue)) Then If Me.cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then Me.NumEmtiazShaghel.Maximum += CLng(0.75 * Me.NumEmtiazFogholadeModiriat.Value) Else _Intialize_Maximum()
        ' Widens NumEmtiazShaghel_Hokm.Maximum the same way, sized from the _Hokm management score
        ' even though this handler fires on the plain control.
        If Me.cmbTypeHokm.SelectedIndex <> -1 AndAlso (Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue)) Then If Me.cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then Me.NumEmtiazShaghel_Hokm.Maximum += CLng(0.75 * Me.NumEmtiazFogholadeModiriat_Hokm.Value) Else _Intialize_Maximum()

        ' Same three-way rounding as NumShaghel, driven by the separate
        ' _Form580_FogholAdeModiriat_RoundType setting.
        If ClsGlobal._Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
            Me.NumFogholadeModiriat.Value = Math.Ceiling((Me.NumEmtiazFogholadeModiriat.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        ElseIf ClsGlobal._Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
            Me.NumFogholadeModiriat.Value = Math.Floor((Me.NumEmtiazFogholadeModiriat.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        Else
            Me.NumFogholadeModiriat.Value = Math.Round((Me.NumEmtiazFogholadeModiriat.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
        End If

        _Calc_All()

    End Sub

    Private Sub NumEMtiazModiriat_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeModiriat_Hokm.ValueChanged


        ' Applies the same half-up rounding and date-chosen factor as NumEmtiazShaghel_Hokm to the
        ' management score.
        If Me.NumEmtiazFogholadeModiriat_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score) - Math.Floor(Me.NumEmtiazFogholadeModiriat_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)) >= 0.5 Then
            Me.NumFogholadeModiriat_Hokm.Value = Math.Ceiling(Me.NumEmtiazFogholadeModiriat_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score))
        Else
            Me.NumFogholadeModiriat_Hokm.Value = Math.Floor(Me.NumEmtiazFogholadeModiriat_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score))
        End If

        ' Copying into the plain management score raises its handler, which adjusts the maxima and
        ' recomputes NumFogholadeModiriat.
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazFogholadeModiriat.Value = Me.NumEmtiazFogholadeModiriat_Hokm.Value

        _Calc_All()


    End Sub

    Private Sub NumEMtiazModiriat_BandZ_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeModiriat_BandZ_Hokm.ValueChanged


        ' This control's ValueChanged is also handled by NumEMtiazModiriat_BandZ_ValueChanged, so
        ' both handlers run for one change.
        If Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score) - Math.Floor(Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)) >= 0.5 Then
            Me.NumFogholadeModiriat_BandZ_Hokm.Value = Math.Ceiling(Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score))
        Else
            Me.NumFogholadeModiriat_BandZ_Hokm.Value = Math.Floor(Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score))
        End If

        ' Mirrors into the plain BandZ management score under the usual insert or
        ' Info._Show_None_Calc test.
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazFogholadeModiriat_BandZ.Value = Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value

        _Calc_All()


    End Sub

    ''' <summary>
    ''' Subscribed to four controls, but each run reads only NumEmtiazFogholadeModiriat_BandZ. A
    ''' change in any of them recomputes the plain BandZ management amount from that value.
    ''' </summary>
    Private Sub NumEMtiazModiriat_BandZ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeModiriat_BandZ.ValueChanged, NumEmtiazFogholAdeShoghl_BandZ.ValueChanged, NumEmtiazFogholAdeShoghl_BandZ_Hokm.ValueChanged, NumEmtiazFogholadeModiriat_BandZ_Hokm.ValueChanged

        ' Only NumEmtiazShaghel.Maximum is widened here; NumEmtiazShaghel_Hokm is left unchanged.
        If Me.cmbTypeHokm.SelectedIndex <> -1 AndAlso (Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not IsNothing(Me.cmbTypeHokm.SelectedValue)) Then If Me.cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then Me.NumEmtiazShaghel.Maximum += CLng(0.75 * Me.NumEmtiazFogholadeModiriat_BandZ.Value) Else _Intialize_Maximum()


        ' Rounds by the management setting rather than the Shaghel one, like NumFogholadeModiriat.
        If ClsGlobal._Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
            Me.NumFogholadeModiriat_BandZ.Value = Math.Ceiling((Me.NumEmtiazFogholadeModiriat_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        ElseIf ClsGlobal._Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
            Me.NumFogholadeModiriat_BandZ.Value = Math.Floor((Me.NumEmtiazFogholadeModiriat_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        Else
            Me.NumFogholadeModiriat_BandZ.Value = Math.Round((Me.NumEmtiazFogholadeModiriat_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
        End If

        _Calc_All()

    End Sub

    Private Sub NumEmtiazFogholAdeShoghl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholAdeShoghl.ValueChanged


        ' Plain-column amount with no rounding step, the same pattern as NumFogholadeSakhtiKar.
        Me.NumFogholAdeShoghl.Value = (Me.NumEmtiazFogholAdeShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580
        _Calc_All()

    End Sub

    Private Sub NumEmtiazFogholAdeShoghl_BandZ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholAdeShoghl_BandZ.ValueChanged


        ' NumEmtiazFogholAdeShoghl_BandZ.ValueChanged also reaches the shared BandZ handler, so
        ' this amount and NumFogholadeModiriat_BandZ both refresh.
        Me.NumFogholAdeShoghl_BandZ.Value = (Me.NumEmtiazFogholAdeShoghl_BandZ.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580
        _Calc_All()

    End Sub

    Private Sub NumEmtiazFogholAdeShoghl_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholAdeShoghl_Hokm.ValueChanged

        ' The _Hokm amount uses the date-chosen factor without rounding. The copy below then
        ' drives the plain handler's NumDefaultZarib-based amount.
        Me.NumFogholAdeShoghl_Hokm.Value = Me.NumEmtiazFogholAdeShoghl_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazFogholAdeShoghl.Value = Me.NumEmtiazFogholAdeShoghl_Hokm.Value

        _Calc_All()
    End Sub

    Private Sub NumEmtiazFogholAdeShoghl_BandZ_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholAdeShoghl_BandZ_Hokm.ValueChanged

        ' Same unrounded date-factor conversion for the BandZ column. This control is also
        ' subscribed by the shared BandZ management handler.
        Me.NumFogholAdeShoghl_BandZ_Hokm.Value = Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazFogholAdeShoghl_BandZ.Value = Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value

        _Calc_All()
    End Sub

    Private Sub NumEmtiazKhGang_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazKhGang.ValueChanged

        ' Plain-column amount, unrounded, using the same two multipliers as the other plain
        ' handlers.
        Me.NumKhGang.Value = (Me.NumEmtiazKhGang.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580
        _Calc_All()

    End Sub

    Private Sub NumEmtiazkhgang_Hokm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazKhGang_Hokm.ValueChanged

        ' Converts with the date-chosen factor, then mirrors the score under the usual state test
        ' so the plain amount follows.
        Me.NumKhGang_Hokm.Value = Me.NumEmtiazKhGang_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), Info._Score)
        If (_Form_State = ClsGlobal._state._insert Or Info._Show_None_Calc < 1000) Then Me.NumEmtiazKhGang.Value = Me.NumEmtiazKhGang_Hokm.Value

        ' Called last so the totals reflect both the _Hokm amount and any mirrored plain amount.
        _Calc_All()

    End Sub


End Class
