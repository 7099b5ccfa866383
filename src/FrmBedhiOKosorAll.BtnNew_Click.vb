' The form's New command adds a record to whichever tab is active. On the detail tab it opens the
' detail dialog, seeded with the form's execution date, start date, debt type and header and
' person serials. It then builds a row from the dialog's controls, checks the date range and
' stores the row according to its certificate type. For two of those types it also keeps one
' derived companion row per header in step. On the ruling tab it opens the ruling dialog, saves
' the ruling through _ModifyHokm, rewrites its item rows from the dialog's grid and reloads the
' ruling list.
Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        ' The branch is chosen by the selected tab's name; the TbpBedehi case is empty, so on that
        ' tab, as on any unlisted tab, the command does nothing.
        Select Case TbMain.SelectedTab.Name
            Case TbpDetail.Name
                Dim Frm As New FrmInsertDBedehiKosor
                Frm._DtEjra = _DtEjra
                Frm._DtStart = _DtStart
                Frm._Var_TypeBedehiKosor = _Var_TypeBedehiKosor
                ' Only the first four characters of the two dates are compared: if _DtEjra starts
                ' "1401" and the current date starts "1402", the flag is True; if both start
                ' "1402", it is False.
                Frm._Is_Date_BedehiKosor_By_Pervios = IIf(_DtEjra.Substring(0, 4) = ClsGlobal._CurrentDate.Substring(0, 4), False, True)
                Frm._Intialize(CType(0, ClsGlobal._TypeGovahiBedehiKosor))
                ' As Edit does, the dialog is given the one type its list holds for the exceptional
                ' kind, so that Load arranges it with the grace-day grid.
                If _Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii Then Frm._Var_TypeGovahiBedehiKosor = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                Frm._Nserial_HBedehiKosor = _Nserial_HBedehiKosor
                Frm._Nserial_prs = _Nserial_Prs
                ' Any result other than OK ends the handler here, so nothing below is written.
                If Not Frm.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Sub
                ' The row is filled purely from the closed dialog's controls; the registration
                ' date is stamped with the current date, not with a date entered by the user.
                Dim Insert_Info As New ClsTbDBedehiKosorData.infoTable
                Insert_Info._Dt_Register = ClsGlobal._CurrentDate
                Insert_Info._Dt_Sodor_Govahi = Frm.TxtDtGovahi.Text
                Insert_Info._DtEnd = Frm.TxtDtEnd.Text
                Insert_Info._DtStart = Frm.TxtDtStart.Text
                Insert_Info._mah_TbDBedehiKosor = Frm.NumMah.Value
                Insert_Info._roz_TbDBedehiKosor = Frm.NumRoz.Value
                Insert_Info._sal_TbDBedehiKosor = Frm.numSal.Value
                Insert_Info._Sn_Govahi = Frm.TxtSnGovahi.Text
                ' This combo value, not _Var_TypeBedehiKosor, decides which of the storage
                ' branches below runs.
                Insert_Info._Type = Frm.CmbTypeBedehi.SelectedValue
                Insert_Info._For_TypeBedehi_TbDBedehiKosor = Frm.CmbFor_TypeBedehi.SelectedValue
                Insert_Info._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                ' Validation runs only after the dialog has closed; on failure the handler exits
                ' without inserting. For the exceptional type, whose ranges the dialog already
                ' stored, the only effect is that the grid is not reloaded.
                If Validation_Date(Frm.TxtDtStart.Text, Frm.TxtDtEnd.Text, ClsGlobal._StateHokm._New, "") = False Then Exit Sub
                If Insert_Info._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
                    ' The dialog's OK has already stored the exceptional ranges; they are only shown.
                    _LoadData_Detail(_Nserial_HBedehiKosor)
                ElseIf Insert_Info._Type = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27 Then
                    ' For this type the ruling selector chosen in the combo is replaced with
                    ' _Last_Hokm before the insert.
                    Insert_Info._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                    ' The entered row is inserted first; the companion row is touched only when
                    ' this insert does not return -1.
                    If New ClsTbDBedehiKosorAccess()._Insert(Insert_Info, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                        Dim Info_Sel As New ClsTbDBedehiKosorData.infoTable
                        Info_Sel._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                        Info_Sel._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                        ' Companion rows are looked up by the same header serial and the
                        ' _Erfaghi_Jebhe_27 type.
                        Dim DtSel As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(Info_Sel, Nothing, ClsGlobal._TypeDataBase.None, "")
                        Dim i As Integer
                        ' A non-zero count converts to True, so this branch means at least one
                        ' companion exists.
                        If DtSel.Rows.Count Then
                            ' Starting at index 1 keeps the first row and deletes every later one,
                            ' leaving exactly one companion; a null ID is passed to _Delete as 0.
                            For i = 1 To DtSel.Rows.Count - 1
                                Call New ClsTbDBedehiKosorAccess()._Delete(IIf(IsDBNull(DtSel.Rows(i)("ID_TbDBedehiKosor")) = True, 0, DtSel.Rows(i)("ID_TbDBedehiKosor")))
                            Next
                            ' The companion holds half of the row just entered, not of all rows of
                            ' this type: with 360-day years and 30-day months, 3y 5m 11d is 1241
                            ' days, floor(1241/2) = 620, 620 = 1×360 + 260, and 260 = 8×30 + 20,
                            ' giving 1y 8m 20d.
                            Info_Sel._roz_TbDBedehiKosor = Insert_Info._sal_TbDBedehiKosor * 360 + Insert_Info._mah_TbDBedehiKosor * 30 + Insert_Info._roz_TbDBedehiKosor
                            Info_Sel._roz_TbDBedehiKosor = Math.Floor(Info_Sel._roz_TbDBedehiKosor / 2)
                            Info_Sel._sal_TbDBedehiKosor = Math.Floor(Info_Sel._roz_TbDBedehiKosor / 360)
                            Info_Sel._roz_TbDBedehiKosor = Info_Sel._roz_TbDBedehiKosor - (Info_Sel._sal_TbDBedehiKosor * 360)
                            Info_Sel._mah_TbDBedehiKosor = Math.Floor(Info_Sel._roz_TbDBedehiKosor / 30)
                            Info_Sel._roz_TbDBedehiKosor = Info_Sel._roz_TbDBedehiKosor - (Info_Sel._mah_TbDBedehiKosor * 30)
                            Info_Sel._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                            Info_Sel._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                            ' The update is aimed at the one companion kept above, row 0.
                            Info_Sel._ID_TbDBedehiKosor = IIf(IsDBNull(DtSel.Rows(0)("ID_TbDBedehiKosor")) = True, 0, DtSel.Rows(0)("ID_TbDBedehiKosor"))
                            Info_Sel._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            If New ClsTbDBedehiKosorAccess()._Update(Info_Sel) = False Then MsgBox("خطا در بروزرسانی اطلاعات سنوات ارفاقی حضور در جبهه", MsgBoxStyle.Critical, "خطا در درج")
                        ElseIf DtSel.Rows.Count = 0 Then
                            ' With no companion yet, a new one is inserted under the entered row's
                            ' header, using the same halving as the update path.
                            Info_Sel._ID_TbHBedehiKosor = Insert_Info._ID_TbHBedehiKosor
                            Info_Sel._roz_TbDBedehiKosor = Insert_Info._sal_TbDBedehiKosor * 360 + Insert_Info._mah_TbDBedehiKosor * 30 + Insert_Info._roz_TbDBedehiKosor
                            Info_Sel._roz_TbDBedehiKosor = Math.Floor(Info_Sel._roz_TbDBedehiKosor / 2)
                            Info_Sel._sal_TbDBedehiKosor = Math.Floor(Info_Sel._roz_TbDBedehiKosor / 360)
                            Info_Sel._roz_TbDBedehiKosor = Info_Sel._roz_TbDBedehiKosor - (Info_Sel._sal_TbDBedehiKosor * 360)
                            Info_Sel._mah_TbDBedehiKosor = Math.Floor(Info_Sel._roz_TbDBedehiKosor / 30)
                            Info_Sel._roz_TbDBedehiKosor = Info_Sel._roz_TbDBedehiKosor - (Info_Sel._mah_TbDBedehiKosor * 30)
                            Info_Sel._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                            Info_Sel._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                            Info_Sel._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            If New ClsTbDBedehiKosorAccess()._Insert(Info_Sel, ClsGlobal._TypeDataBase.None, "") = -1 Then MsgBox("خطا در درج اطلاعات سنوات ارفاقی حضور در جبهه", MsgBoxStyle.Critical, "خطا در درج")
                        End If
                        ' The detail grid is reloaded whether or not the companion update or
                        ' insert succeeded; a failure shows only the message box.
                        _LoadData_Detail(_Nserial_HBedehiKosor)
                    Else
                        MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                    End If
                ElseIf Insert_Info._Type = ClsGlobal._TypeGovahiBedehiKosor._Esarat Then
                    ' The captivity branch has the same shape as the one above, but its companion
                    ' copies the entered dates and year, month and day counts unchanged instead of
                    ' halving them.
                    Insert_Info._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                    If New ClsTbDBedehiKosorAccess()._Insert(Insert_Info, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                        Dim Info_Sel As New ClsTbDBedehiKosorData.infoTable
                        Info_Sel._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                        Info_Sel._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat
                        ' The lookup uses the _Erfaghi_Esarat type under the same header serial.
                        Dim DtSel As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(Info_Sel, Nothing, ClsGlobal._TypeDataBase.None, "")
                        Dim i As Integer
                        If DtSel.Rows.Count Then
                            ' As above, every companion after the first is deleted, so a single
                            ' row is left to update.
                            For i = 1 To DtSel.Rows.Count - 1
                                Call New ClsTbDBedehiKosorAccess()._Delete(IIf(IsDBNull(DtSel.Rows(i)("ID_TbDBedehiKosor")) = True, 0, DtSel.Rows(i)("ID_TbDBedehiKosor")))
                            Next
                            Info_Sel._DtStart = Insert_Info._DtStart
                            Info_Sel._DtEnd = Insert_Info._DtEnd
                            Info_Sel._For_TypeBedehi_TbDBedehiKosor = Insert_Info._For_TypeBedehi_TbDBedehiKosor
                            Info_Sel._sal_TbDBedehiKosor = Insert_Info._sal_TbDBedehiKosor
                            Info_Sel._mah_TbDBedehiKosor = Insert_Info._mah_TbDBedehiKosor
                            Info_Sel._roz_TbDBedehiKosor = Insert_Info._roz_TbDBedehiKosor
                            Info_Sel._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat
                            Info_Sel._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                            ' The surviving row 0 supplies the ID that the update targets; a null
                            ' ID becomes 0.
                            Info_Sel._ID_TbDBedehiKosor = IIf(IsDBNull(DtSel.Rows(0)("ID_TbDBedehiKosor")) = True, 0, DtSel.Rows(0)("ID_TbDBedehiKosor"))
                            Info_Sel._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            If New ClsTbDBedehiKosorAccess()._Update(Info_Sel) = False Then MsgBox("خطا در بروزرسانی اطلاعات سنوات ارفاقی اسارت", MsgBoxStyle.Critical, "خطا در درج")
                        ElseIf DtSel.Rows.Count = 0 Then
                            ' When none exists, the copy is inserted as a new companion under the
                            ' entered row's header.
                            Info_Sel._ID_TbHBedehiKosor = Insert_Info._ID_TbHBedehiKosor
                            Info_Sel._DtStart = Insert_Info._DtStart
                            Info_Sel._DtEnd = Insert_Info._DtEnd
                            Info_Sel._For_TypeBedehi_TbDBedehiKosor = Insert_Info._For_TypeBedehi_TbDBedehiKosor
                            Info_Sel._sal_TbDBedehiKosor = Insert_Info._sal_TbDBedehiKosor
                            Info_Sel._mah_TbDBedehiKosor = Insert_Info._mah_TbDBedehiKosor
                            Info_Sel._roz_TbDBedehiKosor = Insert_Info._roz_TbDBedehiKosor
                            Info_Sel._Type = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat
                            Info_Sel._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                            Info_Sel._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            Info_Sel._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
                            If New ClsTbDBedehiKosorAccess()._Insert(Info_Sel, ClsGlobal._TypeDataBase.None, "") = -1 Then MsgBox("خطا در درج اطلاعات سنوات ارفاقی اسارت", MsgBoxStyle.Critical, "خطا در درج")
                        End If
                        ' The reload runs after either companion path, even if that write failed.
                        _LoadData_Detail(_Nserial_HBedehiKosor)
                    Else
                        MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                    End If
                Else
                    ' All remaining types are stored as a single row with no companion.
                    If New ClsTbDBedehiKosorAccess()._Insert(Insert_Info, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                        _LoadData_Detail(_Nserial_HBedehiKosor)
                    Else
                        MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                    End If
                End If
            Case TbpHokm.Name
                Dim Frm As New FrmInsertHokmBedehiKosor
                ' The ruling dialog receives the form's execution date and both serials and is put
                ' in insert state before _Intialize runs.
                Frm.TxtDtEjraBedehi.Text = _DtEjra
                Frm._State_Form = ClsGlobal._state._insert
                Frm._NSerial_TbHbedhiOKosor = _Nserial_HBedehiKosor
                Frm._NSerial_Prs = _Nserial_Prs
                Frm._Intialize()
                ' The -1 starting value is the test below: item rows are written only if it is no
                ' longer -1 after _ModifyHokm.
                Dim New_Id_HHokm As Long = -1
                If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If _ModifyHokm(Frm, New_Id_HHokm, _Nserial_Prs, GrdInfo_History) = True Then
                        If New_Id_HHokm <> -1 Then
                            ' The ruling's existing items are cleared first; if that delete
                            ' reports failure, no items are inserted and no message is shown, but
                            ' the list is still reloaded.
                            If New ClsTbItemHokmAccess()._Delete_All(New_Id_HHokm) Then
                                Dim _Saved As Boolean = True
                                ' Each row in the dialog's item grid becomes one item of the new
                                ' ruling; null cells are stored as 0.
                                For Each Row As Janus.Windows.GridEX.GridEXRow In Frm.Grdinfo_ItemHokm.GetRows
                                    Dim Info As New ClsTbItemHokm.InfoTable
                                    Info._CodePardakht = IIf(IsDBNull(Row.Cells("CodePardakht").Value) = True, 0, Row.Cells("CodePardakht").Value)
                                    Info._FiNew = IIf(IsDBNull(Row.Cells("FiNew").Value) = True, 0, Row.Cells("FiNew").Value)
                                    Info._FiOld = IIf(IsDBNull(Row.Cells("FiOld").Value) = True, 0, Row.Cells("FiOld").Value)
                                    Info._ID_TbHokm = New_Id_HHokm
                                    Info._ScoreNew = IIf(IsDBNull(Row.Cells("ScoreNew").Value) = True, 0, Row.Cells("ScoreNew").Value)
                                    Info._ScoreOld = IIf(IsDBNull(Row.Cells("ScoreOld").Value) = True, 0, Row.Cells("ScoreOld").Value)
                                    ' A failed insert does not stop the loop; the remaining rows
                                    ' are still attempted and a single message is shown at the
                                    ' end.
                                    If New ClsTbItemHokmAccess()._Insert(Info, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                        _Saved = False
                                    End If
                                Next
                                If Not _Saved Then MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                            End If
                        End If
                        ' The ruling list is reloaded whenever _ModifyHokm returns True, whether
                        ' or not items were written.
                        _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
                    End If
                End If
            Case TbpBedehi.Name

        End Select

    End Sub

End Class
