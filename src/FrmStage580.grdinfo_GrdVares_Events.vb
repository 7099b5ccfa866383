' Handles user events for two grids and an account box on the stage form. Double-clicking a decree
' row opens the decree dialog, either just for viewing or for insert or edit, depending on the
' form state. In edit mode the dialog is shown again until validation passes or the user cancels,
' and only then is the change saved through _Modify_Hokm. Entering either grid switches which
' toolbar buttons are visible. GrdVares deletes rows after a confirmation, keeps its Bandg and
' Danesh check columns mutually exclusive, and txtShHesab filters keystrokes.
Imports System.Globalization.CultureInfo
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports System.Data.Common
Imports System.Data.SqlClient

Imports System.Runtime.InteropServices.Marshal


Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    Private Sub grdinfo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdinfo.DoubleClick
        If Not IsDBNull(grdinfo.CurrentRow) And Not IsNothing(grdinfo.CurrentRow) Then
            ' The clicked row's position is kept in the shared _Modify_Row field before any dialog
            ' opens.
            _Modify_Row = grdinfo.CurrentRow.Position
            Dim _Fh As New FrmInsertHokm580
            _Fh.StartPosition = FormStartPosition.Manual

            'Fill by field
            _Fh.StartPosition = FormStartPosition.Manual
            _Fh._DtEjra_Global = _DtEjra_Global
            _Fh._Selected = ClsGlobal._Selection._By_Header

            ' An empty code box passes 0; otherwise the text is converted with CType.
            _Fh._EmpID = If(TxtCode.Text = "", 0L, CType(TxtCode.Text, Long))

            ' This overrides both earlier Manual assignments, because the last StartPosition set
            ' before ShowDialog wins.
            _Fh.StartPosition = FormStartPosition.WindowsDefaultLocation
            'End :  Fill by field

            If (_Form_State = ClsGlobal._state._None) Or
                (_Form_State = ClsGlobal._state._OK) Then
                ' In view mode the dialog runs with state None and its result is ignored, so
                ' nothing is saved.
                _Fh._Form_State = ClsGlobal._state._None
                _Fill_Frm_Hokm(_Fh, grdinfo.CurrentRow.Cells("Id_TbHokm").Value)
                _Fh.ShowDialog()
            Else

                ' With no rows there is no decree to edit, so the dialog opens for insert and is
                ' passed -1 as the id.
                If grdinfo.RecordCount = 0 Then
                    _Fh._Form_State = ClsGlobal._state._insert
                    _Fill_Frm_Hokm(_Fh, -1)
                Else
                    ' As with BtnEdit, the form turns to editing, so the decree's check passes over
                    ' the decree itself.
                    _Form_State = ClsGlobal._state._Edit
                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Then
                        _Fh._Form_State = ClsGlobal._state._Edit

                        _Fill_Frm_Hokm(_Fh, grdinfo.CurrentRow.Cells("Id_TbHokm").Value)
                    Else
                        _Fh._Form_State = ClsGlobal._state._Edit
                        _Fill_Frm_Hokm(_Fh, grdinfo.CurrentRow.Cells("Id_TbHokm").Value)
                    End If
                End If


                ' _flg stays True while the user keeps confirming the dialog; a cancel clears it
                ' and blocks the save.
                Dim _flg As Boolean = True

                _Fh.Location = New System.Drawing.Point(5, 5)
                Dim rest_bazneshstegi As Integer
                If _Fh.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim _DtStart As String = _Fh.TxtDtStart.Text
                    ' The end date is used only when _Show_None_Calc is above 1000; for example
                    ' 1200 reads TxtDtEnd, while 500 uses the start date as both ends.
                    Dim _Dt_end As String = IIf(_Fh.info._Show_None_Calc > 1000, _Fh.TxtDtEnd.Text, _Fh.TxtDtStart.Text)

                    rest_bazneshstegi = ClsGlobal.Calc_Per_Bazneshastegi(_DtStart, _Dt_end, 0, 0, 0, False)
                    ' Each failed validation reopens the dialog for correction. The type passed is
                    ' _Shaghel only when an item is selected but its value is Nothing or DBNull;
                    ' otherwise it is the selected value. IIf evaluates both branches.
                    Do While _flg AndAlso Not _Validation(_Fh.TxtDtStart.Text, IIf(_Fh.info._Show_None_Calc > 1000, _Fh.TxtDtEnd.Text, _Fh.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(_Fh.info, _Nserial_TbH580, _Nserial), IIf(Not (_Fh.cmbTypeHokm.SelectedIndex = -1 OrElse (Not (IsDBNull(_Fh.cmbTypeHokm.SelectedValue) Or IsNothing(_Fh.cmbTypeHokm.SelectedValue)))), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Fh.cmbTypeHokm.SelectedValue), "")
                        _Fh.Location = New System.Drawing.Point(5, 5)
                        If _Fh.ShowDialog() <> Windows.Forms.DialogResult.OK Then

                            _flg = False
                        End If
                        _DtStart = _Fh.TxtDtStart.Text
                        _Dt_end = IIf(_Fh.info._Show_None_Calc > 1000, _Fh.TxtDtEnd.Text, _Fh.TxtDtStart.Text)
                        ' The period is recomputed after each reopen, so the save uses the latest
                        ' dates, including after a cancel that ends the loop.
                        rest_bazneshstegi = ClsGlobal.Calc_Per_Bazneshastegi(_DtStart, _Dt_end, 0, 0, 0, False)
                    Loop

                    If _flg = True Then
                        _Modify_Hokm(_Fh, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, rest_bazneshstegi)
                    End If
                End If
            End If
            ' Dispose is needed here because a form shown with ShowDialog is only hidden when it
            ' closes.
            _Fh.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Entering the decree grid shows the decree buttons and hides the 502 and retry-info buttons.
    ''' </summary>
    Private Sub grdinfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdinfo.Enter
        BtnInsertExcelHokm.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnAutoHokm.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryReceiveHokmFile_UpdateHistory.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryReceiveHokmFile_DeleteHistory.Visible = Janus.Windows.UI.InheritableBoolean.True

        BtnAuto502.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveForm502File.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryInfo.Visible = Janus.Windows.UI.InheritableBoolean.False
        ' If rows exist but there is no current row, Edit and Delete keep whatever enabled state
        ' they had.
        If grdinfo.RowCount <> 0 Then
            If Not IsNothing(grdinfo.CurrentRow) And Not IsDBNull(grdinfo.CurrentRow) Then
                BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Else
            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Answering No, or a failed delete, sets e.Cancel so the grid keeps the row.
    ''' </summary>
    Private Sub GrdVares_DeletingRecord(ByVal sender As Object, ByVal e As RowActionCancelEventArgs) Handles GrdVares.DeletingRecord

        If Not (IsDBNull(GrdVares.CurrentRow) Or IsNothing(GrdVares.CurrentRow)) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' A DBNull id skips the delete and the reload without cancelling the grid's own
                ' removal.
                If Not IsDBNull(GrdVares.CurrentRow.Cells("ID_TbVares").Value) Then

                    Dim _ClsAcess As New ClsTbVaresAccess
                    If _ClsAcess._Delete(GrdVares.CurrentRow.Cells("ID_TbVares").Value) Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                    End If
                    ' The grid is reloaded after success and after failure, so it matches the
                    ' stored data either way.
                    LoadData(5, True)
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Entering GrdVares hides all seven decree and 502 buttons, since none of them apply to this
    ''' grid.
    ''' </summary>
    Private Sub GrdVares_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdVares.Enter
        BtnInsertExcelHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAutoHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_UpdateHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_DeleteHistory.Visible = Janus.Windows.UI.InheritableBoolean.False

        BtnAuto502.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveForm502File.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryInfo.Visible = Janus.Windows.UI.InheritableBoolean.False
    End Sub
    ''' <summary>
    ''' The check cells are toggled here by hand. Setting one column to True clears the other one.
    ''' For example, clicking an unchecked Bandg while Danesh is checked leaves Bandg True and
    ''' Danesh False.
    ''' </summary>
    Private Sub GrdVares_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles GrdVares.EditingCell
        If Not IsDBNull(e.Column) And Not IsNothing(e.Column) Then
            If Not IsDBNull(GrdVares.CurrentRow) And Not IsNothing(GrdVares.CurrentRow) Then

                ' BeginEdit and EndEdit wrap the paired writes so both cells change within one row
                ' edit.
                GrdVares.CurrentRow.BeginEdit()
                If e.Column.Key = _Col_BandG_TbVares Then
                    ' e.Value holds the cell's value before the click, so a False value means the
                    ' user is checking the box.
                    If Not e.Value Then
                        GrdVares.CurrentRow.Cells("Bandg_TbVares").Value = True

                        ' Columns are matched by the _Col_ key fields, while the cells are written
                        ' by their literal names.
                        If CType(GrdVares.CurrentRow.Cells(_Col_Danesh_TbVares).Value, Boolean) = True Then
                            GrdVares.CurrentRow.Cells(_Col_Danesh_TbVares).Value = False

                        End If
                    Else
                        GrdVares.CurrentRow.Cells("Bandg_TbVares").Value = False
                    End If

                ElseIf e.Column.Key = _Col_Danesh_TbVares Then

                    If Not e.Value Then
                        GrdVares.CurrentRow.Cells("Danesh_TbVares").Value = True

                        If CType(GrdVares.CurrentRow.Cells("Bandg_TbVares").Value, Boolean) = True Then
                            GrdVares.CurrentRow.Cells("Bandg_TbVares").Value = False

                        End If
                    Else
                        GrdVares.CurrentRow.Cells("Danesh_TbVares").Value = False
                    End If
                End If
                GrdVares.CurrentRow.EndEdit()
            End If
        End If
    End Sub

    Private Sub txtShHesab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtShHesab.KeyPress
        ' Any key that IsNumeric rejects is swallowed, except backspace (Chr(8)), which still
        ' deletes.
        If Not IsNumeric(e.KeyChar.ToString) And Not e.KeyChar = Chr(8) Then
            e.Handled = True
        End If
    End Sub
End Class
