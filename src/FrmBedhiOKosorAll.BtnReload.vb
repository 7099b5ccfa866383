Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' "Receive the decrees again": opens the import dialog for this person's decrees, as
    ''' FrmBedhiOKosorStage does when it finds none, and after a confirmed import takes the received
    ''' decrees in as this form's decrees (_Load_Received_Hokm) and lists them. _LoadData_Hokm calls
    ''' it (sender Nothing) when the list is empty; as in FrmBedhiOKosorStage the dialog opens by
    ''' itself only once per form, later only on a click.
    ''' </summary>
    Private _Show_FormInsert As Boolean = False

    Private Sub BtnReload_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReload.Click
        If IsNothing(sender) AndAlso _Show_FormInsert Then Exit Sub
        _Show_FormInsert = True
        Dim _Form As New FrmInsertDataExcel
        _Form._Code_For_Validation = TxtCode.Text
        _Form._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _Form._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
        If _Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _Load_Received_Hokm()
            _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
        End If
    End Sub

    ''' <summary>
    ''' The decrees received for this person become this form's decrees, as
    ''' FrmBedhiOKosorStage._Load_LastHokm takes its decree: for each kind of decree the periods ask
    ''' for, the received decree of that kind, or else the latest one, is stored with its pay
    ''' items under this form (FrmBedhiOKosorStage._Save_Hokm) as the decree of that kind.
    ''' </summary>
    Private Sub _Load_Received_Hokm()
        Dim _Inf As New ClsTbInputHeaderAllHokmView_ForBedhiKosor.InfoTable
        _Inf._ID_TbPrs = _Nserial_Prs
        Dim _Dv As New DataView(New ClsTbInputDetailAllHokmAccess()._Search_ClsTbInputDetailAllHokm_For_BedehiKosor(_Inf, ClsGlobal._TypeDataBase.None, "", Nothing))
        Dim _Types As New List(Of Integer)
        For Each _Row As Janus.Windows.GridEX.GridEXRow In GrdInfo_History.GetRows
            Dim _Type As Integer = IIf(IsDBNull(_Row.Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, _Row.Cells("For_TypeBedehi_TbDBedehiKosor").Value)
            If _Types.Contains(_Type) Then Continue For
            _Types.Add(_Type)
            _Dv.RowFilter = "Selected_Hokm_For_Bedehi=" & _Type
            If _Dv.Count = 0 Then _Dv.RowFilter = "Selected_Hokm_For_Bedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
            If _Dv.Count = 0 Then Continue For
            ' The received dates are numbers of eight digits (yyyymmdd).
            Dim _Hokm As New ClsTbHokms.InfoTable
            _Hokm._For_TypeBedehi = _Type
            _Hokm._Update_For_TypeBedehi = ClsGlobal._Updated._Yes
            _Hokm._DtEjra = If(IsDBNull(_Dv(0)("StartDate")), String.Empty, Format(Val(_Dv(0)("StartDate")), "0000/00/00"))
            _Hokm._Update_DtEjra = ClsGlobal._Updated._Yes
            _Hokm._DtSodor = If(IsDBNull(_Dv(0)("IssueDate")), String.Empty, Format(Val(_Dv(0)("IssueDate")), "0000/00/00"))
            _Hokm._Update_DtSodor = ClsGlobal._Updated._Yes
            _Hokm._SnHokm = IIf(IsDBNull(_Dv(0)("HokmNo")), String.Empty, _Dv(0)("HokmNo"))
            _Hokm._Update_SnHokm = ClsGlobal._Updated._Yes
            _Hokm._Goroh = Val(IIf(IsDBNull(_Dv(0)("Tabageh")), 0, _Dv(0)("Tabageh")))
            _Hokm._Update_Goroh = ClsGlobal._Updated._Yes
            FrmBedhiOKosorStage._Save_Hokm(_Hokm, _Dv, _Nserial_Prs, _Nserial_HBedehiKosor, -1)
        Next
    End Sub

End Class
