' Works out the percentage that the "Vige" amount of a ruling forms of its base sum, and writes it
' into NumEmtiazFogholadeVige_Hokm. The component amounts come from a DataRow the caller passes
' in, or, when none is given, from a new ClsHokm row filled from the form's numeric controls. Two
' sums are built, MSum for the plain columns and MSum_Hokm for the "_Hokm" columns. Candidate
' percentages are then tried in a fixed order, each with a different base, and the first that
' lands on 28, 32 or 35 is kept.
Partial Public Class FrmInsertHokm580
    Inherits Form

    Public Sub _Calc_Darsad_Vige(Optional objDataRowClsHokm As Data.DataRow = Nothing)
        Try
            ' Runs only when the form is in an active state, _Calc_Item is on, and the ruling type
            ' is not _Sayer_Nahadha_GhavaninPardakht_MKK. Neither percentage box may have focus,
            ' so a value the user is typing is not overwritten. With no usable combo selection,
            ' the type compared is 0. VB's And evaluates every operand, and IIf evaluates both
            ' branches.
            If _Form_State <> ClsGlobal._state._None And (NumEmtiazFogholadeVige.Focused = False And NumEmtiazFogholadeVige_Hokm.Focused = False) And _Calc_Item = True And IIf(cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                ' Nothing is computed when both Vige amounts are zero.
                If Not (NumFogholadeVige.Value <> 0 Or NumFogholadeVige_Hokm.Value <> 0) Then Exit Sub
                Dim _Sum As Long = 0
                ' With no row supplied, one is built from the controls, so the form can be
                ' recalculated without a saved record.
                If IsNothing(objDataRowClsHokm) Then
                    Dim objClsHokm As New ClsHokm
                    objDataRowClsHokm = objClsHokm.NewRow()
                    ' An empty or DBNull combo value falls back to _Shaghel.
                    objDataRowClsHokm("Type") = IIf(IsNothing(cmbTypeHokm.SelectedValue), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, IIf(IsDBNull(cmbTypeHokm.SelectedValue), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, cmbTypeHokm.SelectedValue))
                    objDataRowClsHokm("Shoghl") = NumShoghl.Value
                    objDataRowClsHokm("FogholadeModiriat") = NumFogholadeModiriat.Value
                    objDataRowClsHokm("Shaghel") = NumShaghel.Value
                    objDataRowClsHokm("FogholadeIsarGari") = NumFogholadeIsargari.Value
                    objDataRowClsHokm("FogholadeShoghl") = NumFogholAdeShoghl.Value
                    objDataRowClsHokm("KhGang") = NumKhGang.Value
                    objDataRowClsHokm("FogholadeSakhtiKar") = NumFogholadeSakhtiKar.Value
                    objDataRowClsHokm("FogholAdeNeshanhaiDolai") = NumFogholAdeNeshanhaiDolai.Value
                    objDataRowClsHokm("Tadil") = NumTadil.Value
                    objDataRowClsHokm("TafavotBandYe98") = NumTafavotBandYe98.Value
                    objDataRowClsHokm("FogholadeIsarGari51") = NumIsargari51.Value
                    objDataRowClsHokm("Vige") = NumFogholadeVige.Value
                    objDataRowClsHokm("TafavotTatbigh") = NumTafavotTatbigh.Value
                    objDataRowClsHokm("TafavotTatbigh_Maghamat") = numTafavotTatbigh_Maghamat.Value
                    objDataRowClsHokm("MabeoTefavoteT2BandZM87Isaragran") = NumMabeoTefavoteT2BandZM87Isaragran.Value
                    ' The first four characters of TxtDtStart are the year. The same four
                    ' characters drive every "> 1397" check below, and text shorter than four
                    ' characters throws into the Catch.
                    objDataRowClsHokm("Sal") = TxtDtStart.Text.Substring(0, 4)
                    objDataRowClsHokm("MSum") = CDbl(objDataRowClsHokm("Shoghl"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeModiriat"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("Shaghel"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeIsarGari"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeShoghl"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeSakhtiKar"))
                    ' KhGang counts toward MSum only when ClsGlobal._Form580_Vige_By_KhGang is
                    ' True. MSum_Hokm never includes it.
                    objDataRowClsHokm("MSum") += IIf(ClsGlobal._Form580_Vige_By_KhGang = True, CDbl(objDataRowClsHokm("KhGang")), 0)
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholAdeNeshanhaiDolai"))
                    ' HadeaghlDaryafti is not copied from any control here, so it is read as
                    ' NewRow left it.
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("HadeaghlDaryafti"))
                    ' Tadil and TafavotBandYe98 join the sum only for years after 1397. A start of
                    ' "1398..." includes them, while "1397..." leaves them out.
                    objDataRowClsHokm("MSum") += IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, NumTadil.Value, 0)
                    objDataRowClsHokm("MSum") += IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, NumTafavotBandYe98.Value, 0)
                    ' _Sum keeps MSum before the scaling further down, and the fourth test uses
                    ' this unscaled base.
                    _Sum = objDataRowClsHokm("MSum")
                    'end Hokm

                    objDataRowClsHokm("Shoghl_Hokm") = NumShoghl_Hokm.Value
                    objDataRowClsHokm("FogholadeModiriat_Hokm") = NumFogholadeModiriat_Hokm.Value
                    objDataRowClsHokm("Shaghel_Hokm") = NumShaghel_Hokm.Value
                    objDataRowClsHokm("FogholadeIsarGari_Hokm") = NumFogholadeIsargari_Hokm.Value
                    objDataRowClsHokm("FogholadeShoghl_Hokm") = NumFogholAdeShoghl_Hokm.Value
                    objDataRowClsHokm("FogholadeSakhtiKar_Hokm") = NumFogholadeSakhtiKar_Hokm.Value
                    objDataRowClsHokm("FogholAdeNeshanhaiDolai_Hokm") = NumFogholAdeNeshanhaiDolai_Hokm.Value
                    objDataRowClsHokm("Score_Tadil_Hokm") = NumEmtiazTadil_Hokm.Value
                    objDataRowClsHokm("Score_TafavotBandYe98_Hokm") = NumEmtiazTafavotBandYe98_Hokm.Value
                    objDataRowClsHokm("Tadil_Hokm") = NumTadil_Hokm.Value
                    objDataRowClsHokm("TafavotBandYe98_Hokm") = NumTafavotBandYe98_Hokm.Value
                    objDataRowClsHokm("FogholadeIsarGari51_Hokm") = NumIsargari51_Hokm.Value
                    objDataRowClsHokm("Vige_Hokm") = NumFogholadeVige_Hokm.Value
                    objDataRowClsHokm("TafavotTatbigh_Hokm") = NumTafavotTatbigh_Hokm.Value
                    objDataRowClsHokm("TafavotTatbigh_Maghamat_Hokm") = NumTafavotTatbigh_Maghamat_Hokm.Value
                    objDataRowClsHokm("MabeoTefavoteT2BandZM87Isaragran_Hokm") = NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value
                    ' MSum_Hokm leaves out the Vige amount itself, as well as IsarGari51, both
                    ' TafavotTatbigh columns and the Mabeo column. Those values are stored on the
                    ' row but kept out of the base.
                    objDataRowClsHokm("MSum_Hokm") = NumShoghl_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += NumFogholadeModiriat_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += NumShaghel_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += NumFogholadeIsargari_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += NumFogholAdeShoghl_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += NumFogholadeSakhtiKar_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += NumFogholAdeNeshanhaiDolai_Hokm.Value
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("HadeaghlDaryafti_Hokm"))
                    ' CLng rounds the added amount to a whole number before it is added.
                    objDataRowClsHokm("MSum_Hokm") += CLng(IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, NumTadil_Hokm.Value, 0))
                    objDataRowClsHokm("MSum_Hokm") += CLng(IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, NumTafavotBandYe98_Hokm.Value, 0))

                Else
                    ' For a supplied row, both sums are rebuilt from the row's own columns, and
                    ' only TxtDtStart is read from the form. Any MSum already on the row is
                    ' replaced.
                    objDataRowClsHokm("MSum") = CDbl(objDataRowClsHokm("Shoghl"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeModiriat"))
                    ' Shaghel is rounded to a whole number by CLng before being added.
                    objDataRowClsHokm("MSum") += CDbl(CLng(objDataRowClsHokm("Shaghel")))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeIsarGari"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeShoghl"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholadeSakhtiKar"))
                    objDataRowClsHokm("MSum") += IIf(ClsGlobal._Form580_Vige_By_KhGang = True, CDbl(objDataRowClsHokm("KhGang")), 0)
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("FogholAdeNeshanhaiDolai"))
                    objDataRowClsHokm("MSum") += CDbl(objDataRowClsHokm("HadeaghlDaryafti"))
                    objDataRowClsHokm("MSum") += IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, CDbl(objDataRowClsHokm("Tadil")), 0)
                    objDataRowClsHokm("MSum") += IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, CDbl(objDataRowClsHokm("TafavotBandYe98")), 0)
                    _Sum = objDataRowClsHokm("MSum")

                    ' Like MSum, MSum_Hokm is set first in this branch, so any value the given
                    ' row already holds is replaced.
                    objDataRowClsHokm("MSum_Hokm") = CDbl(objDataRowClsHokm("Shoghl_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("FogholadeModiriat_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("Shaghel_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("FogholadeIsarGari_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("FogholadeShoghl_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("FogholadeSakhtiKar_Hokm"))

                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("FogholAdeNeshanhaiDolai_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += CDbl(objDataRowClsHokm("HadeaghlDaryafti_Hokm"))
                    objDataRowClsHokm("MSum_Hokm") += IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, objDataRowClsHokm("Tadil_Hokm"), 0)
                    objDataRowClsHokm("MSum_Hokm") += IIf((CDbl(TxtDtStart.Text.Substring(0, 4))) > 1397, objDataRowClsHokm("TafavotBandYe98_Hokm"), 0)
                End If

                ' Only MSum is scaled by _Zarib_For_Calc_Hoghogh_Form580, and the caller's row
                ' keeps that scaled value. The percentage tests below use MSum_Hokm and _Sum
                ' instead.
                objDataRowClsHokm("MSum") *= _Zarib_For_Calc_Hoghogh_Form580

                ' When the plain ratio is above the control's Maximum, 50 is written instead. This
                ' avoids the out-of-range exception NumericUpDown raises on assignment.
                If CDbl(objDataRowClsHokm("Vige_Hokm") / objDataRowClsHokm("MSum_Hokm") * 100) > NumEmtiazFogholadeVige_Hokm.Maximum Then
                    NumEmtiazFogholadeVige_Hokm.Value = 50
                ElseIf (Math.Round(objDataRowClsHokm("Vige_Hokm") / objDataRowClsHokm("MSum_Hokm") * 100, 3, MidpointRounding.AwayFromZero) = 28) Or (Math.Round(objDataRowClsHokm("Vige_Hokm") / objDataRowClsHokm("MSum_Hokm") * 100, 3, MidpointRounding.AwayFromZero) = 32) Or (Math.Round(objDataRowClsHokm("Vige_Hokm") / objDataRowClsHokm("MSum_Hokm") * 100, 3, MidpointRounding.AwayFromZero) = 35) Then
                    ' The fraction, not the percentage, is rounded to three places before
                    ' multiplying. The result therefore carries at most one decimal.
                    NumEmtiazFogholadeVige_Hokm.Value = Math.Round(objDataRowClsHokm("Vige_Hokm") / objDataRowClsHokm("MSum_Hokm"), 3, MidpointRounding.AwayFromZero) * 100
                ElseIf Math.Round(objDataRowClsHokm("Vige_Hokm") / (objDataRowClsHokm("MSum_Hokm") + CDbl(objDataRowClsHokm("TafavotTatbigh_Hokm")) + CDbl(objDataRowClsHokm("TafavotTatbigh_Maghamat_Hokm"))) * 100, 3, MidpointRounding.AwayFromZero) = 28 Or Math.Round(objDataRowClsHokm("Vige_Hokm") / (objDataRowClsHokm("MSum_Hokm") + CDbl(objDataRowClsHokm("TafavotTatbigh_Hokm")) + CDbl(objDataRowClsHokm("TafavotTatbigh_Maghamat_Hokm"))) * 100, 3, MidpointRounding.AwayFromZero) = 32 Or Math.Round(objDataRowClsHokm("Vige_Hokm") / (objDataRowClsHokm("MSum_Hokm") + CDbl(objDataRowClsHokm("TafavotTatbigh_Hokm")) + CDbl(objDataRowClsHokm("TafavotTatbigh_Maghamat_Hokm"))) * 100, 3, MidpointRounding.AwayFromZero) = 35 Then
                    NumEmtiazFogholadeVige_Hokm.Value = Math.Round(objDataRowClsHokm("Vige_Hokm") / (objDataRowClsHokm("MSum_Hokm") + CDbl(objDataRowClsHokm("TafavotTatbigh_Hokm")) + CDbl(objDataRowClsHokm("TafavotTatbigh_Maghamat_Hokm"))), 3, MidpointRounding.AwayFromZero) * 100
                ElseIf CDbl(objDataRowClsHokm("Vige_Hokm") / (_Sum * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * 100) = 28 Or CDbl(objDataRowClsHokm("Vige_Hokm") / (_Sum * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * 100) = 32 Or CDbl(objDataRowClsHokm("Vige_Hokm") / (_Sum * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * 100) = 35 Then
                    NumEmtiazFogholadeVige_Hokm.Value = CDbl(objDataRowClsHokm("Vige_Hokm") / (_Sum * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)) * 100)
                Else
                    ' When no try hits 28, 32 or 35, the plain MSum_Hokm ratio is used, with a
                    ' zero base replaced by 1. For example, 1234 over 5000 gives 0.2468, which
                    ' rounds to 0.247 and is written as 24.7.
                    NumEmtiazFogholadeVige_Hokm.Value = Math.Round(objDataRowClsHokm("Vige_Hokm") / IIf(objDataRowClsHokm("MSum_Hokm") = 0, 1, objDataRowClsHokm("MSum_Hokm")), 3, MidpointRounding.AwayFromZero) * 100
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a bad date, a zero divisor or a value outside the control's
            ' range, only shows a message with the exception text. The percentage box keeps its
            ' previous value.
            MsgBox(" خطا در محاسبه درصد فوق العاده ویژه" & vbCrLf & ex.Message)
        End Try
    End Sub
End Class
