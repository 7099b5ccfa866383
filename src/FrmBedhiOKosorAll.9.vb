Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' "Receive the decrees again": opens the import dialog for this person's decrees, as
    ''' FrmBedhiOKosorStage does when it finds none, and lists the decrees again after a
    ''' confirmed import. _LoadData_Hokm calls it (sender Nothing) when the list is empty; as in
    ''' FrmBedhiOKosorStage the dialog opens by itself only once per form, later only on a click.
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
            _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
        End If
    End Sub

End Class
