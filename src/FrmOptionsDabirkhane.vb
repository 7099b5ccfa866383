''' <summary>
''' Windows form that loads four numbering settings (start number, end number and two text affixes)
''' for the current region, shows them in two numeric boxes and two text boxes, and writes them back
''' when OK is pressed. Load fills the controls through _Intialize, then keeps the end number above
''' the start number. BtnOk_Click searches the same parameter rows again, updates each setting that
''' already has exactly one row and inserts each one that has none. The form closes only when every
''' save succeeds.
''' </summary>
Public Class FrmOptionsDabirkhane

    ''' <summary>
    ''' Searches the parameters with the Dabirkhane selection for _CurrentMantaghe, then fills each
    ''' control from the row whose Type_TbPara matches its setting. Rows of other types are skipped,
    ''' and a setting with no row leaves its control at the designer value.
    ''' </summary>
    Public Sub _Intialize()

        Dim _tb_ClsParameter As New ClsParameter.InfoTable
        Dim _Access_Strings As New ClsParameterAccess
        _tb_ClsParameter._Selection = ClsParameter._Selection.Dabirkhane
        _tb_ClsParameter._Id_TbMantaghe = _CurrentMantaghe
        Dim Tb_Parameter As ClsParameter = _Access_Strings._Search(_tb_ClsParameter, _TypeDataBase.None, "")
        For i As Integer = 0 To Tb_Parameter.Rows.Count - 1
            If Tb_Parameter.Rows(i).Item("Type_TbPara") = Parameter._EndSn Then
                ' IIf evaluates both of its arguments and turns a DBNull value into 0. Setting
                ' NumericUpDown.Value outside Minimum..Maximum throws ArgumentOutOfRangeException.
                NumEndSn.Value = IIf(IsDBNull(Tb_Parameter.Rows(i).Item("Value_TbPara")) = True, 0, Tb_Parameter.Rows(i).Item("Value_TbPara"))
            ElseIf Tb_Parameter.Rows(i).Item("Type_TbPara") = Parameter._StartSn Then
                NumStartSn.Value = IIf(IsDBNull(Tb_Parameter.Rows(i).Item("Value_TbPara")) = True, 0, Tb_Parameter.Rows(i).Item("Value_TbPara"))
            ElseIf Tb_Parameter.Rows(i).Item("Type_TbPara") = Parameter._PasvandSn Then
                ' Because of IIf, a null affix shows as the text "0", not as an empty box.
                TxtPasvand.Text = IIf(IsDBNull(Tb_Parameter.Rows(i).Item("Value_TbPara")) = True, 0, Tb_Parameter.Rows(i).Item("Value_TbPara"))
            ElseIf Tb_Parameter.Rows(i).Item("Type_TbPara") = Parameter._PishvandSn Then
                TxtPishvand.Text = IIf(IsDBNull(Tb_Parameter.Rows(i).Item("Value_TbPara")) = True, 0, Tb_Parameter.Rows(i).Item("Value_TbPara"))
            End If
        Next

    End Sub

    Private Sub FrmSystemParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before the range check so the check compares the stored values rather than
        ' the designer defaults.
        _Intialize()

        ' When the end number is at or below the start, the end is set to one above the start (start 10, end 10
        ' gives end 11). When that would pass the control's Maximum, the user is warned instead.
        If (NumEndSn.Value <= NumStartSn.Value) Then
            If NumStartSn.Value + 1 > NumEndSn.Maximum Then
                MsgBox("شماره شروه و پایان اندیكاتور را ویرایش نمایید", MsgBoxStyle.Critical)
            Else
                NumEndSn.Value = NumStartSn.Value + 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the parameter rows so it can tell, for each setting, whether an update or an insert
    ''' is needed. A failed save shows a message, but the remaining settings are still attempted.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim _OK As Boolean = True
        Dim _tb_ClsParameter As New ClsParameter.InfoTable
        Dim _Access_Strings As New ClsParameterAccess
        _tb_ClsParameter._Selection = ClsParameter._Selection.Dabirkhane
        _tb_ClsParameter._Id_TbMantaghe = _CurrentMantaghe
        Dim Tb_Parameter As ClsParameter = _Access_Strings._Search(_tb_ClsParameter, _TypeDataBase.None, "")
        Dim DV As New DataView
        ' The same InfoTable object is used for all four saves, so _Selection, _Id_TbMantaghe and
        ' this flag, set once, apply to each of them.
        _tb_ClsParameter._Update_Value_TbPara = _Updated._Yes
        DV.Table = Tb_Parameter
        ' The filter is built by concatenation, so if _StartSn were 3 it would read
        ' "Type_TbPara=3". One match updates that row by its Id and none inserts a new row. With
        ' more than one match neither branch runs, nothing is saved for that setting, and _OK
        ' stays unchanged.
        DV.RowFilter = "Type_TbPara=" & Parameter._StartSn
        If DV.Count = 1 Then
            _tb_ClsParameter._Id_TbPara = DV.Item(0).Item("Id_TbPara")
            _tb_ClsParameter._Type_TbPara = DV.Item(0).Item("Type_TbPara")
            _tb_ClsParameter._Value_TbPara = NumStartSn.Value
            Dim _Access As New ClsParameterAccess
            If _Access._Update(_tb_ClsParameter, _TypeDataBase.None, "") = False Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        ElseIf DV.Count = 0 Then
            _tb_ClsParameter._Type_TbPara = Parameter._StartSn
            _tb_ClsParameter._Value_TbPara = NumStartSn.Value
            Dim _Access As New ClsParameterAccess
            ' The code treats a return of -1 from _Insert as failure and False from _Update as
            ' failure.
            If _Access._Insert(_tb_ClsParameter, _TypeDataBase.None, "") = -1 Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        End If

        DV.RowFilter = "Type_TbPara=" & Parameter._EndSn
        If DV.Count = 1 Then
            _tb_ClsParameter._Id_TbPara = DV.Item(0).Item("Id_TbPara")
            _tb_ClsParameter._Type_TbPara = DV.Item(0).Item("Type_TbPara")
            _tb_ClsParameter._Value_TbPara = NumEndSn.Value
            Dim _Access As New ClsParameterAccess
            If _Access._Update(_tb_ClsParameter, _TypeDataBase.None, "") = False Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        ElseIf DV.Count = 0 Then
            _tb_ClsParameter._Type_TbPara = Parameter._EndSn
            _tb_ClsParameter._Value_TbPara = NumEndSn.Value
            Dim _Access As New ClsParameterAccess
            If _Access._Insert(_tb_ClsParameter, _TypeDataBase.None, "") = -1 Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        End If

        ' The affix settings take the raw text box contents, so an empty box saves an empty
        ' string.
        DV.RowFilter = "Type_TbPara=" & Parameter._PishvandSn
        If DV.Count = 1 Then
            _tb_ClsParameter._Id_TbPara = DV.Item(0).Item("Id_TbPara")
            _tb_ClsParameter._Type_TbPara = DV.Item(0).Item("Type_TbPara")
            _tb_ClsParameter._Value_TbPara = TxtPishvand.Text
            Dim _Access As New ClsParameterAccess
            If _Access._Update(_tb_ClsParameter, _TypeDataBase.None, "") = False Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        ElseIf DV.Count = 0 Then
            _tb_ClsParameter._Type_TbPara = Parameter._PishvandSn
            _tb_ClsParameter._Value_TbPara = TxtPishvand.Text
            Dim _Access As New ClsParameterAccess
            If _Access._Insert(_tb_ClsParameter, _TypeDataBase.None, "") = -1 Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        End If
        DV.RowFilter = "Type_TbPara=" & Parameter._PasvandSn
        If DV.Count = 1 Then
            _tb_ClsParameter._Id_TbPara = DV.Item(0).Item("Id_TbPara")
            _tb_ClsParameter._Type_TbPara = DV.Item(0).Item("Type_TbPara")
            _tb_ClsParameter._Value_TbPara = TxtPasvand.Text
            Dim _Access As New ClsParameterAccess
            If _Access._Update(_tb_ClsParameter, _TypeDataBase.None, "") = False Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        ElseIf DV.Count = 0 Then
            _tb_ClsParameter._Type_TbPara = Parameter._PasvandSn
            _tb_ClsParameter._Value_TbPara = TxtPasvand.Text
            Dim _Access As New ClsParameterAccess
            If _Access._Insert(_tb_ClsParameter, _TypeDataBase.None, "") = -1 Then
                MsgBox("خطا در ثبت", MsgBoxStyle.Critical)
                _OK = False
            End If
        End If
        ' If any save failed, the form stays open so the user can retry. A retry searches the rows
        ' again, so a setting inserted on the earlier attempt is now updated instead.
        If _OK = True Then
            Me.Close()
        End If

    End Sub
End Class
