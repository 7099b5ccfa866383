' Event handlers on the Form580 ruling form keep the Band Z and isargari score inputs consistent
' with their computed amounts, and a nested DataTable type defines a fixed schema for value rows.
' Checking Ckb_BandZ enables the four Band Z score inputs and, if it is zero, seeds the Band Z
' managerial score from the main managerial score. Unchecking disables the inputs and zeroes them,
' touching the ruling copies only while GrpHokm is enabled. A change to an isargari score resets
' the score maxima through _Intialize_Maximum, converts the score into an amount, and then reruns
' the form-wide calculation.
Imports JNS.DoubleOperation
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls


Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Private Sub Ckb_BandZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_BandZ.CheckedChanged
        If Ckb_BandZ.Checked Then
            Me.NumEmtiazFogholadeModiriat_BandZ.Enabled = True
            Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Enabled = True
            Me.NumEmtiazFogholAdeShoghl_BandZ.Enabled = True
            Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Enabled = True
            If Me.NumEmtiazFogholadeModiriat_BandZ.Value = 0 Then
                Me.NumEmtiazFogholadeModiriat_BandZ.Value = Me.NumEmtiazFogholadeModiriat.Value
            End If
            If Me.NumEmtiazFogholadeModiriat_BandZ.Value = 0 Then
                Me.NumEmtiazFogholadeModiriat_BandZ.Value = Me.NumEmtiazFogholadeModiriat.Value
            End If
        Else
            Me.NumEmtiazFogholadeModiriat_BandZ.Enabled = False
            ' The nonzero check means a control that is already zero is not assigned again.
            If Me.NumEmtiazFogholadeModiriat_BandZ.Value Then
                Me.NumEmtiazFogholadeModiriat_BandZ.Value = 0
            End If
            Me.NumEmtiazFogholAdeShoghl_BandZ.Enabled = False
            If Me.NumEmtiazFogholAdeShoghl_BandZ.Value Then
                Me.NumEmtiazFogholAdeShoghl_BandZ.Value = 0
            End If
            ' The ruling-side pair is cleared only when the ruling group is editable; otherwise
            ' those values stay as they are.
            If GrpHokm.Enabled Then
                Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Enabled = False
                If Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value Then
                    Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value = 0
                End If
                Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Enabled = False
                If Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value Then
                    Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value = 0
                End If
            End If
        End If
        ' This runs for both checking and unchecking, so the special-benefit total always reflects
        ' the new enabled or zeroed state.
        _Calc_FogholadeVigeh()
    End Sub
    Private Sub NumEmtiazFogholadeIsargari_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeIsargari.ValueChanged
        If Me.cmbTypeHokm.SelectedIndex <> -1 AndAlso (Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not (IsNothing(Me.cmbTypeHokm.SelectedValue))) Then
            If Me.cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                ' The maxima are reset first, so repeated changes add 0.75 times the score to a
                ' fresh limit and do not pile up. For example, a score of 40 raises the limit by
                ' 30; CLng rounds halves to even, so 4.5 becomes 4.
                _Intialize_Maximum()
                Me.NumEmtiazShaghel.Maximum += CLng(0.75 * NumEmtiazFogholadeIsargari.Value)
            Else
                _Intialize_Maximum()
            End If
        End If
        If Me.cmbTypeHokm.SelectedIndex <> -1 AndAlso (Not IsDBNull(Me.cmbTypeHokm.SelectedValue) And Not (IsNothing(Me.cmbTypeHokm.SelectedValue))) Then
            If Me.cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                Me.NumEmtiazShaghel_Hokm.Maximum += CLng(0.75 * NumEmtiazFogholadeIsargari_Hokm.Value)
            Else
                _Intialize_Maximum()
            End If
        End If

        ' Rounding follows the configured type: Ceiling, Floor, or by default half away from zero.
        ' A product of 12.3 gives 13, 12 and 12 respectively, and 12.5 gives 13 by default.
        If ClsGlobal._Form580_FogholAdeIsargari_RoundType = ClsGlobal._TypeRound._Ceiling Then
            Me.NumFogholadeIsargari.Value = Math.Ceiling(CDbl(NumEmtiazFogholadeIsargari.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
        ElseIf ClsGlobal._Form580_FogholAdeIsargari_RoundType = ClsGlobal._TypeRound._Floor Then
            Me.NumFogholadeIsargari.Value = Math.Floor(CDbl((NumEmtiazFogholadeIsargari.Value * NumDefaultZarib.Value)) * _Zarib_For_Calc_Hoghogh_Form580)
        Else
            Me.NumFogholadeIsargari.Value = System.Math.Round(CDbl((NumEmtiazFogholadeIsargari.Value * NumDefaultZarib.Value)) * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
        End If
        _Calc_All()
    End Sub
    Private Sub NumEmtiazFogholadeIsargari_Hokm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumEmtiazFogholadeIsargari_Hokm.ValueChanged

        ' The multiplier is ClsGlobal.Calc_Zarib of the first four characters of TxtDtStart, or
        ' info._Score when those characters equal 1397. The fraction test rounds half up, so 7.5
        ' becomes 8 and 7.4 becomes 7. TxtDtStart must hold at least four characters, or Substring
        ' throws.
        If (NumEmtiazFogholadeIsargari_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)) - Math.Floor(NumEmtiazFogholadeIsargari_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score)) >= 0.5 Then
            Me.NumFogholadeIsargari_Hokm.Value = Math.Ceiling(NumEmtiazFogholadeIsargari_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))
        Else
            Me.NumFogholadeIsargari_Hokm.Value = Math.Floor(NumEmtiazFogholadeIsargari_Hokm.Value * IIf(TxtDtStart.Text.Substring(0, 4) <> 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), info._Score))
        End If

        ' Copying the ruling score into the main score changes the main control, which lets the
        ' main-score handler recompute its own amount as well.
        If Me._Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
            Me.NumEmtiazFogholadeIsargari.Value = Me.NumEmtiazFogholadeIsargari_Hokm.Value
        End If
        _Calc_All()
    End Sub
    Private Sub NumDarsadZarib_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumDarsadZarib.ValueChanged
        ' The limits are reset before _Calc_Shoghl recomputes from the new percentage.
        _Intialize_Maximum()

        _Calc_Shoghl()
    End Sub
    ''' <summary>
    ''' A DataTable whose columns are created in the constructor. The constants are the column
    ''' names, so callers index rows by them rather than by literals.
    ''' </summary>
    Public Class ValueTable
        Inherits DataTable
        Public Const _Msg As String = "Msg"
        Public Const _Darsad As String = "Darsad"
        Public Const _Value As String = "Value"
        Public Const _FullTime As String = "FullTime"
        Public Const _TypeError As String = "TypeError"
        Public Const _InHokm As String = "InHokm"
        Sub New()
            BulidTable()
        End Sub
        Sub BulidTable()
            Me.TableName = "ValeTable"

            Me.Columns.Add(_Msg, GetType(String))
            Me.Columns(_Msg).DefaultValue = String.Empty

            Me.Columns.Add(_Darsad, GetType(Double))
            Me.Columns(_Darsad).DefaultValue = 0

            Me.Columns.Add(_Value, GetType(Double))
            Me.Columns(_Value).DefaultValue = 0

            Me.Columns.Add(_FullTime, GetType(Int64))
            Me.Columns(_FullTime).DefaultValue = 0

            Me.Columns.Add(_TypeError, GetType(Int64))
            ' Unlike the other numeric columns, which default to zero, a new row starts with
            ' TypeError set to 1 unless the caller assigns a value.
            Me.Columns(_TypeError).DefaultValue = 1

            Me.Columns.Add(_InHokm, GetType(Int64))
            Me.Columns(_InHokm).DefaultValue = 0


        End Sub
    End Class
    ''' <summary>
    ''' Numbered from 1, so a zero value matches none of the calculation item kinds.
    ''' </summary>
    Public Enum _Type_Item_Calc
        _Vige = 1
        _Tadil = 2
        _TafavotBandYe98 = 3
    End Enum
End Class
