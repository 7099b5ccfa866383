' Handles deletes for the stage-580 form, both from the toolbar Delete command and from the grids'
' own DeletingRecord events, plus the Enter handlers that set which toolbar buttons are shown and
' enabled for the focused grid. BtnDelete_Click chooses the grid from the active tab page, and for
' the second tab from that page's active control. It asks for confirmation, deletes through the
' access class for that grid, shows a success or error box, then calls LoadData with the grid's
' index (0 to 5). The deleted rows are found through the form fields _Nserial_TbH580 and
' _Var_Type_For_Form and the global mode ClsGlobal._InputDataTwo. Each DeletingRecord handler sets
' e.Cancel when the user declines or the delete fails, so the grid keeps the row.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region "CancellationInfo"

    ''' <summary>
    ''' The outer Select compares ActiveControl.Name with the tab page names. The command only
    ''' deletes when focus is inside TbpOne, TbpTwo or TbpThree, and with any other active control
    ''' it does nothing. Inside TbpTwo the page's own ActiveControl decides which of its four grids
    ''' is meant.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        Select Case ActiveControl.Name

            Case TbpOne.Name

                ' A row must be current before anything else runs. The confirmation below defaults
                ' to Yes, and answering No skips the delete and the reload.
                If Not IsDBNull(grdinfo.CurrentRow) And Not IsNothing(grdinfo.CurrentRow) Then
                    If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' The main grid has two delete paths, chosen by the global input mode. The
                        ' _ByCodepardakht mode deletes through the separate header and detail 580
                        ' access classes, and any other mode goes through ClsHokmAccess.
                        If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                            ' Chk starts True so that the row-level deletes below still run when
                            ' the grid holds more than one record and the serial-level block is
                            ' skipped.
                            Dim Chk As Boolean = True
                            ' A RecordCount of 1 means the selected row is the last one under
                            ' _Nserial_TbH580, so the serial-level rows are deleted first: detail,
                            ' then header, the header only if the detail delete returned True.
                            ' With three records this block is skipped and Chk stays True.
                            If grdinfo.RecordCount = 1 Then
                                Dim ObjHokmDetail580 As New ClsTbDetailHokm580Access
                                Chk = ObjHokmDetail580._Delete_TbH580(_Nserial_TbH580)
                                If Chk = True Then
                                    Dim ObjHokmHead580 As New ClsTbHeaderHokm580Access
                                    Chk = ObjHokmHead580._Delete_TbH580(_Nserial_TbH580)
                                End If
                            End If
                            ' The row-level deletes use the current row's Id_TbHokm: header first,
                            ' then detail by that same ID. Each step runs only if every earlier
                            ' step returned True. A failure part way stops the chain, and this
                            ' code does not restore steps that already succeeded.
                            If Chk = True Then
                                Dim ObjHeaderDetail As New ClsTbHeaderHokm580Access
                                Chk = ObjHeaderDetail._Delete(grdinfo.CurrentRow.Cells("Id_TbHokm").Value)
                                If Chk = True Then
                                    Dim ObjHokmDetail As New ClsTbDetailHokm580Access
                                    Chk = ObjHokmDetail._Delete_ID_TbHeaderHokm580(grdinfo.CurrentRow.Cells("Id_TbHokm").Value)
                                End If
                            End If
                            ' One message covers the whole chain, so the error box cannot tell
                            ' which step returned False.
                            If Chk = True Then
                                MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            ' In the other mode a single ClsHokmAccess._Delete call removes the
                            ' row, passing ClsGlobal._TypeDataBase.None and an empty string as the
                            ' extra arguments.
                            Dim ObjHokm As New ClsHokmAccess
                            If ObjHokm._Delete(grdinfo.CurrentRow.Cells("Id_TbHokm").Value, ClsGlobal._TypeDataBase.None, "") = True Then
                                MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' The grid has not been reloaded yet, so RecordCount still counts
                                ' the row just deleted, and 1 means it was the only one. The
                                ' serial-level cleanup runs only after a successful row delete,
                                ' and its return value is not checked.
                                If grdinfo.RecordCount = 1 Then
                                    Dim ObjHokmDetail580 As New ClsHokmAccess
                                    ObjHokmDetail580._Delete_TbH580(_Nserial_TbH580, _Var_Type_For_Form, ClsGlobal._TypeDataBase.None, "")
                                End If
                            Else
                                MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                        ' The reload runs after success and failure alike, refreshing the main
                        ' grid with index 0 so it matches the database.
                        LoadData(0, True)
                    End If

                End If
            Case TbpTwo.Name
                Select Case TbpTwo.ActiveControl.Name

                    Case grdInfoOne.Name
                        If Not IsDBNull(grdInfoOne.CurrentRow) And Not IsNothing(grdInfoOne.CurrentRow) Then
                            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                ' A DBNull ID skips the delete, the message and the reload. The
                                ' same holds for the other grids below.
                                If Not IsDBNull(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) Then
                                    Dim ObjHokm As New ClsTbOneAccess
                                    If ObjHokm._Delete(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) = True Then
                                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                    ' After deleting from grdInfoOne the grid reloads with index 1
                                    ' and _Set_Period runs. The TbpTwo grids that follow use the
                                    ' same order with indices 2, 3 and 4.
                                    LoadData(1, True)
                                    _Set_Period()
                                End If
                            End If

                        End If


                    ' Same pattern for the second TbpTwo grid, through ClsTbTwoAccess and the
                    ' ID_TbTwo column.
                    Case GrdinfoTwo.Name

                        If Not IsDBNull(GrdinfoTwo.CurrentRow) And Not IsNothing(GrdinfoTwo.CurrentRow) Then
                            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                If Not IsDBNull(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) Then
                                    Dim ObjHokm As New ClsTbTwoAccess
                                    If ObjHokm._Delete(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) = True Then
                                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                    LoadData(2, True)
                                    _Set_Period()
                                End If
                            End If

                        End If

                    ' Same pattern for the third TbpTwo grid, through ClsTbThreeAccess and the
                    ' ID_TbThree column.
                    Case GrdinfoThree.Name
                        If Not IsDBNull(GrdinfoThree.CurrentRow) And Not IsNothing(GrdinfoThree.CurrentRow) Then
                            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                If Not IsDBNull(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) Then
                                    Dim ObjHokm As New ClsTbThreeAccess
                                    If ObjHokm._Delete(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) = True Then
                                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                    LoadData(3, True)
                                    _Set_Period()
                                End If
                            End If

                        End If

                    ' Same pattern for the fourth TbpTwo grid, through ClsTbFourAccess and the
                    ' ID_TbFour column.
                    Case GrdinfoFour.Name

                        If Not IsDBNull(GrdinfoFour.CurrentRow) And Not IsNothing(GrdinfoFour.CurrentRow) Then
                            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                If Not IsDBNull(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) Then
                                    Dim ObjHokm As New ClsTbFourAccess
                                    If ObjHokm._Delete(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) = True Then
                                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                    LoadData(4, True)
                                    _Set_Period()
                                End If
                            End If

                        End If

                End Select
            ' On the third tab only GrdVares is checked, with no inner Select on the page's active
            ' control. Unlike the TbpTwo grids, this path reloads with index 5 and does not call
            ' _Set_Period.
            Case TbpThree.Name

                If Not IsDBNull(GrdVares.CurrentRow) And Not IsNothing(GrdVares.CurrentRow) Then
                    If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        If Not IsDBNull(GrdVares.CurrentRow.Cells("ID_TbVares").Value) Then
                            Dim ObjHokm As New ClsTbVaresAccess
                            If ObjHokm._Delete(GrdVares.CurrentRow.Cells("ID_TbVares").Value) = True Then
                                MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            LoadData(5, True)
                        End If
                    End If

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Runs when the user deletes a row directly in GrdinfoFour. The handler does the database
    ''' delete itself and uses e.Cancel to keep the grid row when the user answers No or the delete
    ''' returns False. A DBNull ID leaves e.Cancel unset and skips the reload. Unlike the toolbar
    ''' path for this grid, it does not call _Set_Period.
    ''' </summary>
    Private Sub GrdinfoFour_DeletingRecord(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionCancelEventArgs) Handles GrdinfoFour.DeletingRecord
        If Not IsDBNull(GrdinfoFour.CurrentRow) And Not IsNothing(GrdinfoFour.CurrentRow) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If Not IsDBNull(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) Then
                    Dim ObjHokm As New ClsTbFourAccess
                    If ObjHokm._Delete(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) = True Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Cancelling keeps the row visible when the database row was not removed.
                        e.Cancel = True
                    End If
                    ' This handler reloads with index 4, as the toolbar path for the same grid
                    ' does.
                    LoadData(4, True)
                End If
            Else
                ' Answering No cancels the grid's own removal of the row.
                e.Cancel = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' When GrdinfoFour gets focus, the Hokm import and retry buttons and BtnRetryInfo are hidden,
    ''' and the 502 buttons are shown. Edit and Delete are then enabled only when the grid has rows
    ''' and a current row. An empty grid disables both, so the toolbar delete above is not offered
    ''' for it.
    ''' </summary>
    Private Sub GrdinfoFour_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoFour.Enter

        BtnInsertExcelHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAutoHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_UpdateHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_DeleteHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryInfo.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAuto502.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryReceiveForm502File.Visible = Janus.Windows.UI.InheritableBoolean.True
        ' RowCount of 0 goes straight to the Else branch that disables Edit and Delete. With rows
        ' but no current row, both buttons keep whatever state they had before.
        If GrdinfoFour.RowCount <> 0 Then
            If Not IsNothing(GrdinfoFour.CurrentRow) And Not IsDBNull(GrdinfoFour.CurrentRow) Then
                If IsNothing(GrdinfoFour.CurrentRow.Position) Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If


            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If

    End Sub

    ''' <summary>
    ''' Direct delete in grdInfoOne, following the toolbar path. It deletes through ClsTbOneAccess,
    ''' reloads with index 1 and calls _Set_Period. e.Cancel is set when the user answers No or the
    ''' delete fails.
    ''' </summary>
    Private Sub grdInfoOne_DeletingRecord(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionCancelEventArgs) Handles grdInfoOne.DeletingRecord
        If Not IsDBNull(grdInfoOne.CurrentRow) And Not IsNothing(grdInfoOne.CurrentRow) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If Not IsDBNull(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) Then
                    Dim ObjHokm As New ClsTbOneAccess
                    If ObjHokm._Delete(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) = True Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Cancelling keeps the row visible when the database row was not removed.
                        e.Cancel = True
                    End If
                    ' The reload runs whether the delete succeeded or failed, as long as the ID
                    ' was not DBNull.
                    LoadData(1, True)
                    _Set_Period()
                End If
            Else
                ' Answering No cancels the grid's own removal of the row.
                e.Cancel = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' A double-click on any of the four TbpTwo grids opens editing by calling BtnEdit_Click with
    ''' Nothing for both arguments. BtnEdit_Click therefore gets no sender or event data and must
    ''' work out what to edit from the form's state. grdinfo and GrdVares are not wired here.
    ''' </summary>
    Private Sub grdInfoOne_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInfoOne.DoubleClick, GrdinfoFour.DoubleClick, GrdinfoThree.DoubleClick, GrdinfoTwo.DoubleClick
        BtnEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Gives the toolbar the same button set as GrdinfoFour_Enter (502 buttons shown, Hokm buttons
    ''' and BtnRetryInfo hidden). It then enables Edit and Delete only for a non-empty grid with a
    ''' current row.
    ''' </summary>
    Private Sub grdInfoOne_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInfoOne.Enter
        BtnInsertExcelHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAutoHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_UpdateHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_DeleteHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAuto502.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryReceiveForm502File.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryInfo.Visible = Janus.Windows.UI.InheritableBoolean.False
        ' An empty grid disables Edit and Delete. With rows but no current row, both buttons keep
        ' their earlier state.
        If grdInfoOne.RowCount <> 0 Then
            If Not IsNothing(grdInfoOne.CurrentRow) And Not IsDBNull(grdInfoOne.CurrentRow) Then
                If IsNothing(grdInfoOne.CurrentRow.Position) Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If


            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Direct delete in GrdinfoThree through ClsTbThreeAccess, reloading with index 3. Unlike the
    ''' toolbar path for this grid and grdInfoOne's handler, it does not call _Set_Period.
    ''' </summary>
    Private Sub GrdinfoThree_DeletingRecord(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionCancelEventArgs) Handles GrdinfoThree.DeletingRecord
        If Not IsDBNull(GrdinfoThree.CurrentRow) And Not IsNothing(GrdinfoThree.CurrentRow) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If Not IsDBNull(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) Then
                    Dim ObjHokm As New ClsTbThreeAccess
                    If ObjHokm._Delete(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) = True Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Cancelling keeps the row visible when the database row was not removed.
                        e.Cancel = True
                    End If
                    LoadData(3, True)
                End If
            Else
                ' Answering No cancels the grid's own removal of the row.
                e.Cancel = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same toolbar setup as the other TbpTwo grids. BtnRetryInfo stays hidden, and Edit and Delete
    ''' depend on rows and a current row.
    ''' </summary>
    Private Sub GrdinfoThree_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoThree.Enter
        BtnInsertExcelHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAutoHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_UpdateHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_DeleteHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAuto502.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryReceiveForm502File.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryInfo.Visible = Janus.Windows.UI.InheritableBoolean.False
        ' An empty grid disables Edit and Delete. With rows but no current row, both buttons keep
        ' their earlier state.
        If GrdinfoThree.RowCount <> 0 Then
            If Not IsNothing(GrdinfoThree.CurrentRow) And Not IsDBNull(GrdinfoThree.CurrentRow) Then
                If IsNothing(GrdinfoThree.CurrentRow.Position) Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If


            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Direct delete in GrdinfoTwo through ClsTbTwoAccess, reloading with index 2 without calling
    ''' _Set_Period. e.Cancel is set on a No answer or a failed delete.
    ''' </summary>
    Private Sub GrdinfoTwo_DeletingRecord(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionCancelEventArgs) Handles GrdinfoTwo.DeletingRecord
        If Not IsDBNull(GrdinfoTwo.CurrentRow) And Not IsNothing(GrdinfoTwo.CurrentRow) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If Not IsDBNull(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) Then
                    Dim ObjHokm As New ClsTbTwoAccess
                    If ObjHokm._Delete(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) = True Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Cancelling keeps the row visible when the database row was not removed.
                        e.Cancel = True
                    End If
                    LoadData(2, True)
                End If
            Else
                ' Answering No cancels the grid's own removal of the row.
                e.Cancel = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Of the Enter handlers here, only GrdinfoTwo shows BtnRetryInfo, so that button is offered
    ''' only while this grid has focus. The other buttons follow the same rules as the sibling
    ''' grids.
    ''' </summary>
    Private Sub GrdinfoTwo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoTwo.Enter
        BtnInsertExcelHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAutoHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_UpdateHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnRetryReceiveHokmFile_DeleteHistory.Visible = Janus.Windows.UI.InheritableBoolean.False
        BtnAuto502.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnRetryReceiveForm502File.Visible = Janus.Windows.UI.InheritableBoolean.True
        ' The other three TbpTwo grids set this to False when they get focus, so moving focus
        ' between them turns the button on and off.
        BtnRetryInfo.Visible = Janus.Windows.UI.InheritableBoolean.True
        ' An empty grid disables Edit and Delete. With rows but no current row, both buttons keep
        ' their earlier state.
        If GrdinfoTwo.RowCount <> 0 Then
            If Not IsNothing(GrdinfoTwo.CurrentRow) And Not IsDBNull(GrdinfoTwo.CurrentRow) Then
                If IsNothing(GrdinfoTwo.CurrentRow.Position) Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If


            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Direct delete in the main grid always uses the ClsHokmAccess path, whatever
    ''' ClsGlobal._InputDataTwo holds. The toolbar path can instead go through the header and detail
    ''' 580 classes. The row is read by Id_TbHokm, with no DBNull check on that cell.
    ''' </summary>
    Private Sub grdinfo_DeletingRecord(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionCancelEventArgs) Handles grdinfo.DeletingRecord
        If Not IsDBNull(grdinfo.CurrentRow) And Not IsNothing(grdinfo.CurrentRow) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Dim ObjHokm As New ClsHokmAccess
                If ObjHokm._Delete(grdinfo.CurrentRow.Cells("Id_TbHokm").Value, ClsGlobal._TypeDataBase.None, "") = True Then
                    MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' e.Cancel is set before the error box so that the last-row check below sees
                    ' the failure and skips the serial cleanup.
                    e.Cancel = True
                    MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' This last-row serial cleanup runs only when the row delete above succeeded.
                If Not e.Cancel AndAlso grdinfo.RecordCount = 1 Then
                    Dim ObjHokmDetail580 As New ClsHokmAccess
                    ObjHokmDetail580._Delete_TbH580(_Nserial_TbH580, _Var_Type_For_Form, ClsGlobal._TypeDataBase.None, "")
                End If
                ' The reload with index 0 runs after both success and failure, but not when the
                ' user answers No.
                LoadData(0, True)
            Else
                ' Answering No cancels the grid's own removal of the row, and nothing is reloaded.
                e.Cancel = True
            End If

        End If
    End Sub


#End Region


End Class
