' Form for entering a ruling's amounts: score fields are turned into amount fields, either by
' multiplying by a year-based coefficient from ClsGlobal or as a percentage of other amounts, and
' the amount controls hold the form's whole state. Most amount controls call _Calc_Kosor from
' their ValueChanged handlers, so editing a score cascades: score handler, then the amount
' control's ValueChanged, then the two totals. Dates matter in two places: the first four
' characters of TxtDtEjraBedehi pick the coefficient, while the year of TxtDtEjra decides which
' fields are enabled. BtnOk closes with DialogResult.OK only after _Validation passes, and a
' complete valid TxtDtEjra triggers _Intialize.
Partial Public Class FrmInsertHokmBedehiKosorErfaghiEstesnaii
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills NumFi_Sayer_Mashmol_Kosor with the sum of 17 amount controls, then sets NumSum to four
    ''' base amounts plus that subtotal. For example, base amounts 100+200+0+50 and a subtotal of
    ''' 400 give NumSum 750. Running totals are written straight into the controls, so each partial
    ''' sum must fit the control's Minimum and Maximum; NumericUpDown throws
    ''' ArgumentOutOfRangeException otherwise, and every += raises the total control's ValueChanged.
    ''' </summary>
    Public Sub _Calc_Kosor()
        NumSum.Value = NumShoghl.Value
        NumSum.Value += NumShaghel.Value
        NumSum.Value += NumFogholAdeShoghl.Value
        NumSum.Value += NumTafavotTatbigh.Value


        ' Plain assignment, not +=, restarts the subtotal so the previous result is not added in
        ' again.
        NumFi_Sayer_Mashmol_Kosor.Value = NumIsargari.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumNeshanDolati.Value

        NumFi_Sayer_Mashmol_Kosor.Value += NumMabeoTefavoteT2BandZM87Isaragran.Value

        NumFi_Sayer_Mashmol_Kosor.Value += NumKhGang.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumSakhtiKar.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumTafavotBandYe98.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumVige.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumTadil.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value

        NumFi_Sayer_Mashmol_Kosor.Value += NumModiriat.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumHadeaghalDaryafti.Value
        NumFi_Sayer_Mashmol_Kosor.Value += numTafavotTatbigh_Maghamat.Value

        NumFi_Sayer_Mashmol_Kosor.Value += NumRotbeBandi.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumTarmim.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumFogholadeTakhassosi.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumFogholadeKhas.Value
        NumFi_Sayer_Mashmol_Kosor.Value += NumFogholadeMashaghelKhadamati.Value


        ' Added only after the subtotal is complete, so NumSum never holds a half-built subtotal.
        NumSum.Value += NumFi_Sayer_Mashmol_Kosor.Value

    End Sub
    ''' <summary>
    ''' Runs every check without stopping early, so each bad field gets its own error icon at once,
    ''' and returns False if any check failed. Khata.Clear removes icons left from an earlier
    ''' attempt.
    ''' </summary>
    Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Khata.Clear()
        If TxtSnHokm.Text.Trim = String.Empty Then
            Valid = False
            Khata.SetError(TxtSnHokm, "وارد کردن مقدار الزامی است")
        End If
        ' Both date boxes go through the same ClsGlobal check with the _Shaghel ruling type, and
        ' the error text comes from Get_Msg_Validation for the returned result.
        Dim Result As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(TxtDtSodor.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If Result <> ClsGlobal.ValidationResult.Valid Then
            Valid = False
            Khata.SetError(TxtDtSodor, ClsGlobal.Get_Msg_Validation(Result, "", ""))
        End If
        Result = ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If Result <> ClsGlobal.ValidationResult.Valid Then
            Valid = False
            Khata.SetError(TxtDtEjra, ClsGlobal.Get_Msg_Validation(Result, "", ""))
        End If
        ' Zero counts as not entered, so the accepted range is 1 to 16; for example 17 gets the
        ' maximum message and 0 the required message.
        If NumTabaghe.Value = 0 Then
            Valid = False
            Khata.SetError(NumTabaghe, "وارد کردن مقدار الزامی است")
        ElseIf NumTabaghe.Value > 16 Then
            Valid = False
            Khata.SetError(NumTabaghe, "حداکثر مقدار طبقه 16 می تواند باشد")
        End If
        ' Zero counts as not entered for the two main amounts.
        If NumShoghl.Value = 0 Then
            Valid = False
            Khata.SetError(NumShoghl, "وارد کردن مقدار الزامی است")
        End If
        If NumShaghel.Value = 0 Then
            Valid = False
            Khata.SetError(NumShaghel, "وارد کردن مقدار الزامی است")
        End If
        Return Valid
    End Function
    ''' <summary>
    ''' Each handler below only recalculates the totals, so an amount changed by a score handler
    ''' also updates NumSum.
    ''' </summary>
    Private Sub NumShoghl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumShoghl.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumShaghel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumShaghel.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumFogholAdeShoghl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumFogholAdeShoghl.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumTafavotTatbigh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumTafavotTatbigh.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumIsargari_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumIsargari.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumNeshanDolati_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumNeshanDolati.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumMabeoTefavoteT2BandZM87Isaragran_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMabeoTefavoteT2BandZM87Isaragran.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumKhGang_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumKhGang.ValueChanged
        _Calc_Kosor()
    End Sub

    ''' <summary>
    ''' One handler serves three controls, so NumRotbeBandi and NumTarmim need no handler of their
    ''' own.
    ''' </summary>
    Private Sub NumSakhtiKar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSakhtiKar.ValueChanged, NumRotbeBandi.ValueChanged, NumTarmim.ValueChanged
        _Calc_Kosor()

    End Sub

    Private Sub NumTafavotBandYe98_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumTafavotBandYe98.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumVige_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumVige.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumTadil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumTadil.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumModiriat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumModiriat.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumHadeaghalDaryafti_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumHadeaghalDaryafti.ValueChanged
        _Calc_Kosor()
    End Sub

    Private Sub NumTafavotTatbigh_Maghamat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTafavotTatbigh_Maghamat.ValueChanged
        _Calc_Kosor()
    End Sub


    ''' <summary>
    ''' Closing with Cancel tells the caller to discard the entered values.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' On failed validation the form stays open with its error icons showing.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Computes the totals once, from whatever values the controls hold when the form loads.
    ''' </summary>
    Private Sub FrmInsertHokmBedehiKosorErfaghiEstesnaii_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Calc_Kosor()
    End Sub

    ''' <summary>
    ''' Amount = score × coefficient for the year in the first four characters of TxtDtEjraBedehi;
    ''' e.g. score 10 and coefficient c give 10·c. Substring(0, 4) throws if that text is shorter
    ''' than four characters. The assignment fires NumShoghl_ValueChanged, which recalculates the
    ''' totals. The handlers below repeat this pattern for their own fields.
    ''' </summary>
    Private Sub NumEmtiazShoghl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazShoghl.ValueChanged
        NumShoghl.Value = NumEmtiazShoghl.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEMtiazModiriat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEMtiazModiriat.ValueChanged
        NumModiriat.Value = NumEMtiazModiriat.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazShaghel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazShaghel.ValueChanged
        NumShaghel.Value = NumEmtiazShaghel.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazIsargari_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazIsargari.ValueChanged
        NumIsargari.Value = NumEmtiazIsargari.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazFogholAdeShoghl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholAdeShoghl.ValueChanged
        NumFogholAdeShoghl.Value = NumEmtiazFogholAdeShoghl.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazNeshanDolati_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazNeshanDolati.ValueChanged
        NumNeshanDolati.Value = NumEmtiazNeshanDolati.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazKhGang_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazKhGang.ValueChanged
        NumKhGang.Value = NumEmtiazKhGang.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazSakhtiKar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazSakhtiKar.ValueChanged
        NumSakhtiKar.Value = NumEmtiazSakhtiKar.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    ''' <summary>
    ''' Rank amount is a percentage of the three base amounts: score 5 with a base of 1,000,000
    ''' gives 50,000. CLng rounds to a whole number, and the result only refreshes when this score
    ''' changes, not when the base amounts do.
    ''' </summary>
    Private Sub NumScore_RotbeBandi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazRotbeBandi.ValueChanged
        NumRotbeBandi.Value = CLng(NumEmtiazRotbeBandi.Value * 0.01 * (NumShoghl.Value + NumShaghel.Value + NumFogholAdeShoghl.Value))
    End Sub

    Private Sub NumEmtiazTarmim_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazTarmim.ValueChanged
        NumTarmim.Value = NumEmtiazTarmim.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazFogholadetakhassosi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeTakhassosi.ValueChanged
        NumFogholadeTakhassosi.Value = NumEmtiazFogholadeTakhassosi.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazFogholadeMashaghelKhadamati_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeMashaghelKhadamati.ValueChanged
        NumFogholadeMashaghelKhadamati.Value = NumEmtiazFogholadeMashaghelKhadamati.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    ''' <summary>
    ''' The year strings are compared with numbers, so VB converts them to numbers first. Years
    ''' after 1400 disable the score and make the amount editable by hand; years 1398–1400 lock the
    ''' amount and compute it from the score times a ClsGlobal default coefficient for the
    ''' TxtDtEjraBedehi year; earlier years zero both. Nothing changes unless TxtDtEjra holds a
    ''' complete valid 10-character date.
    ''' </summary>
    Private Sub NumEmtiazTafavotBandYe98_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazTafavotBandYe98.ValueChanged
        If TxtDtEjra.Text.Length = 10 AndAlso ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            If TxtDtEjra.Text.Substring(0, 4) > 1400 Then
                ' Setting the score to 0 here re-enters this handler; the second pass assigns 0
                ' again, no change occurs and no further event fires.
                NumEmtiazTafavotBandYe98.Enabled = False
                NumEmtiazTafavotBandYe98.Value = 0
                NumTafavotBandYe98.Enabled = True
            ElseIf TxtDtEjra.Text.Substring(0, 4) > 1397 Then
                NumEmtiazTafavotBandYe98.Enabled = True
                NumTafavotBandYe98.Enabled = False
                NumTafavotBandYe98.Value = NumEmtiazTafavotBandYe98.Value * ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CInt(TxtDtEjraBedehi.Text.Substring(0, 4)))
            Else
                NumEmtiazTafavotBandYe98.Value = 0
                NumTafavotBandYe98.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same year rules and coefficient as the band-98 handler above, applied to the adjustment
    ''' score and amount.
    ''' </summary>
    Private Sub NumEmtiazTadil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazTadil.ValueChanged
        If TxtDtEjra.Text.Length = 10 AndAlso ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            If TxtDtEjra.Text.Substring(0, 4) > 1400 Then
                NumEmtiazTadil.Enabled = False
                NumEmtiazTadil.Value = 0
                NumTadil.Enabled = True
            ElseIf TxtDtEjra.Text.Substring(0, 4) > 1397 Then
                NumEmtiazTadil.Enabled = True
                NumTadil.Enabled = False
                NumTadil.Value = NumEmtiazTadil.Value * ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CInt(TxtDtEjraBedehi.Text.Substring(0, 4)))
            Else
                NumEmtiazTadil.Value = 0
                NumTadil.Value = 0
            End If
        End If
    End Sub

    Private Sub NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ValueChanged
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    Private Sub NumEmtiazMabeoTefavoteT2BandZM87Isaragran_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazMabeoTefavoteT2BandZM87Isaragran.ValueChanged
        NumMabeoTefavoteT2BandZM87Isaragran.Value = NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Value * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
    End Sub

    ''' <summary>
    ''' Special amount is a percentage of 11 amounts: score 20 with a sum of 2,000,000 gives
    ''' 400,000. The sum uses whatever those amounts hold now and is rounded by CLng. Like the rank
    ''' amount, it does not update when those amounts change later.
    ''' </summary>
    Private Sub NumScore_Vige_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumEmtiazVige.ValueChanged
        Dim Jam As Double = NumShoghl.Value + NumModiriat.Value + NumShaghel.Value + NumIsargari.Value + NumFogholAdeShoghl.Value + NumNeshanDolati.Value

        Jam += NumKhGang.Value + NumSakhtiKar.Value + NumTafavotBandYe98.Value + NumTadil.Value + NumMabeoTefavoteT2BandZM87Isaragran.Value
        NumVige.Value = CLng(NumEmtiazVige.Value * 0.01 * Jam)
    End Sub

    ''' <summary>
    ''' Partial dates typed character by character are ignored; _Intialize runs only once the box
    ''' holds a full valid 10-character date.
    ''' </summary>
    Private Sub TxtDtEjra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDtEjra.TextChanged
        If TxtDtEjra.Text.Length = 10 AndAlso ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            _Intialize()
        End If
    End Sub
End Class
