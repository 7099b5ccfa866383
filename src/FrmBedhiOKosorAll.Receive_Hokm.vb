Imports Janus.Windows.GridEX

Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by GrdInfo_History_DeletingRecord when it removed the record from the database, so that
    ''' RecordsDeleted reloads the history (and drops the rows that went with it). A row that is
    ''' only taken out of the grid, as BtnDelete does for another header's rows, is not reloaded.
    ''' </summary>
    Private _History_Deleted As Boolean = False

    ''' <summary>
    ''' The two "receive the decrees again" commands open the import dialog for this person's
    ''' decrees: one replaces every decree received before, the other updates them. After a
    ''' confirmed import the received decrees become this form's decrees, as with BtnReload.
    ''' </summary>
    Private Sub BtnRecive_By_Delete_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRecive_By_Delete.Click
        _Receive_Hokm(FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll)
    End Sub

    Private Sub BtnReceive_Update_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReceive_Update.Click
        _Receive_Hokm(FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll)
    End Sub

    Private Sub _Receive_Hokm(ByVal _Var_Selection As FrmInsertDataExcel._Select)
        Dim _Form As New FrmInsertDataExcel
        _Form._Code_For_Validation = TxtCode.Text
        _Form._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _Form._Selection = _Var_Selection
        If _Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _Load_Received_Hokm()
            _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
        End If
    End Sub

    ''' <summary>
    ''' "Calculate the debt again": the stored debt lines of this header are deleted and computed
    ''' again from the history and the decrees (_LoadData_FiBedehiKosor with its recalculation flag).
    ''' </summary>
    Private Sub Btn_CalcBedehi_Again_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Btn_CalcBedehi_Again.Click
        _LoadData_FiBedehiKosor(_Nserial_HBedehiKosor, True)
    End Sub

    ''' <summary>
    ''' The context menu serves the grid of the open tab: Edit and Delete are offered only when that
    ''' grid has a current record, as the loaders set them after each load.
    ''' </summary>
    Private Sub CntMnu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntMnu.Popup
        Dim _Grd As GridEX = GrdInfo_Bedhi
        If TbMain.SelectedTab Is TbpDetail Then
            _Grd = GrdInfo_History
        ElseIf TbMain.SelectedTab Is TbpHokm Then
            _Grd = Grdinfo_Hokm
        End If
        Dim _Has_Row As Janus.Windows.UI.InheritableBoolean = IIf(_Grd.RecordCount <> 0 AndAlso Not IsNothing(_Grd.CurrentRow), Janus.Windows.UI.InheritableBoolean.True, Janus.Windows.UI.InheritableBoolean.False)
        BtnEdit.Enabled = _Has_Row
        BtnDelete.Enabled = _Has_Row
    End Sub

    ''' <summary>
    ''' A history record deleted in the grid is deleted from the database under the rules of
    ''' BtnDelete: rows of another header or without an id only leave the grid, the derived rows
    ''' (type 19, Erfaghi_Esarat) cannot be deleted on their own, and a front-line or captivity
    ''' record takes its derived rows with it. A failed delete keeps the row.
    ''' </summary>
    Private Sub GrdInfo_History_DeletingRecord(ByVal sender As Object, ByVal e As RowActionCancelEventArgs) Handles GrdInfo_History.DeletingRecord
        If IsNothing(GrdInfo_History.CurrentRow) Then Exit Sub
        Dim _Id As Object = GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value
        Dim _Header As Object = GrdInfo_History.CurrentRow.Cells("ID_TbHBedehiKosor").Value
        If IsDBNull(_Id) OrElse IsNothing(_Id) OrElse IsDBNull(_Header) OrElse IsNothing(_Header) OrElse CLng(_Header) <> _Nserial_HBedehiKosor Then Exit Sub
        Dim _Type As Integer = IIf(IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value), 0, GrdInfo_History.CurrentRow.Cells("Type").Value)
        If _Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27 Or _Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat Then
            MsgBox("این ردیف قابل حذف کردن نمی باشد. برای حذف آن باید سوابق ردیف " & ClsGlobal.GetString_TypeGovahiBedehiKosor(IIf(_Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27, ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27, ClsGlobal._TypeGovahiBedehiKosor._Esarat), False) & " را نیز حذف نمایید", MsgBoxStyle.Critical, "")
            e.Cancel = True
            Exit Sub
        End If
        If Not New ClsTbDBedehiKosorAccess()._Delete(CLng(_Id)) Then
            MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
            e.Cancel = True
            Exit Sub
        End If
        If _Type = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27 Or _Type = ClsGlobal._TypeGovahiBedehiKosor._Esarat Then
            Dim _Info As New ClsTbDBedehiKosorData.infoTable
            _Info._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
            _Info._Type = IIf(_Type = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27, ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27, ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat)
            For Each _Row As DataRow In New ClsTbDBedehiKosorAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "").Rows
                Call New ClsTbDBedehiKosorAccess()._Delete(IIf(IsDBNull(_Row("ID_TbDBedehiKosor")), 0, _Row("ID_TbDBedehiKosor")))
            Next
        End If
        _History_Deleted = True
    End Sub

    Private Sub GrdInfo_History_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo_History.RecordsDeleted
        If Not _History_Deleted Then Exit Sub
        _History_Deleted = False
        _LoadData_Detail(_Nserial_HBedehiKosor)
    End Sub

End Class
