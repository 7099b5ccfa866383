' Handles the form's buttons, its hokm item grid and its lookup combos. Reload searches
' ClsTbInputDetailAllHokmAccess for the rows of person _Nserial_Prs and checks the region code on
' the first row. If the import is allowed, it replaces the items of header
' _Nserial_TbHFormAzKarOftadegi with one item per paying row, then refreshes the grid through
' _LoadData_Hokm. If the search stays empty, a counter lets the receive dialog open, and an OK
' from that dialog calls Reload again. IsMisarel grid edits are saved at once, and the combo
' handlers act only after _initialized is set.
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX
Partial Public Class FrmFormAzKarOftadegi
    Inherits System.Windows.Forms.Form

#Region "Button"

    ''' <summary>
    ''' _max_Reload and _max_Try_Load_Hokm are form state that bounds the retry path. If _max_Reload
    ''' starts at 0, the third empty run calls BtnReceiveHokm_Click.
    ''' </summary>
    Private Sub BtnReload_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReload.Click
        Dim _TbInputDetailAllHokm_PadashPaianKhedmatTable As New ClsTbInputDetailAllHokm_PadashPaianKhedmatView
        ' The search runs only when the freshly built view has no rows, and its parameter row
        ' carries only the person id _Nserial_Prs.
        If _TbInputDetailAllHokm_PadashPaianKhedmatTable.Rows.Count = 0 Then

            Dim _Info_TbInputDetailAllHokmData_Padash_TabaieIfayTazmin As New ClsTbInputDetailAllHokm_PadashPaianKhedmatView.InfoTable
            _Info_TbInputDetailAllHokmData_Padash_TabaieIfayTazmin._ID_TbPrs = _Nserial_Prs
            Dim _Access_TbInputDetailAllHokm As New ClsTbInputDetailAllHokmAccess
            _TbInputDetailAllHokm_PadashPaianKhedmatTable = _Access_TbInputDetailAllHokm._SearchView_PadashPaianKhedmat(_Info_TbInputDetailAllHokmData_Padash_TabaieIfayTazmin, ClsGlobal._TypeDataBase.None, "")

        End If

        If _TbInputDetailAllHokm_PadashPaianKhedmatTable.Rows.Count = 0 Then
            _max_Reload = _max_Reload + 1
            ' The test is equality, not >=, so the dialog opens once. If the dialog returns OK, it
            ' calls this method again, and a still-empty result moves the counter to 4, which ends
            ' the mutual calls.
            If _max_Reload = 3 Then
                BtnReceiveHokm_Click(Nothing, Nothing)
            End If
        Else
            Dim _Flg As Boolean
            Dim _Access_TbItemHokmFormAzKarOftadegiData As New ClsTbItemHokmFormAzKarOftadegiAccess
            Dim _Dv As New DataView
            _Dv.Table = _TbInputDetailAllHokm_PadashPaianKhedmatTable
            ' _Flg means "allowed to import".
            _Flg = True
            ' The region check reads only the first row. A DBNull or "0" value skips the check and
            ' lets the import go ahead.
            If Not IsDBNull(_TbInputDetailAllHokm_PadashPaianKhedmatTable.Rows(0)("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")) Then
                Dim Id_Mantaghe As String
                Id_Mantaghe = _TbInputDetailAllHokm_PadashPaianKhedmatTable.Rows(0)("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm").ToString
                If Id_Mantaghe <> "0" Then
                    ' Left-pads the code to four digits with zeros; codes longer than three
                    ' characters are kept as they are.
                    Id_Mantaghe = IIf(Id_Mantaghe.Length = 3, "0", IIf(Id_Mantaghe.Length = 2, "00", IIf(Id_Mantaghe.Length = 1, "000", ""))) + Id_Mantaghe
                    ' Builds the region number from the padded digits in the order 1, 3, 0, 2 as
                    ' thousands, hundreds, tens and units. For "123", padded to "0123", this gives
                    ' 1*1000 + 3*100 + 0*10 + 2 = 1302, which must equal
                    ' ClsGlobal._CurrentMantaghe. The arithmetic on substrings relies on implicit
                    ' string-to-number conversion.
                    If ClsGlobal._CurrentMantaghe <> Id_Mantaghe.Substring(1, 1) * 1000 + Id_Mantaghe.Substring(3, 1) * 100 + Id_Mantaghe.Substring(0, 1) * 10 + Id_Mantaghe.Substring(2, 1) Then
                        MessageBox.Show("بر حسب اطلاعات دریافت شده فرد موردنظر پرسنل منطقه شما نمی باشد", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' On a mismatch the import is blocked unless the user's region is the test
                        ' region. The counters are set to 3 so that later empty reloads pass 3 and
                        ' never reopen the receive dialog.
                        _Flg = (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test)
                        _max_Reload = 3
                        _max_Try_Load_Hokm = 3

                    End If
                End If
            End If
            If _Flg Then
                ' Existing items are deleted only when the new ones are imported, so a region
                ' mismatch outside the test region keeps them. The result of the delete is
                ' discarded.
                _Access_TbItemHokmFormAzKarOftadegiData._Delete_All_TbHFormAzKarOftadegi(_Nserial_TbHFormAzKarOftadegi)

                Dim _Nserial As Long
                For Each _DataRow As DataRow In _TbInputDetailAllHokm_PadashPaianKhedmatTable.Rows

                    _Nserial = 0

                    Dim _Info_ItemHokmFormAzKarOftadegi As New ClsTbItemHokmFormAzKarOftadegiData.InfoTable
                    ' Rows whose CodePardakht is DBNull or zero are skipped, so only rows with a
                    ' payment code become items.
                    _Info_ItemHokmFormAzKarOftadegi._CodePardakht_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(_DataRow("CodePardakht")), 0, _DataRow("CodePardakht"))
                    If _Info_ItemHokmFormAzKarOftadegi._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then

                        _Info_ItemHokmFormAzKarOftadegi._FiNew_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(_DataRow("Fi")), 0, _DataRow("Fi"))
                        _Info_ItemHokmFormAzKarOftadegi._ScoreNew_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(_DataRow("Score")), 0, _DataRow("Score"))
                        ' The Old fields start equal to the New ones, and IsMisarel starts as the
                        ' Col_Options value. Every Update_ flag is set to _Yes here, while the
                        ' grid edit sets only three of them.
                        _Info_ItemHokmFormAzKarOftadegi._FiOld_TbItemHokmFormAzKarOftadegi = _Info_ItemHokmFormAzKarOftadegi._FiNew_TbItemHokmFormAzKarOftadegi
                        _Info_ItemHokmFormAzKarOftadegi._ScoreOld_TbItemHokmFormAzKarOftadegi = _Info_ItemHokmFormAzKarOftadegi._ScoreNew_TbItemHokmFormAzKarOftadegi
                        _Info_ItemHokmFormAzKarOftadegi._IsOptions_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(_DataRow("Col_Options")), False, _DataRow("Col_Options"))
                        _Info_ItemHokmFormAzKarOftadegi._IsGhanon_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(_DataRow("Col_Ghanon")), False, _DataRow("Col_Ghanon"))
                        _Info_ItemHokmFormAzKarOftadegi._IsMisarel_TbItemHokmFormAzKarOftadegi = _Info_ItemHokmFormAzKarOftadegi._IsOptions_TbItemHokmFormAzKarOftadegi
                        _Info_ItemHokmFormAzKarOftadegi._ID_TbHFormAzKarOftadegi = _Nserial_TbHFormAzKarOftadegi
                        _Info_ItemHokmFormAzKarOftadegi._ID_TbUser_TbItemHokmFormAzKarOftadegi = ClsGlobal._CurrentUser
                        _Info_ItemHokmFormAzKarOftadegi._Update_FiNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_FiOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_ScoreNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_ScoreOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
                        _Info_ItemHokmFormAzKarOftadegi._Update_Sharh_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes

                        Dim _Access_TbItemHokmFormAzKarOftadegi As New ClsTbItemHokmFormAzKarOftadegiAccess
                        If _Access_TbItemHokmFormAzKarOftadegi._Insert(_Info_ItemHokmFormAzKarOftadegi, ClsGlobal._TypeDataBase.None, "") = -1 Then
                            _Nserial = -1
                        End If
                    End If
                Next

            End If
            ' The grid is reloaded whether or not the import ran, so a blocked import still shows
            ' the items already stored.
            _LoadData_Hokm(_Nserial_TbHFormAzKarOftadegi, _Nserial_Prs)

        End If
    End Sub

    ''' <summary>
    ''' Opens FrmInsertDataExcel with TxtCode.Text as the validation code. Only an OK result
    ''' triggers another reload, and this is how this handler and BtnReload_Click call each other.
    ''' Both pass Nothing as sender and event args, since neither handler reads them.
    ''' </summary>
    Private Sub BtnReceiveHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReceiveHokm.Click
        Dim _Frm As New FrmInsertDataExcel
        _Frm._Code_For_Validation = TxtCode.Text
        _Frm._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _Frm._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
        If _Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            BtnReload_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        ' Setting DialogResult before Close lets a caller that used ShowDialog see Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "GrdInfo_Hokm"

    Private Sub GrdInfo_Hokm_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_Hokm.CellEdited
        ' Every finished edit rereads the items from storage, so the grid shows saved values
        ' rather than typed ones. The IsMisarel save has already happened in EditingCell.
        _LoadData_Hokm(_Nserial_TbHFormAzKarOftadegi, _Nserial_Prs)
    End Sub

    Private Sub GrdInfo_Hokm_EditingCell(ByVal sender As Object, ByVal e As EditingCellEventArgs) Handles GrdInfo_Hokm.EditingCell
        ' Only the IsMisarel column of record rows is handled; a missing current row or a
        ' non-record row exits early.
        If IsNothing(GrdInfo_Hokm.CurrentRow) Then Exit Sub
        If GrdInfo_Hokm.CurrentRow.RowType <> Janus.Windows.GridEX.RowType.Record Then Exit Sub
        If e.Column.Key = "IsMisarel_TbItemHokmFormAzKarOftadegi" Then
            Dim _Info_ItemHokmFormAzKarOftadegi As New ClsTbItemHokmFormAzKarOftadegiData.InfoTable
            _Info_ItemHokmFormAzKarOftadegi._ID_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("ID_TbItemHokmFormAzKarOftadegi").Value), 0, GrdInfo_Hokm.CurrentRow.Cells("ID_TbItemHokmFormAzKarOftadegi").Value)
            _Info_ItemHokmFormAzKarOftadegi._CodePardakht_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("CodePardakht_TbItemHokmFormAzKarOftadegi").Value), 0, GrdInfo_Hokm.CurrentRow.Cells("CodePardakht_TbItemHokmFormAzKarOftadegi").Value)
            ' The saved value is the negation of e.Value, so a checkbox edit is stored in its
            ' flipped state as soon as editing starts.
            _Info_ItemHokmFormAzKarOftadegi._IsMisarel_TbItemHokmFormAzKarOftadegi = Not e.Value
            _Info_ItemHokmFormAzKarOftadegi._IsGhanon_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("Col_Ghanon").Value), False, GrdInfo_Hokm.CurrentRow.Cells("Col_Ghanon").Value)
            _Info_ItemHokmFormAzKarOftadegi._IsOptions_TbItemHokmFormAzKarOftadegi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("Col_Options").Value), False, GrdInfo_Hokm.CurrentRow.Cells("Col_Options").Value)
            ' Only IsOptions, IsMisarel and IsGhanon are flagged for update. The id and
            ' CodePardakht identify the item, and Ghanon and Options are resent from the row's
            ' Col_ cells, with DBNull read as False.
            _Info_ItemHokmFormAzKarOftadegi._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
            _Info_ItemHokmFormAzKarOftadegi._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
            _Info_ItemHokmFormAzKarOftadegi._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes
            _Info_ItemHokmFormAzKarOftadegi._ID_TbUser_TbItemHokmFormAzKarOftadegi = ClsGlobal._CurrentUser
            _Info_ItemHokmFormAzKarOftadegi._ID_TbHFormAzKarOftadegi = _Nserial_TbHFormAzKarOftadegi

            Dim _Access_TbItemHokmFormAzKarOftadegiData As New ClsTbItemHokmFormAzKarOftadegiAccess
            ' A failed update cancels the edit, so the cell keeps its previous value.
            If Not _Access_TbItemHokmFormAzKarOftadegiData._Update(_Info_ItemHokmFormAzKarOftadegi) Then
                e.Cancel = True
            End If
        End If
    End Sub

#End Region

#Region "CmbNameIfay"

    Private Sub CmbCodePost_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCodePost.SelectedValueChanged
        ' A numeric value chosen here is copied to CmbNamePost, and any other value clears that
        ' combo's selection. _initialized blocks syncing while the form is loading. VB's And
        ' evaluates every operand, but IsNumeric is False for Nothing and DBNull, so the whole
        ' test is still False.
        If Not IsNothing(CmbCodePost.SelectedValue) And Not IsDBNull(CmbCodePost.SelectedValue) And IsNumeric(CmbCodePost.SelectedValue) And _initialized Then
            CmbNamePost.SelectedValue = CmbCodePost.SelectedValue
        Else
            If _initialized Then
                CmbNamePost.SelectedIndex = -1
            End If
        End If
    End Sub

    Private Sub CmbNamePost_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNamePost.KeyPress
        ' Spaces pass through unchanged; every other key is replaced by the result of
        ' ClsGlobal._FixFarsi_Hokm before the combo handles it.
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, ClsGlobal._FixFarsi_Hokm(e.KeyChar))
    End Sub

    Private Sub CmbNamePost_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNamePost.SelectedValueChanged
        If Not IsNothing(CmbNamePost.SelectedValue) And Not IsDBNull(CmbNamePost.SelectedValue) And IsNumeric(CmbNamePost.SelectedValue) And _initialized Then
            ' Setting CmbCodePost raises that combo's handler, which sets this combo to the value
            ' it already holds, ending the echo.
            CmbCodePost.SelectedValue = CmbNamePost.SelectedValue
        Else
            If _initialized Then
                CmbCodePost.SelectedIndex = -1
            End If
        End If
    End Sub

    Private Sub CmbTypeBimari_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CmbTypeBimari.SelectedValueChanged

        If Not IsNothing(CmbTypeBimari.SelectedValue) And Not IsDBNull(CmbTypeBimari.SelectedValue) And IsNumeric(CmbTypeBimari.SelectedValue) And _initialized Then
            ' Value -1 is the entry that opens TxtTypeBimari for free text; any other value clears
            ' and locks the box. When the value is -1 but SelectedIndex is -1, the box is left as
            ' it is.
            If CmbTypeBimari.SelectedValue <> -1 Then
                TxtTypeBimari.Text = String.Empty
                TxtTypeBimari.ReadOnly = True
                TxtTypeBimari.Enabled = False
            ElseIf CmbTypeBimari.SelectedIndex <> -1 Then
                TxtTypeBimari.ReadOnly = False
                TxtTypeBimari.Enabled = True
            End If
        Else
            ' With no usable selection the text is cleared, but the box's ReadOnly and Enabled
            ' state stays unchanged.
            If _initialized Then
                TxtTypeBimari.Text = String.Empty
            End If
        End If

    End Sub

    Private Sub CmbNazarShora_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CmbNazarShora.SelectedValueChanged
        If Not IsNothing(CmbNazarShora.SelectedValue) And Not IsDBNull(CmbNazarShora.SelectedValue) And IsNumeric(CmbNazarShora.SelectedValue) And _initialized Then
            ' Follows the same -1 rule as CmbTypeBimari, applied to TxtNazarShora.
            If CmbNazarShora.SelectedValue <> -1 Then
                TxtNazarShora.Text = String.Empty
                TxtNazarShora.ReadOnly = True
                TxtNazarShora.Enabled = False
            ElseIf CmbNazarShora.SelectedIndex <> -1 Then
                TxtNazarShora.ReadOnly = False
                TxtNazarShora.Enabled = True
            End If
        Else
            If _initialized Then
                TxtNazarShora.Text = String.Empty
            End If
        End If
    End Sub

    Private Sub CmbNazarMahalKhedmat_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CmbNazarMahalKhedmat.SelectedValueChanged

        If Not IsNothing(CmbNazarMahalKhedmat.SelectedValue) And Not IsDBNull(CmbNazarMahalKhedmat.SelectedValue) And IsNumeric(CmbNazarMahalKhedmat.SelectedValue) And _initialized Then
            ' Follows the same -1 rule again, applied to TxtNazarMahalKhedmat.
            If CmbNazarMahalKhedmat.SelectedValue <> -1 Then
                TxtNazarMahalKhedmat.Text = String.Empty
                TxtNazarMahalKhedmat.ReadOnly = True
                TxtNazarMahalKhedmat.Enabled = False
            ElseIf CmbNazarMahalKhedmat.SelectedIndex <> -1 Then
                TxtNazarMahalKhedmat.ReadOnly = False
                TxtNazarMahalKhedmat.Enabled = True
            End If
        Else
            If _initialized Then
                TxtNazarMahalKhedmat.Text = String.Empty
            End If
        End If
    End Sub
#End Region

End Class
