' Saves or discards a Form Five One header and its three child row sets when the form closes while
' still in insert mode with a serial that was new at load. On Yes, it writes the header, inserting
' when the serial is -1 and updating otherwise. Then, for the RizKosor grid, the detail grid and
' the Hokm grid in turn, it deletes the rows stored under the header serial and inserts one row
' per grid row, each keyed to that serial. HaveErro is carried through every step as True while
' all writes succeed, and it decides between the success message and a cleanup. On No, rows
' already stored under the serial are deleted; on Cancel the close is stopped. Load records
' whether the serial was -1, and that flag gates this whole path.
Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form

    Private Sub FrmStage580_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Nothing is asked or saved unless both hold; any other state lets the form close
        ' silently. And evaluates both operands, which is harmless here since both are plain
        ' fields.
        If _Form_State = ClsGlobal._state._insert And _New_Nserial Then

            ' Only Yes and No are handled below; Cancel, or any other result, reaches the final
            ' Else and keeps the form open.
            Dim Result As System.Windows.Forms.DialogResult = MsgBox("آیا مایل به ذخیره اطلاعات می باشید؟", MsgBoxStyle.YesNoCancel, "ذخیره")
            If Result = Windows.Forms.DialogResult.Yes Then
                Dim HaveErro As Boolean

                Dim InfoTbHeaderFormFiveOne As New ClsTbHeaderFormFiveOneData.InfoTable
                With InfoTbHeaderFormFiveOne
                    ' The date text boxes are copied as typed, with no parsing or checking here.
                    ._DtEnd_TbHeaderFormFiveOne = TxtDtEnd.Text
                    ._DtStart_TbHeaderFormFiveOne = TxtDtStart.Text
                    ._DtRegister_TbHeaderFormFiveOne = ClsGlobal._CurrentDate
                    ._ID_TbRegion = ClsGlobal._CurrentMantaghe
                    ._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._Pish
                    ._Type_TbHeaderFormFiveOne = _Type_FormFiveOne
                    ._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                    ._ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._CurrentUser
                    Dim _Now As DateTime = Now
                    ' Packs the clock time into one Long as hour, minute, second and milliseconds.
                    ' For example, 14:05:09.123 gives 1,400,000,000 + 5,000,000 + 90,000 + 123 =
                    ' 1,405,090,123. CLng on Hour keeps the sum in Long, because 23 * 100000000
                    ' already exceeds the Integer maximum of 2,147,483,647.
                    ._TimeRegister_TbHeaderFormFiveOne = CLng(_Now.Hour) * 100000000 + _Now.Minute * 1000000 + _Now.Second * 10000 + _Now.Millisecond
                    ._ID_TbRegion = ClsGlobal._CurrentMantaghe
                    ' Each assigned header column gets a Yes flag here; the user ID and the time
                    ' register are assigned without one.
                    ._Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                    ._Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                    ._Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                    ._Update_ID_TbRegion = ClsGlobal._Updated._Yes
                    ._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                    ._Update_Type_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                    ._Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                End With

                ' A serial of -1 marks a header not yet stored, and the insert returns the new
                ' serial, which every child row below uses.
                If _NSerial_TbHeaderFormFiveOne = -1 Then
                    'Insert
                    _NSerial_TbHeaderFormFiveOne = New ClsTbHeaderFormFiveOneAccess()._Insert(InfoTbHeaderFormFiveOne)
                    ' HaveErro is True on success: the insert reports failure by returning -1.
                    HaveErro = Not (_NSerial_TbHeaderFormFiveOne = -1)
                Else
                    'Update
                    InfoTbHeaderFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                    ' On the update path, HaveErro takes the Boolean returned by _Update directly.
                    HaveErro = New ClsTbHeaderFormFiveOneAccess()._Update(InfoTbHeaderFormFiveOne)
                End If

                ' Child rows are written only when the header step succeeded; otherwise the flow
                ' goes straight to the failure branch below.
                If HaveErro = True Then
                    ' Existing RizKosor rows for this header are removed first, so the grid fully
                    ' replaces them. A failed delete only shows a message and does not change
                    ' HaveErro.
                    If Not New ClsTbRizKosorAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) = True Then
                        MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    For Each RowOfGridEX As Janus.Windows.GridEX.GridEXRow In GrdInfoRizKosor.GetRows()
                        Dim InfoTbRizKosor As New ClsTbRizKosorData.InfoTable
                        With InfoTbRizKosor
                            ' Every grid cell follows the same pattern: a DBNull value is stored
                            ' as 0, and any other value is passed through unchanged.
                            ._FirstMogharari_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("FirstMogharari_TbRizKosor").Value), 0, RowOfGridEX.Cells("FirstMogharari_TbRizKosor").Value)
                            ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes
                            ._Hoghogh_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("Hoghogh_TbRizKosor").Value), 0, RowOfGridEX.Cells("Hoghogh_TbRizKosor").Value)
                            ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes
                            ._KarfarmaKosorCurrent_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("KarfarmaKosorCurrent_TbRizKosor").Value), 0, RowOfGridEX.Cells("KarfarmaKosorCurrent_TbRizKosor").Value)
                            ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes
                            ._KarfarmaKosorLast_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("KarfarmaKosorLast_TbRizKosor").Value), 0, RowOfGridEX.Cells("KarfarmaKosorLast_TbRizKosor").Value)
                            ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                            ._Mazaya_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("Mazaya_TbRizKosor").Value), 0, RowOfGridEX.Cells("Mazaya_TbRizKosor").Value)
                            ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes
                            ._Month_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("Month_TbRizKosor").Value), 0, RowOfGridEX.Cells("Month_TbRizKosor").Value)
                            ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes
                            ._MostakhdemKosorCurrent_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("MostakhdemKosorCurrent_TbRizKosor").Value), 0, RowOfGridEX.Cells("MostakhdemKosorCurrent_TbRizKosor").Value)
                            ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes
                            ._MostakhdemKosorLast_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("MostakhdemKosorLast_TbRizKosor").Value), 0, RowOfGridEX.Cells("MostakhdemKosorLast_TbRizKosor").Value)
                            ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                            ._SumAllRow_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("SumAllRow_TbRizKosor").Value), 0, RowOfGridEX.Cells("SumAllRow_TbRizKosor").Value)
                            ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes
                            ._SumMashmolKosor_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("SumMashmolKosor_TbRizKosor").Value), 0, RowOfGridEX.Cells("SumMashmolKosor_TbRizKosor").Value)
                            ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes
                            ._SumRowHoghoghMazaya_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("SumRowHoghoghMazaya_TbRizKosor").Value), 0, RowOfGridEX.Cells("SumRowHoghoghMazaya_TbRizKosor").Value)
                            ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes
                            ._TOneM72Current_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("TOneM72Current_TbRizKosor").Value), 0, RowOfGridEX.Cells("TOneM72Current_TbRizKosor").Value)
                            ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes
                            ._TOneM72KosorLast_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("TOneM72KosorLast_TbRizKosor").Value), 0, RowOfGridEX.Cells("TOneM72KosorLast_TbRizKosor").Value)
                            ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes
                            ._Year_TbRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("Year_TbRizKosor").Value), 0, RowOfGridEX.Cells("Year_TbRizKosor").Value)
                            ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes

                            ' The header link always comes from the serial obtained above, never
                            ' from the grid.
                            ._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            ' A new grid row with no ID is sent as 0.
                            ._ID_TBRizKosor = IIf(IsDBNull(RowOfGridEX.Cells("ID_TBRizKosor").Value), 0, RowOfGridEX.Cells("ID_TBRizKosor").Value)

                        End With

                        ' A failed row keeps HaveErro False for the rest of the save, and the later
                        ' rows are still written (And runs the insert either way). An empty grid
                        ' leaves the value from the step before.
                        HaveErro = HaveErro And Not (New ClsTbRizKosorAccess().Insert(InfoTbRizKosor) = -1)
                    Next

                    ' Same delete-then-reinsert step for the detail rows, with the same
                    ' message-only handling of a failed delete.
                    If Not New ClsTbDetailFormFiveOneAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) = True Then
                        MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    ' Reads the rows of GrdinfoFormFiveOne, a different grid from the RizKosor one
                    ' above.
                    For Each RowOfGridEX As Janus.Windows.GridEX.GridEXRow In GrdinfoFormFiveOne.GetRows()

                        Dim InfoResult As New ClsTbDetailFormFiveOneData.InfoTable
                        With InfoResult
                            ._Code_TbDetailFormFiveOne = IIf(IsDBNull(RowOfGridEX.Cells("Code_TbDetailFormFiveOne").Value), 0, RowOfGridEX.Cells("Code_TbDetailFormFiveOne").Value)
                            ._FiCurrentMonth_TbDetailFormFiveOne = IIf(IsDBNull(RowOfGridEX.Cells("FiCurrentMonth_TbDetailFormFiveOne").Value), 0, RowOfGridEX.Cells("FiCurrentMonth_TbDetailFormFiveOne").Value)
                            ._Update_FiCurrentMonth_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                            ._FiLastMonth_TbDetailFormFiveOne = IIf(IsDBNull(RowOfGridEX.Cells("FiLastMonth_TbDetailFormFiveOne").Value), 0, RowOfGridEX.Cells("FiLastMonth_TbDetailFormFiveOne").Value)
                            ._Update_FiLastMonth_TbDetailFormFiveOne = ClsGlobal._Updated._Yes
                            ._FiLastYear_TbDetailFormFiveOne = IIf(IsDBNull(RowOfGridEX.Cells("FiLastYear_TbDetailFormFiveOne").Value), 0, RowOfGridEX.Cells("FiLastYear_TbDetailFormFiveOne").Value)
                            ._Update_FiLastYear_TbDetailFormFiveOne = ClsGlobal._Updated._Yes

                            ._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            ' Every detail row gets the same _Nserial_TbPrs value from the form
                            ' field, not from the grid.
                            ._ID_TbPrs = _Nserial_TbPrs
                            ._ID_TbUser_TbDetailFormFiveOne = ClsGlobal._CurrentUser
                            Dim _Now As DateTime = Now
                            ' Recomputed for each row in the same packed form as the header time,
                            ' so rows written in sequence can carry different values.
                            ._TimeRegister_TbDetailFormFiveOne = CLng(_Now.Hour) * 100000000 + _Now.Minute * 1000000 + _Now.Second * 10000 + _Now.Millisecond

                            InfoResult._DtRegister_TbDetailFormFiveOne = ClsGlobal._CurrentDate
                            InfoResult._DtRegister_TbDetailFormFiveOne = ClsGlobal._CurrentDate

                        End With
                        ' Accumulates success in the same way as the RizKosor loop, so a single -1
                        ' from any insert turns the overall result False.
                        HaveErro = HaveErro And Not (New ClsTbDetailFormFiveOneAccess()._Insert(InfoResult) = -1)
                    Next

                    ' The Hokm link rows are cleared and rebuilt from GrdInfoHokm in the same way.
                    If Not New ClsTbConnect_HeaderFormFiveOne_HokmsAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) = True Then
                        MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    For Each RowOfGridEX As Janus.Windows.GridEX.GridEXRow In GrdInfoHokm.GetRows()
                        Dim InfoTbHokms As New ClsTbConnect_HeaderFormFiveOne_HokmsData.InfoTable
                        With InfoTbHokms
                            ._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne
                            ' Only the Hokm ID is read from each grid row; the header ID comes
                            ' from the saved serial.
                            ._ID_TbHokms = IIf(IsDBNull(RowOfGridEX.Cells("ID_TbHokms").Value), 0, RowOfGridEX.Cells("ID_TbHokms").Value)
                        End With
                        HaveErro = HaveErro And Not (New ClsTbConnect_HeaderFormFiveOne_HokmsAccess().Insert(InfoTbHokms) = -1)
                    Next
                End If

                ' The success message shows only when the header and every row inserted above were
                ' saved.
                If HaveErro = True Then
                    MsgBox("عملیات ذخیره اطلاعات  با موفقیت انجام شد", MsgBoxStyle.Information, "عملیلت موفق")
                Else
                    ' On failure, only the detail rows stored under the serial are removed, while
                    ' header, RizKosor and Hokm link rows are left as written. If the header
                    ' insert failed, the serial is -1 at this point, and -1 is the value passed.
                    If Not New ClsTbDetailFormFiveOneAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne) = True Then
                        MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

            ElseIf Result = Windows.Forms.DialogResult.No Then
                ' The outer condition already required _New_Nserial, so this test always passes
                ' here. Deletes header, detail and RizKosor rows and ignores their results; Hokm
                ' link rows are not touched. The form then closes.
                If _New_Nserial Then
                    Call New ClsTbHeaderFormFiveOneAccess()._Delete(_NSerial_TbHeaderFormFiveOne)
                    Call New ClsTbDetailFormFiveOneAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne)
                    Call New ClsTbRizKosorAccess()._Delete_ID_TbHeaderFormFiveOne(_NSerial_TbHeaderFormFiveOne)

                End If
            Else
                ' Cancelling the event keeps the form open with its grids intact.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub FrmStageFormFiveOne_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The second = is a comparison, so _New_Nserial becomes True only when the form was opened
        ' without a stored header serial.
        _New_Nserial = _NSerial_TbHeaderFormFiveOne = -1
        ' Opens the form on the Hokm tab page.
        TbpHokm.Selected = True
    End Sub

End Class
