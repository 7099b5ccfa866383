Imports Janus.Windows.GridEX

Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

#Region "Periods"
    ''' <summary>
    ''' Edits the selected period in the entry dialog, as BtnNew adds one: a period of this draft is
    ''' updated, one shown from another draft (_Nserial_Temp) is stored under this draft. The list
    ''' and the debt are then computed again.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        If IsNothing(GrdInfo.CurrentRow) OrElse GrdInfo.CurrentRow.RowType <> RowType.Record Then Exit Sub
        Dim _Row As GridEXRow = GrdInfo.CurrentRow
        Dim _Frm As New FrmInsertDBedehiKosor
        _Frm._Var_TypeBedehiKosor = _Var_TypeBedehiKosor
        _Frm._DtEjra = _DtEjra
        _Frm._Intialize(ClsGlobal._TypeGovahiBedehiKosor.Na_Mo_in)
        _Frm._Nserial_HBedehiKosor = _Nserial
        _Frm._Nserial_prs = _Id_Prs
        If Not IsDBNull(_Row.Cells("ID_TbDBedehiKosor").Value) Then _Frm._Nserial_DBedehiKosor = _Row.Cells("ID_TbDBedehiKosor").Value
        If Not IsDBNull(_Row.Cells("Dt_Sodor_Govahi").Value) Then _Frm.TxtDtGovahi.Text = _Row.Cells("Dt_Sodor_Govahi").Value
        If Not IsDBNull(_Row.Cells("DtStart").Value) Then _Frm.TxtDtStart.Text = _Row.Cells("DtStart").Value
        If Not IsDBNull(_Row.Cells("DtEnd").Value) Then _Frm.TxtDtEnd.Text = _Row.Cells("DtEnd").Value
        If Not IsDBNull(_Row.Cells("sal_TbDBedehiKosor").Value) Then _Frm.numSal.Value = _Row.Cells("sal_TbDBedehiKosor").Value
        If Not IsDBNull(_Row.Cells("mah_TbDBedehiKosor").Value) Then _Frm.NumMah.Value = _Row.Cells("mah_TbDBedehiKosor").Value
        If Not IsDBNull(_Row.Cells("roz_TbDBedehiKosor").Value) Then _Frm.NumRoz.Value = _Row.Cells("roz_TbDBedehiKosor").Value
        If Not IsDBNull(_Row.Cells("Sn_Govahi").Value) Then _Frm.TxtSnGovahi.Text = _Row.Cells("Sn_Govahi").Value
        If Not IsDBNull(_Row.Cells("Type").Value) Then _Frm.CmbTypeBedehi.SelectedValue = _Row.Cells("Type").Value
        If _Frm.ShowDialog <> Windows.Forms.DialogResult.OK Then _Frm.Dispose() : Exit Sub
        If Not Validation_Date(_Frm.TxtDtStart.Text, _Frm.TxtDtEnd.Text, ClsGlobal._StateHokm._Edit, "") Then _Frm.Dispose() : Exit Sub

        Dim _Info As New ClsTbDBedehiKosorData.infoTable
        _Info._Dt_Register = ClsGlobal._CurrentDate
        _Info._Update_Dt_Register = ClsGlobal._Updated._Yes
        _Info._Dt_Sodor_Govahi = _Frm.TxtDtGovahi.Text
        _Info._Update_Dt_Sodor_Govahi = ClsGlobal._Updated._Yes
        _Info._DtStart = _Frm.TxtDtStart.Text
        _Info._Update_DtStart = ClsGlobal._Updated._Yes
        _Info._DtEnd = _Frm.TxtDtEnd.Text
        _Info._Update_DtEnd = ClsGlobal._Updated._Yes
        _Info._sal_TbDBedehiKosor = _Frm.numSal.Value
        _Info._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _Info._mah_TbDBedehiKosor = _Frm.NumMah.Value
        _Info._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _Info._roz_TbDBedehiKosor = _Frm.NumRoz.Value
        _Info._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _Info._Sn_Govahi = _Frm.TxtSnGovahi.Text
        _Info._Update_Sn_Govahi = ClsGlobal._Updated._Yes
        _Info._Type = _Frm.CmbTypeBedehi.SelectedValue
        _Info._Update_Type = ClsGlobal._Updated._Yes
        _Info._ID_TbHBedehiKosor = _Nserial
        _Frm.Dispose()

        Dim _Ok As Boolean
        If IsDBNull(_Row.Cells("ID_TbDBedehiKosor").Value) OrElse IsDBNull(_Row.Cells("ID_TbHBedehiKosor").Value) OrElse CLng(_Row.Cells("ID_TbHBedehiKosor").Value) <> _Nserial Then
            _Ok = New ClsTbDBedehiKosorAccess()._Insert(_Info, ClsGlobal._TypeDataBase.None, "") <> -1
        Else
            _Info._ID_TbDBedehiKosor = _Row.Cells("ID_TbDBedehiKosor").Value
            _Ok = New ClsTbDBedehiKosorAccess()._Update(_Info)
        End If
        If Not _Ok Then
            MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در ویرایش")
        Else
            _LoadData_Detail()
            _Calc_Bedehi()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected period through the grid, as the grid's own delete does
    ''' (GrdInfo_DeletingRecord removes it from the database, GrdInfo_RecordsDeleted lists the
    ''' periods and computes the debt again).
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If IsNothing(GrdInfo.CurrentRow) OrElse GrdInfo.CurrentRow.RowType <> RowType.Record Then Exit Sub
        GrdInfo.CurrentRow.Delete()
    End Sub

    Private Sub GrdInfo_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordsDeleted
        _LoadData_Detail()
        _Calc_Bedehi()
    End Sub

    ''' <summary>
    ''' A period of this draft deleted in the grid is deleted from the database; a failed delete
    ''' keeps the row. Periods shown from another draft only leave the grid.
    ''' </summary>
    Private Sub GrdInfo_DeletingRecord(ByVal sender As Object, ByVal e As RowActionCancelEventArgs) Handles GrdInfo.DeletingRecord
        If IsNothing(GrdInfo.CurrentRow) Then Exit Sub
        Dim _Id As Object = GrdInfo.CurrentRow.Cells("ID_TbDBedehiKosor").Value
        Dim _Header As Object = GrdInfo.CurrentRow.Cells("ID_TbHBedehiKosor").Value
        If IsDBNull(_Id) OrElse IsNothing(_Id) OrElse IsDBNull(_Header) OrElse CLng(_Header) <> _Nserial Then Exit Sub
        If Not New ClsTbDBedehiKosorAccess()._Delete(CLng(_Id)) Then
            MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "Decree"
    ''' <summary>
    ''' "Receive the decree again": the decree of this draft is read again from the received
    ''' decrees (_Load_LastHokm), its stored items replaced, and the decree tab reloaded.
    ''' </summary>
    Private Sub BtnReload_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReload.Click
        If _Nserial_Hokm <> -1 Then Call New ClsTbItemHokmAccess()._Delete_All(_Nserial_Hokm)
        _Show_FormInsert = True
        _Load_LastHokm()
        _LoadData()
    End Sub

    ''' <summary>
    ''' "Receive the decrees from a file": the import dialog for this person's decrees, then the
    ''' decree is read again as BtnReload does.
    ''' </summary>
    Private Sub BtnReciveHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReciveHokm.Click
        Dim _Form As New FrmInsertDataExcel
        _Form._Code_For_Validation = TxtCode.Text
        _Form._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _Form._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
        If _Form.ShowDialog() = Windows.Forms.DialogResult.OK Then BtnReload_Click(Nothing, Nothing)
        _Form.Dispose()
    End Sub

    ''' <summary>
    ''' A changed decree field computes the decree's amounts again (_Calc_Hokm, which works only
    ''' after BtnHesab asked for a calculation, on the decree tab) and the debt from them.
    ''' </summary>
    Private Sub Hokm_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        CmbMadrak.SelectedValueChanged, CmbMaghta.SelectedValueChanged, CmbRank.SelectedValueChanged, CmbRasteh.SelectedValueChanged,
        CmbRotbe.SelectedValueChanged, CmbRotbeHerfei.SelectedValueChanged, CmbTaahol.SelectedIndexChanged,
        NumGoroh.ValueChanged, NumRotbe.ValueChanged, numPaye.ValueChanged, TxtEjraHokm.TextChanged
        If Not _formLoad OrElse IsNothing(GrdinfoHokm.DataSource) OrElse IsNothing(GrdInfo.DataSource) Then Exit Sub
        _Calc_Hokm()
    End Sub

    ''' <summary>
    ''' Items added, changed or deleted by hand in the decree grid: the debt follows them.
    ''' </summary>
    Private Sub GrdinfoHokm_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        GrdinfoHokm.RecordAdded, GrdinfoHokm.RecordUpdated, GrdinfoHokm.RecordsDeleted
        If Not _formLoad Then Exit Sub
        _Calc_Bedehi()
    End Sub
#End Region

End Class
