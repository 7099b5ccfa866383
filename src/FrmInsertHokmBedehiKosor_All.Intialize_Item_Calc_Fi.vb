' Reconfigures the form's grade and base inputs whenever the execution date in TxtDtEjraHokm
' becomes a valid date, choosing limits by the year taken from the date's first four characters.
' The TextChanged handler validates first and only then calls _Intialize_Item, which validates
' again and walks the payment-code positions for that year. _Calc_Fi_By_Score acts only after
' _LoadedForm is set. It takes a score control's index from its name and branches on the selected
' hokm type and the debt date's year.
Partial Public Class FrmInsertHokmBedehiKosor_All
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Year bands, for example: a date starting "1375" falls in 1370–1387, so the label becomes
    ''' "گروه :" and NumPaye is disabled and zeroed. At 1388 or later, NumPaye is also zeroed,
    ''' NumTabaghe is capped at 16 and the label is left as it is. Before 1370, NumPaye is enabled
    ''' and NumTabaghe is capped at 12.
    ''' </summary>
    Sub _Intialize_Item()
        Dim _Validation_Result As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(TxtDtEjraHokm.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        Select Case _Validation_Result
            Case ClsGlobal.ValidationResult.Valid
                ' Converting the first four characters relies on the validation above having
                ' passed, so the text starts with a numeric year.
                If CDbl(TxtDtEjraHokm.Text.Substring(0, 4)) >= 1388 Then
                    NumPaye.Enabled = False
                    NumPaye.Value = 0

                    If NumTabaghe.Value > 16 Then NumTabaghe.Value = 16
                ElseIf CDbl(TxtDtEjraHokm.Text.Substring(0, 4)) >= 1370 Then
                    LblTabaghe.Text = "گروه :"
                    NumPaye.Enabled = False
                    NumPaye.Value = 0
                Else
                    LblTabaghe.Text = "گروه :"

                    NumPaye.Enabled = True
                    If NumTabaghe.Value > 12 Then NumTabaghe.Value = 12
                End If
                ' Runs from position 1 up to one less than the count helper's result, so a result
                ' of 1 or less skips the loop. Each position is mapped to a payment code for the
                ' execution year.
                For __Pos_CodePardakht As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(Nothing, 0) - 1
                    Dim __CodePardakht As ClsGlobal.CodePardakht = ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(__Pos_CodePardakht, TxtDtEjraHokm.Text.Substring(0, 4))
                    Select Case __CodePardakht
                        Case ClsGlobal.CodePardakht.HaghShoghl
                        Case ClsGlobal.CodePardakht.HaghShaghel
                        Case Else
                            Select Case __CodePardakht
                                Case ClsGlobal.CodePardakht.FogholAdeVizheh
                                Case ClsGlobal.CodePardakht.Tadil
                                Case ClsGlobal.CodePardakht.TafavotBandYe98
                                Case Else
                                    Select Case __CodePardakht
                                        Case ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.FogholAdeModiriat, ClsGlobal.CodePardakht.FogholAdeIsargari, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai
                                            If CDbl(TxtDtEjraHokm.Text.Substring(0, 4)) >= 1388 Then
                                            Else
                                            End If
                                        Case Else
                                            Select Case __CodePardakht
                                                Case ClsGlobal.CodePardakht.FogholadeSakhtiKar
                                                    If CDbl(TxtDtEjraHokm.Text.Substring(0, 4)) >= 1388 Then
                                                    Else
                                                    End If
                                                Case ClsGlobal.CodePardakht.Tarmim
                                            End Select
                                    End Select
                            End Select
                    End Select

                Next
            Case Else
                ' An invalid date puts the validation message on the text box through the Khata
                ' error provider.
                Khata.SetError(TxtDtEjraHokm, ClsGlobal.Get_Msg_Validation(_Validation_Result, "", ""))

        End Select
    End Sub

    ''' <summary>
    ''' The index is the control name with "numScore" removed, so "numScore3" gives "3".
    ''' </summary>
    Sub _Calc_Fi_By_Score(ByVal _Var_control As Control)
        If _LoadedForm Then
            Dim _Index_numScore As String = _Var_control.Name.Replace("numScore", "")
            If _Selected_Hokm_For_Bedehi = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm Or _Selected_Hokm_For_Bedehi = ClsGlobal._Selected_Hokm_For_Bedehi._Change Then
                ' The year is read from the debt date (TxtDtEjraBedehi), not from the execution
                ' date.
                If CDbl(TxtDtEjraBedehi.Text.Substring(0, 4)) >= 1388 Then

                Else
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Checking validity here stops half-typed dates from reconfiguring the controls on each
    ''' keystroke.
    ''' </summary>
    Private Sub TxtDtEjraHokm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDtEjraHokm.TextChanged
        If ClsGlobal.Validate_Date(TxtDtEjraHokm.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            _Intialize_Item()
        End If
    End Sub
End Class
