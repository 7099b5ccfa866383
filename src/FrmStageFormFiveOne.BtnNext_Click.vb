' Drives a three-step entry wizard: each Next click validates, saves what the selected tab shows,
' and moves to the next tab only on success. TbpHokm saves a header record and its decree links,
' and TbpRizKosor saves the GrdInfoRizKosor rows. TbpFormFiveOne asks for confirmation, saves the
' header again, rewrites all three child sets and closes with OK. The field
' _NSerial_TbHeaderFormFiveOne carries the header id between steps: -1 until the first successful
' insert, then the key every child row is stored under. Each child set is deleted by header id
' before it is inserted, so repeating a step replaces rows instead of adding copies.
Imports Janus.Windows.GridEX
Partial Public Class FrmStageFormFiveOne

    ''' <summary>
    ''' Every click runs _Validation first, whatever the state or tab, and a False result ends the
    ''' handler with nothing saved and no tab change. Failures of the data-access calls are detected
    ''' here through their return values: -1 from an insert, False from _Update and from the
    ''' deletes.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        If _Validation() = False Then Exit Sub
        Select Case _Form_State
            ' In the _OK state Next acts as a close button: it returns OK to the caller without
            ' saving anything in this handler.
            Case ClsGlobal._state._OK
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case Else
                ' The step is chosen by comparing the selected tab's Name with each tab page's
                ' Name. Each step hides the other tab pages, so the visible tab is the current
                ' step.
                Select Case TbMain.SelectedTab.Name
                    Case TbpHokm.Name
                        ' The header fields are filled one by one, and some are assigned more than
                        ' once. For each field, the last assignment is the value passed to the
                        ' access class.
                        Dim InfoHeaderFormFiveOne As New ClsTbHeaderFormFiveOneData.InfoTable

                        InfoHeaderFormFiveOne._DtEnd_TbHeaderFormFiveOne = TxtDtEnd.Text
                        InfoHeaderFormFiveOne._DtStart_TbHeaderFormFiveOne = TxtDtStart.Text
                        ' The register date comes from ClsGlobal._CurrentDate, while the time of
                        ' day below is read from the local clock.
                        InfoHeaderFormFiveOne._DtRegister_TbHeaderFormFiveOne = ClsGlobal._CurrentDate
                        InfoHeaderFormFiveOne._ID_TbRegion = ClsGlobal._CurrentMantaghe
                        ' The status is set to ClsGlobal._StateHokm._Pish on every save of the
                        ' header, the final one included.
                        InfoHeaderFormFiveOne._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._Pish
                        InfoHeaderFormFiveOne._Type_TbHeaderFormFiveOne = _Type_FormFiveOne
                        ' The current header id, which is -1 before the first insert, is placed in
                        ' the record before the branch below chooses insert or update.
                        InfoHeaderFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                        InfoHeaderFormFiveOne._ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._CurrentUser
                        ' Now is read once so that hour, minute, second and millisecond come from
                        ' the same instant. The time is packed as HHMMSS followed by four
                        ' millisecond digits: 14:05:09.123 gives 1,400,000,000 + 5,000,000 +
                        ' 90,000 + 123 = 1,405,090,123. The L suffix makes the sum Long. As
                        ' Integer, any hour from 22 on would overflow, since 22 × 100,000,000
                        ' exceeds 2,147,483,647.
                        Dim _Now As DateTime = Now
                        InfoHeaderFormFiveOne._TimeRegister_TbHeaderFormFiveOne = _Now.Hour * (100000000L) + _Now.Minute * (1000000) + _Now.Second * (10000) + _Now.Millisecond
                        InfoHeaderFormFiveOne._ID_TbRegion = ClsGlobal._CurrentMantaghe
                        InfoHeaderFormFiveOne._Type_TbHeaderFormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati
                        InfoHeaderFormFiveOne._Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                        InfoHeaderFormFiveOne._Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                        InfoHeaderFormFiveOne._Update_DtSodor_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                        InfoHeaderFormFiveOne._Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                        InfoHeaderFormFiveOne._Update_ID_TbRegion = ClsGlobal._Updated._Yes
                        InfoHeaderFormFiveOne._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                        InfoHeaderFormFiveOne._Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                        ' This third assignment to the type field is the one saved, so it replaces
                        ' the ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati value set above.
                        InfoHeaderFormFiveOne._Type_TbHeaderFormFiveOne = _Type_FormFiveOne
                        Dim ResHader As Boolean = False
                        ' A header id of -1 means no header row has been stored yet. The insert's
                        ' return value becomes the id, and -1 again means it failed. Once it
                        ' succeeds, later clicks on any step take the update branch with the same
                        ' id.
                        If _NSerial_TbHeaderFormFiveOne = -1 Then
                            _NSerial_TbHeaderFormFiveOne = New ClsTbHeaderFormFiveOneAccess()._Insert(InfoHeaderFormFiveOne)
                            ResHader = If(_NSerial_TbHeaderFormFiveOne = -1, False, True)
                            _New_Nserial = Not ResHader
                        Else
                            InfoHeaderFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            ' _Update reports success as a Boolean, unlike the -1 result of
                            ' _Insert.
                            ResHader = New ClsTbHeaderFormFiveOneAccess()._Update(InfoHeaderFormFiveOne)
                        End If
                        ' The decree links for this header are deleted before the grid rows are
                        ' inserted again, so pressing Next more than once rewrites the links
                        ' instead of adding copies. After this step ResHader is True only when the
                        ' header save and the delete both succeeded.
                        If Not ResHader OrElse Not New ClsTbConnect_HeaderFormFiveOne_HokmsAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) Then
                            ' This message covers both a failed header save and a failed link
                            ' delete, and in either case no link row is inserted.
                            MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ResHader = False
                        Else
                            ResHader = True
                        End If

                        'اینجا برای ذخیره اطلاعات فرم پنج یک شروع می شود
                        Dim i As Integer = 0
                        Dim dtb As New DataView
                        ' The grid's DataSource is used as a DataTable here and is wrapped in a
                        ' view only to get the row count.
                        dtb.Table = GrdInfoHokm.DataSource
                        ' Rows are read by grid index up to the view's count, so the grid is
                        ' expected to show the table's rows one to one. The loop ends at the first
                        ' failed insert and leaves the rows inserted before it in place; the tab
                        ' then does not change.
                        While ResHader = True And i < dtb.Count
                            Dim row As GridEXRow = GrdInfoHokm.GetRow(i)
                            Dim InfoFormHokm As New ClsTbConnect_HeaderFormFiveOne_HokmsData.InfoTable
                            ' A null decree id is stored as 0.
                            InfoFormHokm._ID_TbHokms = IIf(IsDBNull(row.Cells("ID_TbHokms").Value), 0, row.Cells("ID_TbHokms").Value)
                            InfoFormHokm._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            ResHader = If(New ClsTbConnect_HeaderFormFiveOne_HokmsAccess().Insert(InfoFormHokm) = -1, False, True)
                            i += 1
                        End While
                        ' On success only TbpRizKosor stays visible and is selected, which makes
                        ' it the current step for the next click.
                        If ResHader = True Then
                            Dim P As New Point(685, 488)
                            ' P takes BtnBefore's position so that BtnBefore and BtnNext can trade
                            ' places below.
                            P = BtnBefore.Location
                            TbpHokm.TabVisible = False
                            TbpRizKosor.TabVisible = True
                            TbpFormFiveOne.TabVisible = False
                            TbpRizKosor.Selected = True
                            BtnBefore.Visible = True
                            ' BtnBefore moves to BtnNext's spot and BtnNext to BtnBefore's old
                            ' one, so the two buttons swap their order on screen.
                            BtnBefore.Location = BtnNext.Location
                            BtnNext.Location = P
                            ' _LoadData is called with 2 here and with 3 when TbpFormFiveOne is
                            ' opened, after the tab switch in both cases.
                            _LoadData(2)
                        End If
                    ' This step uses the header id saved by the TbpHokm step and does not save the
                    ' header itself.
                    Case TbpRizKosor.Name
                        Dim Res As Boolean = False
                        ' If the delete fails, Res stays False, no row is inserted and the tab
                        ' stays as it is.
                        If Not New ClsTbRizKosorAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) Then
                            MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            Res = True
                        End If
                        Dim i As Integer = 0
                        Dim dtb As New DataView
                        ' Unlike the decree step, the DataSource is assigned to the DataView
                        ' directly, so this grid's data source must already be a DataView for the
                        ' conversion to succeed.
                        dtb = GrdInfoRizKosor.DataSource
                        ' As in the decree step, the loop stops at the first insert that returns
                        ' -1.
                        While Res = True And i < dtb.Count
                            Dim row As GridEXRow = GrdInfoRizKosor.GetRow(i)
                            Dim InfoFromRizKosor As New ClsTbRizKosorData.InfoTable
                            ' Every cell read below stores 0 when the grid cell holds DBNull. IIf
                            ' evaluates both branches, which here only costs a second read of the
                            ' same cell.
                            InfoFromRizKosor._FirstMogharari_TbRizKosor = IIf(IsDBNull(row.Cells("FirstMogharari_TbRizKosor").Value), 0, row.Cells("FirstMogharari_TbRizKosor").Value)
                            InfoFromRizKosor._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._Hoghogh_TbRizKosor = IIf(IsDBNull(row.Cells("Hoghogh_TbRizKosor").Value), 0, row.Cells("Hoghogh_TbRizKosor").Value)
                            InfoFromRizKosor._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._KarfarmaKosorCurrent_TbRizKosor = IIf(IsDBNull(row.Cells("KarfarmaKosorCurrent_TbRizKosor").Value), 0, row.Cells("KarfarmaKosorCurrent_TbRizKosor").Value)
                            InfoFromRizKosor._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._KarfarmaKosorLast_TbRizKosor = IIf(IsDBNull(row.Cells("KarfarmaKosorLast_TbRizKosor").Value), 0, row.Cells("KarfarmaKosorLast_TbRizKosor").Value)
                            InfoFromRizKosor._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._Mazaya_TbRizKosor = IIf(IsDBNull(row.Cells("Mazaya_TbRizKosor").Value), 0, row.Cells("Mazaya_TbRizKosor").Value)
                            InfoFromRizKosor._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._Month_TbRizKosor = IIf(IsDBNull(row.Cells("Month_TbRizKosor").Value), 0, row.Cells("Month_TbRizKosor").Value)
                            InfoFromRizKosor._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._MostakhdemKosorCurrent_TbRizKosor = IIf(IsDBNull(row.Cells("MostakhdemKosorCurrent_TbRizKosor").Value), 0, row.Cells("MostakhdemKosorCurrent_TbRizKosor").Value)
                            InfoFromRizKosor._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._MostakhdemKosorLast_TbRizKosor = IIf(IsDBNull(row.Cells("MostakhdemKosorLast_TbRizKosor").Value), 0, row.Cells("MostakhdemKosorLast_TbRizKosor").Value)
                            InfoFromRizKosor._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._SumAllRow_TbRizKosor = IIf(IsDBNull(row.Cells("SumAllRow_TbRizKosor").Value), 0, row.Cells("SumAllRow_TbRizKosor").Value)
                            InfoFromRizKosor._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._SumMashmolKosor_TbRizKosor = IIf(IsDBNull(row.Cells("SumMashmolKosor_TbRizKosor").Value), 0, row.Cells("SumMashmolKosor_TbRizKosor").Value)
                            InfoFromRizKosor._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._SumRowHoghoghMazaya_TbRizKosor = IIf(IsDBNull(row.Cells("SumRowHoghoghMazaya_TbRizKosor").Value), 0, row.Cells("SumRowHoghoghMazaya_TbRizKosor").Value)
                            InfoFromRizKosor._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._TOneM72Current_TbRizKosor = IIf(IsDBNull(row.Cells("TOneM72Current_TbRizKosor").Value), 0, row.Cells("TOneM72Current_TbRizKosor").Value)
                            InfoFromRizKosor._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._TOneM72KosorLast_TbRizKosor = IIf(IsDBNull(row.Cells("TOneM72KosorLast_TbRizKosor").Value), 0, row.Cells("TOneM72KosorLast_TbRizKosor").Value)
                            InfoFromRizKosor._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._Year_TbRizKosor = IIf(IsDBNull(row.Cells("Year_TbRizKosor").Value), 0, row.Cells("Year_TbRizKosor").Value)
                            InfoFromRizKosor._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes
                            InfoFromRizKosor._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            ' The row id is taken from the grid, with 0 for a row whose id cell is
                            ' null, and the row is then inserted under the current header id.
                            InfoFromRizKosor._ID_TBRizKosor = IIf(IsDBNull(row.Cells("ID_TBRizKosor").Value), 0, row.Cells("ID_TBRizKosor").Value)
                            Res = If(New ClsTbRizKosorAccess().Insert(InfoFromRizKosor) = -1, False, True)
                            i += 1
                        End While
                        'اینجا برای ذخیره اطلاعات ریز کسور پایان می یابد
                        If Res = True Then
                            ' On success only TbpFormFiveOne stays visible and is selected. Unlike
                            ' the first step, this step does not move BtnBefore or BtnNext.
                            TbpHokm.TabVisible = False
                            TbpRizKosor.TabVisible = False
                            TbpFormFiveOne.TabVisible = True
                            TbpFormFiveOne.Selected = True
                            ' The Next caption is changed for the final step, where the click asks
                            ' for confirmation before saving.
                            BtnNext.Text = "تایید و ثبت"
                            _LoadData(3)
                            ' Five toolbar buttons are hidden while the final tab is shown.
                            BtnCalcRetry.Visible = Janus.Windows.UI.InheritableBoolean.[False]
                            BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.[False]
                            BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.[False]
                            BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.[False]
                            BtnRetryHokm.Visible = Janus.Windows.UI.InheritableBoolean.[False]
                        End If

                    Case TbpFormFiveOne.Name
                        ' Nothing is saved unless the answer is Yes, and No leaves the form open
                        ' on this tab.
                        If (MsgBox("آيا صحت اطلاعات را تاييد مي نماييد؟", MsgBoxStyle.YesNo, "هشدار")) = MsgBoxResult.Yes Then
                            ' The header is built with the same values as in the TbpHokm step.
                            ' That step normally stored it already, so
                            ' _NSerial_TbHeaderFormFiveOne is no longer -1 and the update branch
                            ' runs.
                            Dim InfoHeaderFormFiveOne As New ClsTbHeaderFormFiveOneData.InfoTable

                            InfoHeaderFormFiveOne._DtEnd_TbHeaderFormFiveOne = TxtDtEnd.Text
                            InfoHeaderFormFiveOne._DtStart_TbHeaderFormFiveOne = TxtDtStart.Text
                            InfoHeaderFormFiveOne._DtRegister_TbHeaderFormFiveOne = ClsGlobal._CurrentDate
                            InfoHeaderFormFiveOne._ID_TbRegion = ClsGlobal._CurrentMantaghe
                            InfoHeaderFormFiveOne._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._Pish
                            InfoHeaderFormFiveOne._Type_TbHeaderFormFiveOne = _Type_FormFiveOne
                            InfoHeaderFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            InfoHeaderFormFiveOne._ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._CurrentUser
                            Dim _Now As DateTime = Now
                            ' The time is packed as in the first step, from a fresh reading of the
                            ' clock taken at confirmation.
                            InfoHeaderFormFiveOne._TimeRegister_TbHeaderFormFiveOne = _Now.Hour * (100000000L) + _Now.Minute * (1000000) + _Now.Second * (10000) + _Now.Millisecond
                            InfoHeaderFormFiveOne._ID_TbRegion = ClsGlobal._CurrentMantaghe
                            InfoHeaderFormFiveOne._Type_TbHeaderFormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati
                            InfoHeaderFormFiveOne._Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Update_DtSodor_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Update_ID_TbRegion = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                            InfoHeaderFormFiveOne._Type_TbHeaderFormFiveOne = _Type_FormFiveOne
                            Dim Res As Boolean = False
                            ' The insert-or-update choice works as in the TbpHokm step, with -1
                            ' marking a header not yet stored.
                            If _NSerial_TbHeaderFormFiveOne = -1 Then
                                _NSerial_TbHeaderFormFiveOne = New ClsTbHeaderFormFiveOneAccess()._Insert(InfoHeaderFormFiveOne)
                                Res = If(_NSerial_TbHeaderFormFiveOne = -1, False, True)
                                _New_Nserial = Not Res
                            Else
                                InfoHeaderFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                                Res = New ClsTbHeaderFormFiveOneAccess()._Update(InfoHeaderFormFiveOne)
                            End If
                            ' If the header save fails, none of the child tables is touched, Res
                            ' stays False and the form remains open.
                            If Res = True Then
                                ' A failed delete shows the error and sets Res to False, which
                                ' stops the inserts and deletes that follow. The same holds for the
                                ' two deletes below.
                                If Not New ClsTbRizKosorAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) Then
                                    MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Res = False
                                End If
                                ' As in the earlier steps, no further insert runs once one has
                                ' failed, and Res then stays False.
                                For Each row As GridEXRow In GrdInfoRizKosor.GetRows
                                    ' These are the same grid rows the TbpRizKosor step saved. The
                                    ' delete above removes them first, so they are not stored
                                    ' twice.
                                    Dim InfoFromRizKosor As New ClsTbRizKosorData.InfoTable
                                    InfoFromRizKosor._FirstMogharari_TbRizKosor = IIf(IsDBNull(row.Cells("FirstMogharari_TbRizKosor").Value), 0, row.Cells("FirstMogharari_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._Hoghogh_TbRizKosor = IIf(IsDBNull(row.Cells("Hoghogh_TbRizKosor").Value), 0, row.Cells("Hoghogh_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._KarfarmaKosorCurrent_TbRizKosor = IIf(IsDBNull(row.Cells("KarfarmaKosorCurrent_TbRizKosor").Value), 0, row.Cells("KarfarmaKosorCurrent_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._KarfarmaKosorLast_TbRizKosor = IIf(IsDBNull(row.Cells("KarfarmaKosorLast_TbRizKosor").Value), 0, row.Cells("KarfarmaKosorLast_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._Mazaya_TbRizKosor = IIf(IsDBNull(row.Cells("Mazaya_TbRizKosor").Value), 0, row.Cells("Mazaya_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._Month_TbRizKosor = IIf(IsDBNull(row.Cells("Month_TbRizKosor").Value), 0, row.Cells("Month_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._MostakhdemKosorCurrent_TbRizKosor = IIf(IsDBNull(row.Cells("MostakhdemKosorCurrent_TbRizKosor").Value), 0, row.Cells("MostakhdemKosorCurrent_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._MostakhdemKosorLast_TbRizKosor = IIf(IsDBNull(row.Cells("MostakhdemKosorLast_TbRizKosor").Value), 0, row.Cells("MostakhdemKosorLast_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._SumAllRow_TbRizKosor = IIf(IsDBNull(row.Cells("SumAllRow_TbRizKosor").Value), 0, row.Cells("SumAllRow_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._SumMashmolKosor_TbRizKosor = IIf(IsDBNull(row.Cells("SumMashmolKosor_TbRizKosor").Value), 0, row.Cells("SumMashmolKosor_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._SumRowHoghoghMazaya_TbRizKosor = IIf(IsDBNull(row.Cells("SumRowHoghoghMazaya_TbRizKosor").Value), 0, row.Cells("SumRowHoghoghMazaya_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._TOneM72Current_TbRizKosor = IIf(IsDBNull(row.Cells("TOneM72Current_TbRizKosor").Value), 0, row.Cells("TOneM72Current_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._TOneM72KosorLast_TbRizKosor = IIf(IsDBNull(row.Cells("TOneM72KosorLast_TbRizKosor").Value), 0, row.Cells("TOneM72KosorLast_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._Year_TbRizKosor = IIf(IsDBNull(row.Cells("Year_TbRizKosor").Value), 0, row.Cells("Year_TbRizKosor").Value)
                                    InfoFromRizKosor._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes
                                    InfoFromRizKosor._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                                    InfoFromRizKosor._ID_TBRizKosor = IIf(IsDBNull(row.Cells("ID_TBRizKosor").Value), 0, row.Cells("ID_TBRizKosor").Value)
                                    Res = Res AndAlso If(New ClsTbRizKosorAccess().Insert(InfoFromRizKosor) = -1, False, True)
                                Next
                                ' AndAlso skips this delete once any earlier step has failed, so a
                                ' partial save is not carried further.
                                If Res AndAlso Not New ClsTbDetailFormFiveOneAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) Then
                                    MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Res = False
                                End If
                                ' Each detail row is stored under the header id, the
                                ' _Nserial_TbPrs value and the current user. Every cell read falls
                                ' back to 0 when it holds DBNull.
                                For Each row As GridEXRow In GrdinfoFormFiveOne.GetRows
                                    Dim InfoDetailFormFiveOne As New ClsTbDetailFormFiveOneData.InfoTable
                                    InfoDetailFormFiveOne._Code_TbDetailFormFiveOne = IIf(IsDBNull(row.Cells("Code_TbDetailFormFiveOne").Value), 0, row.Cells("Code_TbDetailFormFiveOne").Value)
                                    InfoDetailFormFiveOne._FiCurrentMonth_TbDetailFormFiveOne = IIf(IsDBNull(row.Cells("FiCurrentMonth_TbDetailFormFiveOne").Value), 0, row.Cells("FiCurrentMonth_TbDetailFormFiveOne").Value)
                                    InfoDetailFormFiveOne._Update_FiCurrentMonth_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                                    InfoDetailFormFiveOne._FiLastMonth_TbDetailFormFiveOne = IIf(IsDBNull(row.Cells("FiLastMonth_TbDetailFormFiveOne").Value), 0, row.Cells("FiLastMonth_TbDetailFormFiveOne").Value)
                                    InfoDetailFormFiveOne._Update_FiLastMonth_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                                    InfoDetailFormFiveOne._FiLastYear_TbDetailFormFiveOne = IIf(IsDBNull(row.Cells("FiLastYear_TbDetailFormFiveOne").Value), 0, row.Cells("FiLastYear_TbDetailFormFiveOne").Value)
                                    InfoDetailFormFiveOne._Update_FiLastYear_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                                    InfoDetailFormFiveOne._Year_TbDetailFormFiveOne = IIf(IsDBNull(row.Cells("Year_TbDetailFormFiveOne").Value), 0, row.Cells("Year_TbDetailFormFiveOne").Value)
                                    InfoDetailFormFiveOne._Update_Year_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                                    InfoDetailFormFiveOne._Month_TbDetailFormFiveOne = IIf(IsDBNull(row.Cells("Month_TbDetailFormFiveOne").Value), 0, row.Cells("Month_TbDetailFormFiveOne").Value)
                                    InfoDetailFormFiveOne._Update_Month_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                                    InfoDetailFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                                    ' _Nserial_TbPrs is the same for every detail row saved in
                                    ' this loop.
                                    InfoDetailFormFiveOne._ID_TbPrs = _Nserial_TbPrs
                                    InfoDetailFormFiveOne._ID_TbUser_TbDetailFormFiveOne = ClsGlobal._CurrentUser
                                    ' The time is read for each row, so rows saved in one loop can
                                    ' carry different values. For example, 09:30:05.007 packs to
                                    ' 900,000,000 + 30,000,000 + 50,000 + 7 = 930,050,007.
                                    Dim _RowNow As DateTime = Now
                                    InfoDetailFormFiveOne._TimeRegister_TbDetailFormFiveOne = _RowNow.Hour * (100000000L) + _RowNow.Minute * (1000000) + _RowNow.Second * (10000) + _RowNow.Millisecond
                                    InfoDetailFormFiveOne._DtRegister_TbDetailFormFiveOne = ClsGlobal._CurrentDate
                                    InfoDetailFormFiveOne._DtRegister_TbDetailFormFiveOne = ClsGlobal._CurrentDate
                                    ' A result of -1 counts as a failure, and from then on no
                                    ' further detail insert is attempted.
                                    Res = Res AndAlso If(New ClsTbDetailFormFiveOneAccess()._Insert(InfoDetailFormFiveOne) = -1, False, True)
                                Next
                                ' This delete runs only when the header save and the RizKosor and
                                ' detail rewrites have all succeeded.
                                If Res AndAlso Not New ClsTbConnect_HeaderFormFiveOne_HokmsAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) Then
                                    MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Res = False
                                End If
                                ' The decree links are rewritten last, and only while every
                                ' earlier delete and insert has succeeded.
                                For Each row As GridEXRow In GrdInfoHokm.GetRows
                                    Dim InfoFormhokm As New ClsTbConnect_HeaderFormFiveOne_HokmsData.InfoTable
                                    InfoFormhokm._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                                    ' A null decree id is stored as 0, as in the TbpHokm step.
                                    InfoFormhokm._ID_TbHokms = IIf(IsDBNull(row.Cells("ID_TbHokms").Value), 0, row.Cells("ID_TbHokms").Value)
                                    Res = Res AndAlso If(New ClsTbConnect_HeaderFormFiveOne_HokmsAccess().Insert(InfoFormhokm) = -1, False, True)
                                Next
                            End If
                            ' Res is True only if the header and every delete and insert
                            ' succeeded. If all three grids are empty, it holds the header and
                            ' delete results.
                            ' The form closes with OK only when Res is True; otherwise it stays
                            ' open on this tab.
                            If Res = True Then
                                ' DialogResult is set before Close so that the caller receives OK
                                ' for a completed save.
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        End If
                End Select
        End Select
    End Sub


End Class
