' Toggles which amount fields, date boxes and buttons on the form can be edited, based on the form
' state and the entered execution date. _Intialize checks _State_Form first. The None and OK
' states lock the inputs for viewing, and any other state unlocks them for entry. In the entry
' case, the year parsed from TxtDtEjra, plus the month for one field, decides which amount and
' Emtiaz pairs are usable and which are reset to zero. The result reflects the date text only as
' it stands when the method runs.
Partial Public Class FrmInsertHokmBedehiKosorErfaghiEstesnaii
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only sets Enabled, Visible, Value and Text properties. Controls not named in a branch keep
    ''' whatever state they already had.
    ''' </summary>
    Sub _Intialize()
        ' None and OK are treated as view-only. The amount fields and date boxes are disabled, the
        ' OK button is hidden and the cancel button caption changes. No Emtiaz field is touched in
        ' this branch.
        If _State_Form = ClsGlobal._state._None Or _State_Form = ClsGlobal._state._OK Then
            NumShoghl.Enabled = False
            NumShaghel.Enabled = False
            NumFogholAdeShoghl.Enabled = False
            NumTafavotTatbigh.Enabled = False
            NumIsargari.Enabled = False
            NumNeshanDolati.Enabled = False
            NumMabeoTefavoteT2BandZM87Isaragran.Enabled = False
            NumKhGang.Enabled = False
            NumSakhtiKar.Enabled = False
            NumTafavotBandYe98.Enabled = False
            NumVige.Enabled = False
            NumTadil.Enabled = False
            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
            NumModiriat.Enabled = False
            NumHadeaghalDaryafti.Enabled = False
            numTafavotTatbigh_Maghamat.Enabled = False
            NumRotbeBandi.Enabled = False
            NumTarmim.Enabled = False
            NumFi_Sayer_Mashmol_Kosor.Enabled = False
            NumTabaghe.Enabled = False
            TxtDtEjra.Enabled = False
            TxtDtEjraBedehi.Enabled = False
            TxtDtSodor.Enabled = False
            TxtSnHokm.Enabled = False
            BtnOk.Visible = False
            BtnCancel.Text = "بستن"
        Else
            NumEmtiazShoghl.Enabled = True
            NumEmtiazShaghel.Enabled = True
            NumShaghel.Enabled = True
            NumEmtiazFogholAdeShoghl.Enabled = True
            NumFogholAdeShoghl.Enabled = True
            NumTafavotTatbigh.Enabled = True
            NumEmtiazTafavotTatbigh.Enabled = False
            NumIsargari.Enabled = True
            NumEmtiazIsargari.Enabled = True
            NumNeshanDolati.Enabled = True
            NumEmtiazNeshanDolati.Enabled = True
            NumMabeoTefavoteT2BandZM87Isaragran.Enabled = True
            NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Enabled = False
            NumKhGang.Enabled = True
            NumEmtiazKhGang.Enabled = True
            NumSakhtiKar.Enabled = True
            NumEmtiazSakhtiKar.Enabled = True
            NumVige.Enabled = True
            NumEmtiazVige.Enabled = True
            ' The date rules run only for a ten-character date that ClsGlobal.Validate_Date
            ' accepts. The substrings below depend on that length. A shorter or rejected entry
            ' skips the whole block and leaves those controls unchanged.
            If TxtDtEjra.Text.Length = 10 AndAlso _
ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then

                ' NumShoghl is editable only when the year is exactly 1397.
                If CDbl(TxtDtEjra.Text.Substring(0, 4)) = 1397 Then
                    NumShoghl.Enabled = True
                Else
                    NumShoghl.Enabled = False
                End If
                ' NumKahesh is enabled only for year 1400. For any other year both its values are
                ' zeroed, while its Enabled flag is left as it was.
                If CDbl(TxtDtEjra.Text.Substring(0, 4)) = 1400 Then
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = True
                    NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                Else
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                    NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                End If
                ' Characters six and seven are read as the month. For example, 1401/07/15 gives
                ' year 1401 and month 7, which enables Tarmim. 1401/06/30 instead zeroes both
                ' Tarmim values.
                If CDbl(TxtDtEjra.Text.Substring(0, 4)) > 1401 Or (CDbl(TxtDtEjra.Text.Substring(0, 4)) = 1401 And CDbl(TxtDtEjra.Text.Substring(5, 2)) >= 7) Then
                    NumTarmim.Enabled = True
                    NumEmtiazTarmim.Enabled = True
                Else
                    NumTarmim.Value = 0
                    NumEmtiazTarmim.Value = 0
                End If
                ' Three year bands. After 1400, the plain Tadil and TafavotBandYe98 fields are
                ' editable and their Emtiaz fields are disabled and zeroed. From 1398 to 1400 only
                ' the Emtiaz fields are editable. At 1397 or earlier all four are disabled and
                ' zeroed.
                If CDbl(TxtDtEjra.Text.Substring(0, 4)) > 1400 Then
                    NumEmtiazTadil.Enabled = False
                    NumEmtiazTadil.Value = 0
                    NumTadil.Enabled = True
                    NumEMtiazTafavotBandYe98.Enabled = False
                    NumEmtiazTafavotBandYe98.Value = 0
                    NumTafavotBandYe98.Enabled = True
                ElseIf CDbl(TxtDtEjra.Text.Substring(0, 4)) > 1397 Then
                    NumEmtiazTadil.Enabled = True
                    NumTadil.Enabled = False
                    NumEMtiazTafavotBandYe98.Enabled = True
                    NumTafavotBandYe98.Enabled = False
                Else
                    NumEmtiazTadil.Enabled = False
                    NumEmtiazTadil.Value = 0
                    NumTadil.Enabled = False
                    NumTadil.Value = 0
                    NumEMtiazTafavotBandYe98.Enabled = False
                    NumEmtiazTafavotBandYe98.Value = 0
                    NumTafavotBandYe98.Enabled = False
                    NumTafavotBandYe98.Value = 0
                End If
            End If
            NumModiriat.Enabled = True
            NumEMtiazModiriat.Enabled = True
            NumHadeaghalDaryafti.Enabled = True
            NumEmtiazHadeaghalDaryafti.Enabled = False
            numTafavotTatbigh_Maghamat.Enabled = True
            NumEmtiazTafavotTatbigh_Maghamat.Enabled = False
            NumRotbeBandi.Enabled = True
            NumEMtiazRotbeBandi.Enabled = True
            NumFi_Sayer_Mashmol_Kosor.Enabled = True
            NumEMtiazSayer_Mashmol_Kosor.Enabled = True
            NumTabaghe.Enabled = True
            TxtDtEjra.Enabled = True
            ' TxtDtEjraBedehi stays disabled in both states.
            TxtDtEjraBedehi.Enabled = False
            TxtDtSodor.Enabled = True
            TxtSnHokm.Enabled = True
            BtnOk.Visible = True
            BtnCancel.Text = "انصراف"
        End If
    End Sub

End Class
