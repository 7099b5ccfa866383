' Edits the current row of whichever tab is open, using one modal dialog per tab. The tabs are
' detail periods, hokms and debt installments. Each path copies the selected grid row's cells into
' the dialog and shows it. On OK it rebuilds a record from the dialog's controls, writes it
' through the matching Access class and reloads that tab's grid. The detail path also keeps one
' derived row in step when the saved period is HozorJabhe or Assarat. All paths share the form's
' state: _Nserial_HBedehiKosor (current header), _Nserial_Prs, _DtEjra, _DtStart and
' _Var_TypeBedehiKosor.
Imports Janus.Windows.GridEX
Imports Janus.Windows.Common


Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tab's Name picks the branch, and only the three pages below are handled. A grid with no
    ''' current row, or whose current row has a nonzero RowType, leaves the click with no effect.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        ' Tab and page are matched by their Name strings. Renaming a TabPage without changing this
        ' Select would make Edit silently do nothing on that page.
        Select Case TbMain.SelectedTab.Name
            Case TbpDetail.Name
                ' Both tests are plain And, so both always run. IsDBNull and IsNothing are each
                ' harmless on Nothing, so no short-circuit is needed for this guard.
                If ((Not IsDBNull(GrdInfo_History.CurrentRow)) And (Not IsNothing(GrdInfo_History.CurrentRow))) Then
                    ' Only a row with RowType 0 opens the dialog. Any other row type falls through
                    ' without a message.
                    If GrdInfo_History.CurrentRow.RowType = 0 Then

                        ' A fresh dialog is created per click. It is disposed after the With
                        ' block, whether the user confirmed or cancelled.
                        Dim FrmInsertDaramd As New FrmInsertDBedehiKosor
                        With FrmInsertDaramd
                            ' These three form fields are handed over before _Intialize runs, and
                            ' _Intialize runs before any control is filled from the row.
                            FrmInsertDaramd._Var_TypeBedehiKosor = _Var_TypeBedehiKosor
                            FrmInsertDaramd._DtEjra = _DtEjra
                            FrmInsertDaramd._DtStart = _DtStart

                            ' The dialog is initialised with the Na_Mo_in member of
                            ' _TypeGovahiBedehiKosor. Only after that are the grid values pushed
                            ' into its controls.
                            FrmInsertDaramd._Intialize(ClsGlobal._TypeGovahiBedehiKosor.Na_Mo_in)
                            ' Each cell is copied only when it is neither DBNull nor Nothing. For
                            ' an empty cell the dialog keeps whatever the control or field already
                            ' held after _Intialize.
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("ID_TbHBedehiKosor").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("ID_TbHBedehiKosor").Value))) Then
                                ' The header and detail IDs go into the dialog's serial fields,
                                ' not into visible controls.
                                FrmInsertDaramd._Nserial_HBedehiKosor = GrdInfo_History.CurrentRow.Cells("ID_TbHBedehiKosor").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value))) Then
                                FrmInsertDaramd._Nserial_DBedehiKosor = GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("Dt_Sodor_Govahi").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("Dt_Sodor_Govahi").Value))) Then
                                ' Date cells are assigned to text boxes as-is, so the date text
                                ' shown is exactly the stored cell value.
                                FrmInsertDaramd.TxtDtGovahi.Text = GrdInfo_History.CurrentRow.Cells("Dt_Sodor_Govahi").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("DtEnd").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("DtEnd").Value))) Then
                                FrmInsertDaramd.TxtDtEnd.Text = GrdInfo_History.CurrentRow.Cells("DtEnd").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("DtStart").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("DtStart").Value))) Then
                                FrmInsertDaramd.TxtDtStart.Text = GrdInfo_History.CurrentRow.Cells("DtStart").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("mah_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("mah_TbDBedehiKosor").Value))) Then
                                ' Month, day and year counts go into numeric controls through
                                ' Value. A cell value outside a control's allowed range would fail
                                ' at this assignment.
                                FrmInsertDaramd.NumMah.Value = GrdInfo_History.CurrentRow.Cells("mah_TbDBedehiKosor").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("roz_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("roz_TbDBedehiKosor").Value))) Then
                                FrmInsertDaramd.NumRoz.Value = GrdInfo_History.CurrentRow.Cells("roz_TbDBedehiKosor").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("sal_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("sal_TbDBedehiKosor").Value))) Then
                                FrmInsertDaramd.numSal.Value = GrdInfo_History.CurrentRow.Cells("sal_TbDBedehiKosor").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("Type").Value))) Then
                                ' The Type cell sets CmbTypeBedehi here. It is applied again below
                                ' after CmbFor_TypeBedehi is set, together with
                                ' _Var_TypeGovahiBedehiKosor.
                                FrmInsertDaramd.CmbTypeBedehi.SelectedValue = GrdInfo_History.CurrentRow.Cells("Type").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("Sn_Govahi").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("Sn_Govahi").Value))) Then
                                FrmInsertDaramd.TxtSnGovahi.Text = GrdInfo_History.CurrentRow.Cells("Sn_Govahi").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("For_TypeBedehi_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("For_TypeBedehi_TbDBedehiKosor").Value))) Then
                                ' CmbFor_TypeBedehi is filled from the row. It is read back later
                                ' for ordinary types and for the derived rows.
                                FrmInsertDaramd.CmbFor_TypeBedehi.SelectedValue = GrdInfo_History.CurrentRow.Cells("For_TypeBedehi_TbDBedehiKosor").Value
                            End If
                            If ((Not IsDBNull(GrdInfo_History.CurrentRow.Cells("Type").Value)) And (Not IsNothing(GrdInfo_History.CurrentRow.Cells("Type").Value))) Then
                                ' The second assignment of the same Type value happens after
                                ' CmbFor_TypeBedehi has been filled. The value is also kept in
                                ' _Var_TypeGovahiBedehiKosor on the dialog.
                                FrmInsertDaramd.CmbTypeBedehi.SelectedValue = GrdInfo_History.CurrentRow.Cells("Type").Value
                                FrmInsertDaramd._Var_TypeGovahiBedehiKosor = GrdInfo_History.CurrentRow.Cells("Type").Value
                            End If
                            '//////////////////////////////
                            FrmInsertDaramd._Nserial_prs = _Nserial_Prs
                            '//////////////////////////////
                            If FrmInsertDaramd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ' This first _Info is used only to read the chosen type and decide
                                ' between the Harf_Yek path and a real save.
                                Dim _Info As New ClsTbDBedehiKosorData.infoTable
                                _Info._Type = FrmInsertDaramd.CmbTypeBedehi.SelectedValue
                                Dim _Saved As Boolean = False
                                ' For Harf_Yek, nothing is written and the detail list is only
                                ' reloaded. _Saved stays False, so the derived-row blocks and
                                ' the final reload are skipped.
                                If _Info._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.Harf_Yek Then
                                    _LoadData_Detail(_Nserial_HBedehiKosor)
                                Else
                                    ' _Info is rebuilt from the dialog. Every field that is set has
                                    ' its _Update_ flag set to _Yes.
                                    _Info = New ClsTbDBedehiKosorData.infoTable
                                    ' Each edit stamps the registration date with
                                    ' ClsGlobal._CurrentDate, replacing the value stored when the
                                    ' row was first registered.
                                    _Info._Dt_Register = ClsGlobal._CurrentDate
                                    _Info._Update_Dt_Register = ClsGlobal._Updated._Yes
                                    _Info._Dt_Sodor_Govahi = FrmInsertDaramd.TxtDtGovahi.Text
                                    _Info._Update_Dt_Sodor_Govahi = ClsGlobal._Updated._Yes
                                    _Info._DtEnd = FrmInsertDaramd.TxtDtEnd.Text
                                    _Info._Update_DtEnd = ClsGlobal._Updated._Yes
                                    _Info._DtStart = FrmInsertDaramd.TxtDtStart.Text
                                    _Info._Update_DtStart = ClsGlobal._Updated._Yes
                                    _Info._mah_TbDBedehiKosor = FrmInsertDaramd.NumMah.Value
                                    _Info._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                    _Info._roz_TbDBedehiKosor = FrmInsertDaramd.NumRoz.Value
                                    _Info._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                    _Info._sal_TbDBedehiKosor = FrmInsertDaramd.numSal.Value
                                    _Info._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                    _Info._Sn_Govahi = FrmInsertDaramd.TxtSnGovahi.Text
                                    _Info._Update_Sn_Govahi = ClsGlobal._Updated._Yes
                                    _Info._Type = FrmInsertDaramd.CmbTypeBedehi.SelectedValue
                                    _Info._Update_Type = ClsGlobal._Updated._Yes
                                    ' For Assarat and HozorJabhe, the saved row's For_TypeBedehi
                                    ' is fixed to _Last_Hokm and the combo is ignored. For every
                                    ' other type the combo value is stored.
                                    If _Info._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.Assarat Or _Info._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.HozorJabhe Then
                                        _Info._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                    Else
                                        _Info._For_TypeBedehi_TbDBedehiKosor = FrmInsertDaramd.CmbFor_TypeBedehi.SelectedValue
                                    End If

                                    _Info._Update_For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                    ' The header ID is always the form's current header, not the
                                    ' header of the grid row. This decides where an insert below
                                    ' lands.
                                    _Info._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                                    ' The detail ID comes straight from the grid's current row,
                                    ' which is the row the dialog was filled from.
                                    _Info._ID_TbDBedehiKosor = GrdInfo_History.CurrentRow.Cells("ID_TbDBedehiKosor").Value
                                    ' If validation fails, nothing is saved and no message is
                                    ' shown here. _Saved stays False, so the derived rows and
                                    ' the reload below are skipped.
                                    If Validation_Date(FrmInsertDaramd.TxtDtStart.Text, FrmInsertDaramd.TxtDtEnd.Text, ClsGlobal._StateHokm._Edit, "") Then
                                        ' A row whose header differs from the form's current
                                        ' header is not updated. A new detail row is inserted
                                        ' under the current header instead, because _Info carries
                                        ' _Nserial_HBedehiKosor. Example: with
                                        ' _Nserial_HBedehiKosor = 7 and a row whose
                                        ' ID_TbHBedehiKosor is 3, header 3's row stays as it was
                                        ' and a copy is inserted under 7.
                                        If _Nserial_HBedehiKosor <> GrdInfo_History.CurrentRow.Cells("ID_TbHBedehiKosor").Value Then
                                            ' _Insert returns a Long, and the code treats -1 as
                                            ' failure and any other value as success.
                                            Dim _Result As Long = New ClsTbDBedehiKosorAccess()._Insert(_Info, ClsGlobal._TypeDataBase.None, "")
                                            If _Result <> -1 Then
                                                _Saved = True
                                            End If
                                        Else
                                            ' _Update reports success as a Boolean. Only True
                                            ' marks the edit as saved.
                                            Dim _Result As Boolean = New ClsTbDBedehiKosorAccess()._Update(_Info)
                                            If _Result Then
                                                _Saved = True
                                            End If
                                        End If
                                        ' This message appears only when validation passed but the
                                        ' write failed. A failed validation shows nothing here.
                                        If Not _Saved Then
                                            MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در ویرایش")
                                        End If
                                    End If
                                End If
                                ' A saved HozorJabhe period keeps one derived _Erfaghi_Jebhe_27 row
                                ' under the header, as New does. The search matches by header and
                                ' that type. All but the first match are deleted, and the first
                                ' gets half the saved period. If nothing matches, a new row is
                                ' inserted.
                                If _Info._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.HozorJabhe And _Saved Then
                                    ' The search template holds only the header ID and the derived
                                    ' type. This limits the match to derived rows of the current
                                    ' header.
                                    Dim _Derived As New ClsTbDBedehiKosorData.infoTable
                                    _Derived._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                                    _Derived._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                                    Dim _Found As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(_Derived, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    ' Rows.Count is used as a Boolean here, so any nonzero count
                                    ' takes this branch and zero takes the ElseIf below.
                                    If _Found.Rows.Count Then
                                        ' The loop starts at index 1, so row 0 survives as the one
                                        ' derived row to update. A DBNull ID is passed to _Delete
                                        ' as 0.
                                        For i As Integer = 1 To _Found.Rows.Count - 1
                                            Call New ClsTbDBedehiKosorAccess()._Delete(IIf(IsDBNull(_Found.Rows(i)("ID_TbDBedehiKosor")), 0, _Found.Rows(i)("ID_TbDBedehiKosor")))
                                        Next
                                        ' The period is flattened to days with a 360-day year and
                                        ' a 30-day month, halved, then split back. Example: 2
                                        ' years, 5 months, 10 days gives 720 + 150 + 10 = 880, and
                                        ' half is 440. 440 \ 360 gives 1 year with 80 days left,
                                        ' and 80 \ 30 gives 2 months with 20 days. The result is 1
                                        ' year, 2 months, 20 days.
                                        _Derived._roz_TbDBedehiKosor = ((_Info._sal_TbDBedehiKosor * 360) + (_Info._mah_TbDBedehiKosor * 30) + (_Info._roz_TbDBedehiKosor))
                                        ' The / operator yields a Double before the value is
                                        ' stored back in the day field. The steps after it use
                                        ' integer division \.
                                        _Derived._roz_TbDBedehiKosor = (_Derived._roz_TbDBedehiKosor / 2)
                                        _Derived._sal_TbDBedehiKosor = (_Derived._roz_TbDBedehiKosor \ 360)
                                        _Derived._roz_TbDBedehiKosor = _Derived._roz_TbDBedehiKosor - (_Derived._sal_TbDBedehiKosor * 360)
                                        _Derived._mah_TbDBedehiKosor = (_Derived._roz_TbDBedehiKosor \ 30)
                                        _Derived._roz_TbDBedehiKosor = _Derived._roz_TbDBedehiKosor - (_Derived._mah_TbDBedehiKosor * 30)
                                        _Derived._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                                        ' This comes from the combo, not from _Info. For HozorJabhe,
                                        ' _Info was given _Last_Hokm instead.
                                        _Derived._For_TypeBedehi_TbDBedehiKosor = FrmInsertDaramd.CmbFor_TypeBedehi.SelectedValue
                                        ' The surviving first match supplies the ID that _Update
                                        ' targets. A DBNull ID becomes 0.
                                        _Derived._ID_TbDBedehiKosor = IIf(IsDBNull(_Found.Rows(0)("ID_TbDBedehiKosor")), 0, _Found.Rows(0)("ID_TbDBedehiKosor"))
                                        _Derived._Update_For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        ' Only For_TypeBedehi, sal, mah and roz carry an _Update_
                                        ' flag on this derived record. The header ID and Type are
                                        ' set only to identify the row.
                                        If Not New ClsTbDBedehiKosorAccess()._Update(_Derived) Then
                                            MsgBox("خطا در بروزرسانی اطلاعات سنوات ارفاقی حضور در جبهه", MsgBoxStyle.Critical, "خطا در درج")
                                        End If
                                    ElseIf _Found.Rows.Count = 0 Then
                                        ' _Info._ID_TbHBedehiKosor was set from
                                        ' _Nserial_HBedehiKosor, so the new derived row belongs to
                                        ' the current header.
                                        _Derived._ID_TbHBedehiKosor = _Info._ID_TbHBedehiKosor
                                        ' The same halving as in the update branch. A HozorJabhe
                                        ' period of 0 years, 11 months, 1 day becomes 331 days,
                                        ' and its half is stored as years, months and days in the
                                        ' same way.
                                        _Derived._roz_TbDBedehiKosor = ((_Info._sal_TbDBedehiKosor * 360) + (_Info._mah_TbDBedehiKosor * 30) + (_Info._roz_TbDBedehiKosor))
                                        _Derived._roz_TbDBedehiKosor = (_Derived._roz_TbDBedehiKosor / 2)
                                        _Derived._sal_TbDBedehiKosor = (_Derived._roz_TbDBedehiKosor \ 360)
                                        _Derived._roz_TbDBedehiKosor = _Derived._roz_TbDBedehiKosor - (_Derived._sal_TbDBedehiKosor * 360)
                                        _Derived._mah_TbDBedehiKosor = (_Derived._roz_TbDBedehiKosor \ 30)
                                        _Derived._roz_TbDBedehiKosor = _Derived._roz_TbDBedehiKosor - (_Derived._mah_TbDBedehiKosor * 30)
                                        _Derived._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                                        _Derived._For_TypeBedehi_TbDBedehiKosor = FrmInsertDaramd.CmbFor_TypeBedehi.SelectedValue
                                        _Derived._Update_For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        ' On success the empty branch does nothing further. Only a
                                        ' -1 result raises the insert error.
                                        If Not New ClsTbDBedehiKosorAccess()._Insert(_Derived, ClsGlobal._TypeDataBase.None, "") = -1 Then

                                        Else
                                            MsgBox("خطا در درج اطلاعات سنوات ارفاقی حضور در جبهه", MsgBoxStyle.Critical, "خطا در درج")
                                        End If
                                    End If
                                ElseIf _Info._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.Assarat And _Saved Then
                                    ' Assarat keeps a derived Asareti row under the header. It
                                    ' follows the same find, dedupe, then update-or-insert
                                    ' pattern, but copies the period unchanged instead of halving
                                    ' it.
                                    Dim _Derived As New ClsTbDBedehiKosorData.infoTable
                                    _Derived._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                                    _Derived._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.Asareti
                                    Dim _Found As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(_Derived, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    If _Found.Rows.Count Then
                                        ' As in the HozorJabhe branch, all Asareti matches except
                                        ' the first are deleted, with DBNull IDs sent as 0.
                                        For i As Integer = 1 To _Found.Rows.Count - 1
                                            Call New ClsTbDBedehiKosorAccess()._Delete(IIf(IsDBNull(_Found.Rows(i)("ID_TbDBedehiKosor")), 0, _Found.Rows(i)("ID_TbDBedehiKosor")))
                                        Next

                                        ' DtStart and DtEnd are copied onto the derived row, but
                                        ' unlike sal, mah and roz they get no _Update_ flag on
                                        ' this update.
                                        _Derived._DtStart = _Info._DtStart
                                        _Derived._DtEnd = _Info._DtEnd
                                        _Derived._For_TypeBedehi_TbDBedehiKosor = _Info._For_TypeBedehi_TbDBedehiKosor
                                        _Derived._sal_TbDBedehiKosor = _Info._sal_TbDBedehiKosor
                                        _Derived._mah_TbDBedehiKosor = _Info._mah_TbDBedehiKosor
                                        _Derived._roz_TbDBedehiKosor = _Info._roz_TbDBedehiKosor
                                        _Derived._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.Asareti
                                        ' The first match's ID becomes the target of the update
                                        ' below. DBNull becomes 0.
                                        _Derived._ID_TbDBedehiKosor = IIf(IsDBNull(_Found.Rows(0)("ID_TbDBedehiKosor")), 0, _Found.Rows(0)("ID_TbDBedehiKosor"))
                                        ' This replaces the value copied from _Info above. The
                                        ' derived Asareti row gets the combo's value, even though
                                        ' _Info itself was given _Last_Hokm.
                                        _Derived._For_TypeBedehi_TbDBedehiKosor = FrmInsertDaramd.CmbFor_TypeBedehi.SelectedValue
                                        ' Only these four fields are flagged for the update,
                                        ' matching the HozorJabhe derived row.
                                        _Derived._Update_For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        If Not New ClsTbDBedehiKosorAccess()._Update(_Derived) Then
                                            MsgBox("خطا در بروزرسانی اطلاعات سنوات ارفاقی اسارت", MsgBoxStyle.Critical, "خطا در درج")
                                        End If
                                    ElseIf _Found.Rows.Count = 0 Then
                                        ' The new Asareti row is attached to the current header
                                        ' through _Info, which was set from _Nserial_HBedehiKosor.
                                        _Derived._ID_TbHBedehiKosor = _Info._ID_TbHBedehiKosor
                                        _Derived._DtStart = _Info._DtStart
                                        _Derived._DtEnd = _Info._DtEnd
                                        ' This copy of For_TypeBedehi is overwritten a few steps
                                        ' later by the combo's value, as in the update branch.
                                        _Derived._For_TypeBedehi_TbDBedehiKosor = _Info._For_TypeBedehi_TbDBedehiKosor
                                        _Derived._sal_TbDBedehiKosor = _Info._sal_TbDBedehiKosor
                                        _Derived._mah_TbDBedehiKosor = _Info._mah_TbDBedehiKosor
                                        _Derived._roz_TbDBedehiKosor = _Info._roz_TbDBedehiKosor
                                        _Derived._Type = ClsTbDBedehiKosorData._TypeBedehiKosor.Asareti
                                        _Derived._For_TypeBedehi_TbDBedehiKosor = FrmInsertDaramd.CmbFor_TypeBedehi.SelectedValue
                                        _Derived._Update_For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        _Derived._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                                        ' Success needs no action. Only a -1 insert result is
                                        ' reported.
                                        If Not New ClsTbDBedehiKosorAccess()._Insert(_Derived, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                        Else
                                            MsgBox("خطا در درج اطلاعات سنوات ارفاقی اسارت", MsgBoxStyle.Critical, "خطا در درج")
                                        End If
                                    End If

                                End If

                                ' The reload depends only on the main save. A failed derived-row
                                ' write still reloads, after its own message.
                                If _Saved Then
                                    _LoadData_Detail(_Nserial_HBedehiKosor)
                                End If
                            End If
                        End With
                        ' Dispose runs after both OK and cancel, because it sits outside the
                        ' ShowDialog test.
                        FrmInsertDaramd.Dispose()
                    End If
                End If
            Case TbpHokm.Name
                ' The same null guard as the detail tab, applied to the hokm grid.
                If ((Not IsDBNull(Grdinfo_Hokm.CurrentRow)) And (Not IsNothing(Grdinfo_Hokm.CurrentRow))) Then
                    If Grdinfo_Hokm.CurrentRow.RowType = 0 Then
                        Dim _FrmInsert As New FrmInsertHokmBedehiKosor
                        ' The helper fills the new dialog from the current hokm row, with _DtEjra
                        ' and the edit state. The dialog's own item grid is read back below.
                        _Fill_FrmInsertHokmBedehiKosor(_FrmInsert, Grdinfo_Hokm, _DtEjra, ClsGlobal._state._Edit)
                        If _FrmInsert.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' A DBNull hokm ID is passed as -1. Items are rewritten only when
                            ' _ModifyHokm returns True.
                            If _ModifyHokm(_FrmInsert, IIf(IsDBNull(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value), -1, Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value), _Nserial_Prs, GrdInfo_History) Then

                                ' AndAlso stops before the comparison when the ID is DBNull. Items
                                ' are never rewritten for a hokm without a real ID.
                                If Not IsDBNull(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) AndAlso Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value <> -1 Then

                                    ' Items are replaced wholesale: every item of the hokm is
                                    ' deleted, then each row of the dialog's item grid is
                                    ' inserted. If the delete fails, nothing is inserted and no
                                    ' message is shown.
                                    If New ClsTbItemHokmAccess()._Delete_All(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) = True Then
                                        Dim _Saved As Boolean = True
                                        ' A failed insert does not stop the loop. Earlier and
                                        ' later items are still written, and one message is shown
                                        ' at the end.
                                        For Each _ItemRow As GridEXRow In _FrmInsert.Grdinfo_ItemHokm.GetRows
                                            Dim _ItemInfo As New ClsTbItemHokm.InfoTable
                                            ' Empty (DBNull) cells in the item grid are stored as
                                            ' 0 for the code, prices and scores.
                                            _ItemInfo._CodePardakht = IIf(IsDBNull(_ItemRow.Cells("CodePardakht").Value), 0, _ItemRow.Cells("CodePardakht").Value)
                                            _ItemInfo._FiNew = IIf(IsDBNull(_ItemRow.Cells("FiNew").Value), 0, _ItemRow.Cells("FiNew").Value)
                                            _ItemInfo._FiOld = IIf(IsDBNull(_ItemRow.Cells("FiOld").Value), 0, _ItemRow.Cells("FiOld").Value)
                                            ' Every item is tied to the hokm ID of the grid row
                                            ' being edited, not to anything returned by
                                            ' _ModifyHokm.
                                            _ItemInfo._ID_TbHokm = Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value
                                            _ItemInfo._ScoreNew = IIf(IsDBNull(_ItemRow.Cells("ScoreNew").Value), 0, _ItemRow.Cells("ScoreNew").Value)
                                            _ItemInfo._ScoreOld = IIf(IsDBNull(_ItemRow.Cells("ScoreOld").Value), 0, _ItemRow.Cells("ScoreOld").Value)
                                            If New ClsTbItemHokmAccess()._Insert(_ItemInfo, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                                _Saved = False
                                            End If
                                        Next
                                        If Not _Saved Then
                                            MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در ویرایش")
                                        End If
                                    End If
                                End If
                                ' The hokm grid reloads whenever _ModifyHokm succeeded, whatever
                                ' the outcome of the item rewrite.
                                _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)

                            End If
                        End If
                        ' The hokm dialog is disposed after both OK and cancel.
                        _FrmInsert.Dispose()

                    End If
                End If

            Case TbpBedehi.Name
                ' The same null and row-type guard, applied to the debt grid.
                If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow))) Then
                    If GrdInfo_Bedhi.CurrentRow.RowType = 0 Then
                        Dim FrmInsertBedehi As New FrmInsertBedehiKosorAll()
                        ' _Intilaize runs before the row's values are copied in, so those values
                        ' replace whatever initialisation set.
                        FrmInsertBedehi._Intilaize()
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbDBedehiKosor").Value))) Then
                            ' The detail, header, installment and hokm IDs from the row go into
                            ' the dialog's serial fields. They are read back from the dialog when
                            ' saving.
                            FrmInsertBedehi._Nserial_DBedehiKosor = GrdInfo_Bedhi.CurrentRow.Cells("ID_TbDBedehiKosor").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHBedehiKosor").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHBedehiKosor").Value))) Then
                            FrmInsertBedehi._Nserial_HBedehiKosor = GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHBedehiKosor").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Dt_Sodor_Govahi").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Dt_Sodor_Govahi").Value))) Then
                            FrmInsertBedehi.TxtDtGovahi.Text = GrdInfo_Bedhi.CurrentRow.Cells("Dt_Sodor_Govahi").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("DtEnd").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("DtEnd").Value))) Then
                            FrmInsertBedehi.TxtDtEnd.Text = GrdInfo_Bedhi.CurrentRow.Cells("DtEnd").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("DtStart").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("DtStart").Value))) Then
                            FrmInsertBedehi.TxtDtStart.Text = GrdInfo_Bedhi.CurrentRow.Cells("DtStart").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("mah_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("mah_TbDBedehiKosor").Value))) Then
                            FrmInsertBedehi.NumMah.Value = GrdInfo_Bedhi.CurrentRow.Cells("mah_TbDBedehiKosor").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("roz_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("roz_TbDBedehiKosor").Value))) Then
                            FrmInsertBedehi.NumRoz.Value = GrdInfo_Bedhi.CurrentRow.Cells("roz_TbDBedehiKosor").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("sal_TbDBedehiKosor").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("sal_TbDBedehiKosor").Value))) Then
                            FrmInsertBedehi.numSal.Value = GrdInfo_Bedhi.CurrentRow.Cells("sal_TbDBedehiKosor").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Type").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Type").Value))) Then
                            FrmInsertBedehi.CmbTypeBedehi.SelectedValue = GrdInfo_Bedhi.CurrentRow.Cells("Type").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Sn_Govahi").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Sn_Govahi").Value))) Then
                            FrmInsertBedehi.TxtSnGovahi.Text = GrdInfo_Bedhi.CurrentRow.Cells("Sn_Govahi").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("FiGhest").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("FiGhest").Value))) Then
                            ' The installment amount, base, total, shares and installment count
                            ' are written to Text of their numeric controls. Nerkh is written to
                            ' Value.
                            FrmInsertBedehi.NumFiGhest.Text = GrdInfo_Bedhi.CurrentRow.Cells("FiGhest").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Mabna").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Mabna").Value))) Then
                            FrmInsertBedehi.NumMabna.Text = GrdInfo_Bedhi.CurrentRow.Cells("Mabna").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Majmo").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Majmo").Value))) Then
                            FrmInsertBedehi.NumMajmo.Text = GrdInfo_Bedhi.CurrentRow.Cells("Majmo").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Nerkh").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Nerkh").Value))) Then
                            FrmInsertBedehi.NumNerkh.Value = GrdInfo_Bedhi.CurrentRow.Cells("Nerkh").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Karfarma").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Karfarma").Value))) Then
                            FrmInsertBedehi.NumSahmKarfarma.Text = GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Karfarma").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Mostakhdem").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Mostakhdem").Value))) Then
                            FrmInsertBedehi.NumSahmMostakhdem.Text = GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Mostakhdem").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("TedadGhest").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("TedadGhest").Value))) Then
                            FrmInsertBedehi.NumTedadGhest.Text = GrdInfo_Bedhi.CurrentRow.Cells("TedadGhest").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbFiBedehiKosor").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbFiBedehiKosor").Value))) Then
                            FrmInsertBedehi._Nserial_FiBedehiKosor = GrdInfo_Bedhi.CurrentRow.Cells("ID_TbFiBedehiKosor").Value
                        End If
                        If ((Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHokms").Value)) And (Not IsNothing(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHokms").Value))) Then
                            FrmInsertBedehi._Nserial_Hokms = GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHokms").Value
                        End If
                        '//////////////////////////////////////
                        FrmInsertBedehi._Nserial_prs = _Nserial_Prs
                        '//////////////////////////////////////

                        If FrmInsertBedehi.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' The installment record's IDs come from the dialog's serial fields,
                            ' so they reflect the grid row unless the dialog changed them.
                            Dim _FiInfo As New ClsTbFiBedehiKosorData.infoTable
                            _FiInfo._FiGhest = FrmInsertBedehi.NumFiGhest.Text
                            _FiInfo._Update_FiGhest = ClsGlobal._Updated._Yes
                            _FiInfo._ID_TbDBedehiKosor = FrmInsertBedehi._Nserial_DBedehiKosor
                            _FiInfo._ID_TbFiBedehiKosor = FrmInsertBedehi._Nserial_FiBedehiKosor
                            _FiInfo._ID_TbHBedehiKosor = FrmInsertBedehi._Nserial_HBedehiKosor
                            _FiInfo._ID_TbUser = ClsGlobal._CurrentUser
                            ' Mabna, Nerkh and TedadGhest are set without an _Update_ flag.
                            ' FiGhest and both shares are flagged.
                            _FiInfo._Mabna = FrmInsertBedehi.NumMabna.Text
                            _FiInfo._Nerkh = FrmInsertBedehi.NumNerkh.Value
                            _FiInfo._Sahm_Karfarma = FrmInsertBedehi.NumSahmKarfarma.Text
                            _FiInfo._Update_Sahm_Karfarma = ClsGlobal._Updated._Yes
                            _FiInfo._Sahm_Mostakhdem = FrmInsertBedehi.NumSahmMostakhdem.Text
                            _FiInfo._Update_Sahm_Mostakhdem = ClsGlobal._Updated._Yes
                            _FiInfo._TedadGhest = FrmInsertBedehi.NumTedadGhest.Text
                            ' Dates are checked against the edit state before any write. A failure
                            ' leaves everything unsaved and shows no message here.
                            If Validation_Date(FrmInsertBedehi.TxtDtStart.Text, FrmInsertBedehi.TxtDtEnd.Text, ClsGlobal._StateHokm._Edit, "") Then

                                Dim _Saved As Boolean = False
                                ' The same rule as the detail tab applies. A row from another
                                ' header is inserted rather than updated, but here the record
                                ' keeps the header ID taken from the dialog.
                                If _Nserial_HBedehiKosor <> GrdInfo_Bedhi.CurrentRow.Cells("ID_TbHBedehiKosor").Value Then
                                    ' _Insert is treated as successful for any result other than
                                    ' -1.
                                    Dim _Result As Long = New ClsTbFiBedehiKosorAccess()._Insert(_FiInfo, ClsGlobal._TypeDataBase.None, "")
                                    If _Result <> -1 Then
                                        _Saved = True
                                    End If
                                Else
                                    Dim _Result As Boolean = New ClsTbFiBedehiKosorAccess()._Update(_FiInfo)
                                    If _Result Then
                                        _Saved = True
                                    End If
                                End If
                                ' Exactly one of the error message or the reload happens after a
                                ' validated save attempt.
                                If Not _Saved Then
                                    MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در ویرایش")
                                Else
                                    ' The installment grid is reloaded for the current header,
                                    ' with False as the second argument.
                                    _LoadData_FiBedehiKosor(_Nserial_HBedehiKosor, False)
                                End If
                            End If

                        End If
                        ' This dialog is also disposed whether the user confirmed or cancelled.
                        FrmInsertBedehi.Dispose()
                    End If
                End If
        End Select
    End Sub

End Class
