' Deletes the selected record on whichever tab of the form is active, sending each tab to its own
' data-access class and then reloading that tab's grid from storage. Rows whose header ID matches
' _Nserial_HBedehiKosor are deleted from storage. Rows from another header, and rows with no
' stored ID, are only removed from the grid. Detail rows of type _Jebhe_27 or _Esarat also delete
' their matching _Erfaghi_ rows, which cannot be deleted on their own, while the grid-deletion and
' double-click handlers reuse the same delete and edit paths.
Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        ' The branch is chosen by the active tab's name, and a tab matching none of the three
        ' cases does nothing.
        Select Case TbMain.SelectedTab.Name
            Case TbpDetail.Name
                If Not IsDBNull(GrdInfo_History.CurrentRow) And Not IsNothing(GrdInfo_History.CurrentRow) Then
                    If Not IsDBNull(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                        ' For example, with header 15 loaded, a row whose ID_TbHBedehiKosor is 15
                        ' is deleted from storage, while a row showing 9 only leaves the grid.
                        If _Nserial_HBedehiKosor = CLng(GrdInfo_History.CurrentRow.Cells("ID_TbHBedehiKosor").Value) Then
                            ' A null Type is read as 0 so the comparison never meets DBNull, and
                            ' each following branch repeats this same test.
                            If IIf(IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value), 0, GrdInfo_History.CurrentRow.Cells("Type").Value) = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27 Then
                                ' An _Erfaghi_Jebhe_27 row depends on a _Jebhe_27 row, so it is
                                ' refused with a message naming that parent type, and nothing is
                                ' deleted.
                                MsgBox("این ردیف قابل حذف کردن نمی باشد. برای حذف آن باید سوابق ردیف " & ClsGlobal.GetString_TypeGovahiBedehiKosor(ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27, False) & " را نیز حذف نمایید", MsgBoxStyle.Critical, "")
                                Exit Sub
                            ElseIf IIf(IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value), 0, GrdInfo_History.CurrentRow.Cells("Type").Value) = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat Then
                                MsgBox("این ردیف قابل حذف کردن نمی باشد. برای حذف آن باید سوابق ردیف " & ClsGlobal.GetString_TypeGovahiBedehiKosor(ClsGlobal._TypeGovahiBedehiKosor._Esarat, False) & " را نیز حذف نمایید", MsgBoxStyle.Critical, "")
                                Exit Sub
                            ElseIf IIf(IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value), 0, GrdInfo_History.CurrentRow.Cells("Type").Value) = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27 Then
                                ' The parent row is deleted first, and its dependent rows are
                                ' searched for only if that succeeds. On failure nothing more
                                ' happens and no message is shown, unlike the general branch.
                                If New ClsTbDBedehiKosorAccess()._Delete(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                                    Dim infoTable As New ClsTbDBedehiKosorData.infoTable
                                    infoTable._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                                    infoTable._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                                    ' The filter holds the current header ID and the dependent
                                    ' type, so only this header's _Erfaghi_Jebhe_27 rows are
                                    ' collected.
                                    Dim Info As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(infoTable, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    Dim i As Integer
                                    For i = 0 To Info.Rows.Count - 1
                                        Dim _Access_Linked As New ClsTbDBedehiKosorAccess
                                        ' Each dependent row is deleted through a new access
                                        ' object, a null ID is passed as 0, and the result of each
                                        ' delete is not checked.
                                        _Access_Linked._Delete(IIf(IsDBNull(Info.Rows(i).Item("ID_TbDBedehiKosor")) = True, 0, Info.Rows(i).Item("ID_TbDBedehiKosor")))
                                    Next
                                    ' The reload runs after the whole cascade, so the grid shows
                                    ' neither the parent nor its dependents.
                                    _LoadData_Detail(_Nserial_HBedehiKosor)
                                End If
                            ElseIf IIf(IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value), 0, GrdInfo_History.CurrentRow.Cells("Type").Value) = ClsGlobal._TypeGovahiBedehiKosor._Esarat Then
                                ' This is the same cascade as the _Jebhe_27 branch, paired instead
                                ' with _Erfaghi_Esarat rows.
                                If New ClsTbDBedehiKosorAccess()._Delete(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                                    Dim infoTable As New ClsTbDBedehiKosorData.infoTable
                                    infoTable._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                                    infoTable._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat
                                    Dim Info As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(infoTable, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    Dim i As Integer
                                    For i = 0 To Info.Rows.Count - 1
                                        Dim _Access_Linked As New ClsTbDBedehiKosorAccess
                                        _Access_Linked._Delete(IIf(IsDBNull(Info.Rows(i).Item("ID_TbDBedehiKosor")) = True, 0, Info.Rows(i).Item("ID_TbDBedehiKosor")))
                                    Next
                                    _LoadData_Detail(_Nserial_HBedehiKosor)
                                End If
                            Else
                                ' Every other type is deleted alone: a failure shows an error
                                ' message and a success reloads the detail grid.
                                If New ClsTbDBedehiKosorAccess()._Delete(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value) = False Then
                                    MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
                                Else
                                    _LoadData_Detail(_Nserial_HBedehiKosor)
                                End If
                            End If
                        Else
                            ' The row belongs to another header, so it is removed only from the
                            ' grid and storage is left as it is.
                            GrdInfo_History.CurrentRow.Delete()
                        End If
                    Else
                        ' A row without a stored ID has no record to delete, so it is dropped from
                        ' the grid and the grid is then reloaded for the current header.
                        GrdInfo_History.CurrentRow.Delete()
                        _LoadData_Detail(_Nserial_HBedehiKosor)
                    End If
                End If
            Case TbpHokm.Name
                If Not IsDBNull(Grdinfo_Hokm.CurrentRow) And Not IsNothing(Grdinfo_Hokm.CurrentRow) Then
                    If Not IsDBNull(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) And Not IsNothing(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) Then
                        ' Hokm rows have no header check, and after a successful delete they
                        ' reload using both the header and _Nserial_Prs.
                        If New ClsTbHokmsAccess()._Delete(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) = False Then
                            MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
                        Else
                            _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
                        End If
                    End If
                End If
            Case TbpBedehi.Name
                If Not IsDBNull(GrdInfo_Bedhi.CurrentRow) And Not IsNothing(GrdInfo_Bedhi.CurrentRow) Then
                    If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                        ' The header check matches the detail tab's, but the delete below uses the
                        ' row's ID_TbFiBedehiKosor value.
                        If _Nserial_HBedehiKosor = CLng(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHBedehiKosor").Value) Then
                            If New ClsTbFiBedehiKosorAccess()._Delete(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbFiBedehiKosor").Value) = False Then
                                MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
                            Else
                                _LoadData_FiBedehiKosor(_Nserial_HBedehiKosor, False)
                            End If
                        Else
                            GrdInfo_Bedhi.CurrentRow.Delete()
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' When the stored delete fails, setting e.Cancel keeps the row in the grid. On success the
    ''' grid removes it itself, with no reload.
    ''' </summary>
    Private Sub Grdinfo_Hokm_DeletingRecord(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionCancelEventArgs)
        If Not IsDBNull(Grdinfo_Hokm.CurrentRow) And Not IsNothing(Grdinfo_Hokm.CurrentRow) Then
            If Not IsDBNull(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) And Not IsNothing(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) Then
                If New ClsTbHokmsAccess()._Delete(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) = False Then
                    MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
                    e.Cancel = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The edit handler is called with Nothing for both arguments, so it must not read sender or e.
    ''' </summary>
    Private Sub Grdinfo_Hokm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnEdit_Click(Nothing, Nothing)
    End Sub
End Class
