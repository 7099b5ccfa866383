' Handles the OK button of a grid-based form list, which does one of two jobs depending on the
' form's state. In the delete state it checks the selected row's execution date against the date
' limits held in ClsGlobal. If the date passes, it marks the row's record deleted through the
' access class that matches the row's event type, then reloads the grid with _loaddata. In every
' other state it confirms that a record row is checked, sets DialogResult to OK and closes, so the
' caller can read the checked rows from GrdInfo.
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Partial Public Class FrmSelectViewAllForm
    Inherits System.Windows.Forms.Form

#Region "Form Event"

    ''' <summary>
    ''' Everything here reads GrdInfo.CurrentRow, so the outcome depends on which grid row has focus
    ''' when the button is pressed.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' Only the _Delete state writes to the database; every other state is treated as plain
        ' selection and handled by Case Else.
        Select Case _Form_State
            Case ClsGlobal._state._Delete
                ' Nothing happens at all when no row is current, and no message is shown.
                If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
                    ' Flag starts True, and any failing date check below clears it, which blocks
                    ' the deletion further down while still letting the first failure's message
                    ' show.
                    Dim Flag = True

                    ' A null execution date is replaced by the text 1300/01/01 before validation,
                    ' so the later Substring calls always have a string to work on.
                    If ClsGlobal.Validate_Date(IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then

                        ' The message is built from the event type, a title chosen by Jensiat (a
                        ' null value counts as Mard), and the person's Name and Family; null parts
                        ' become empty text.
                        MsgBox("تاریخ اجرا رویداد " + CStr(IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Type_Event").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("Type_Event").Value)) + " مربوط به " + IIf(IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, Me.GrdInfo.CurrentRow.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name").Value), "", Me.GrdInfo.CurrentRow.Cells("Name").Value) + " " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Family").Value), "", Me.GrdInfo.CurrentRow.Cells("Family").Value) + " نامعتبر است ", vbOKOnly + vbCritical, "")
                        Flag = False

                    Else

                        ' Int(_Date_Max / 10000) takes the year from a yyyymmdd number, for
                        ' example 14021229 gives 1402. That is compared with the first four
                        ' characters of the date text, so a later year is caught before the full
                        ' date is compared.
                        If Int(ClsGlobal._Date_Max / 10000) < IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(0, 4) Then

                            ' The limit shown is rebuilt from _Date_Max as year, month and day
                            ' joined by _Dt_Seplator, for example 14021229 becomes 1402, 12 and 29
                            ' with the separator between them; a zero limit shows the fixed
                            ' placeholder date instead.
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Type_Event").Value), 0, Me.GrdInfo.CurrentRow.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, Me.GrdInfo.CurrentRow.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name").Value), "", Me.GrdInfo.CurrentRow.Cells("Name").Value) + " " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Family").Value), "", Me.GrdInfo.CurrentRow.Cells("Family").Value) + "تاریخ اجرا فقط تا تاریخ " + (IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2))) + " مجاز می باشد ", vbOKOnly + vbCritical, "")
                            ' Only one branch of this If/ElseIf chain runs, so the user sees just
                            ' the first limit the date breaks.
                            Flag = False
                        ElseIf (IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(0, 4) * 10000) + (IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(5, 2) * 100) + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(8, 2) > ClsGlobal._Date_Max Then

                            ' Reached when the year is within range but the whole date, read as
                            ' year*10000 + month*100 + day, is larger than _Date_Max. For example,
                            ' 1402/12/29 gives 14021229. This assumes the date text has the form
                            ' yyyy?mm?dd, with the month at index 5 and the day at index 8.
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Type_Event").Value), 0, Me.GrdInfo.CurrentRow.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, Me.GrdInfo.CurrentRow.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name").Value), "", Me.GrdInfo.CurrentRow.Cells("Name").Value) + " " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Family").Value), "", Me.GrdInfo.CurrentRow.Cells("Family").Value) + "بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " + (IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2))) + " می باشید ", vbOKOnly + vbCritical, "")
                            Flag = False

                        ElseIf (IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(0, 4) * 10000) + (IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(5, 2) * 100) + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("dtEjra").Value), "1300/01/01", Me.GrdInfo.CurrentRow.Cells("dtEjra").Value).Substring(8, 2) > ClsGlobal._End_Date_License Then

                            ' The last check compares the same yyyymmdd value with
                            ' _End_Date_License. Its message always joins the license date's parts
                            ' with "/" rather than _Dt_Seplator.
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Type_Event").Value), 0, Me.GrdInfo.CurrentRow.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, Me.GrdInfo.CurrentRow.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name").Value), "", Me.GrdInfo.CurrentRow.Cells("Name").Value) + " " + IIf(IsDBNull(Me.GrdInfo.CurrentRow.Cells("Family").Value), "", Me.GrdInfo.CurrentRow.Cells("Family").Value) + "بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " + (IIf(ClsGlobal._End_Date_License = 0, "1300/01/01", ClsGlobal._End_Date_License.ToString.Substring(0, 4) & "/" & ClsGlobal._End_Date_License.ToString.Substring(4, 2) & "/" & ClsGlobal._End_Date_License.ToString.Substring(6, 2))) + " می باشید ", vbOKOnly + vbCritical, "")
                            ' A date that passes the validator and all three limits leaves Flag
                            ' True.
                            Flag = False

                        End If

                    End If

                    ' Both the record ID and the event type must be present, because the ID is
                    ' copied into the target record and the event type picks the table.
                    If Flag And Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value) And Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("Type_Event").Value) Then


                        ' Each Case maps one or more event types to its own data and access
                        ' classes. An event type that matches no Case does nothing and shows no
                        ' message.
                        Select Case Me.GrdInfo.CurrentRow.Cells("Type_Event").Value
                            ' This is a range Case, so every event type whose value falls from
                            ' _Bazneshastegi to _Change inclusive is handled by the TbH580
                            ' classes.
                            Case ClsGlobal._AllTypeHokm._Bazneshastegi To ClsGlobal._AllTypeHokm._Change


                                ' Only this branch asks _Validtion_Delete first; the other
                                ' branches go straight to the update.
                                If _Validtion_Delete() Then

                                    ' The InfoTable carries only the key and the two status fields
                                    ' set below, and _Update uses it to change that record.
                                    Dim TbhObj As New ClsTbH580Data.InfoTable

                                    TbhObj._ID_TbH580 = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                    ' The form is deleted by setting its status to
                                    ' _StateHokm._Delete and saving it through an update call.
                                    TbhObj._Status_TbH580 = ClsGlobal._StateHokm._Delete

                                    ' Setting the update status to _Updated._Yes travels with the
                                    ' delete status in this branch and in most of the others.
                                    TbhObj._Update_Status_TbH580 = ClsGlobal._Updated._Yes

                                    Dim TbhAccess As New ClsTbH580Access

                                    ' A True result means the change was saved. Only then is the
                                    ' grid reloaded, so after a failure the grid still shows the
                                    ' row.
                                    If TbhAccess._Update(TbhObj) = True Then

                                        MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                        ' Reloading refreshes GrdInfo so the deleted form reflects
                                        ' its new status.
                                        _loaddata()
                                    Else

                                        ' On failure only a message is shown, and Flag and the
                                        ' form state are left as they are.
                                        MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                    End If
                                End If

                            ' All seven debt-deduction event types share one table, so they are
                            ' grouped into a single Case.
                            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande, ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan, ClsGlobal._AllTypeHokm._BedehiKosor_All


                                Dim TbhObj As New ClsTbHBedehiKosorData.infoTable

                                TbhObj._ID_TbHBedehiKosor = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                TbhObj._Status = ClsGlobal._StateHokm._Delete

                                TbhObj._Update_Status = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHBedehiKosorAccess

                                ' This access class's _Update takes a database type and a string
                                ' in addition to the record; it is called here with
                                ' _TypeDataBase.None and an empty string.
                                If TbhAccess._Update(TbhObj, ClsGlobal._TypeDataBase.None, "") = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                    _loaddata()
                                Else

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                End If

                            ' Both history-registration event types are stored in the
                            ' management-history header table.
                            Case ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat, ClsGlobal._AllTypeHokm._Register_History_Gangzadeh


                                Dim TbhObj As New ClsTbHeaderHistoryModiriatData.InfoTable

                                TbhObj._ID_TbHeaderHistoryModiriat = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                ' This branch sets only the status field, with no update-status
                                ' flag, and calls Update, which has no leading underscore.
                                TbhObj._Status_TbHeaderHistoryModiriat = ClsGlobal._StateHokm._Delete

                                Dim TbhAccess As New ClsTbHeaderHistoryModiriatAccess

                                If TbhAccess.Update(TbhObj) = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                    _loaddata()
                                Else

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                End If


                            ' Both decree-issuing event types go to the TbHokms table, whose
                            ' fields are named _State and _Update_State.
                            Case ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati, ClsGlobal._AllTypeHokm._Sodor_Hokm


                                Dim TbhObj As New ClsTbHokms.InfoTable

                                TbhObj._Id_TbHokms = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                TbhObj._State = ClsGlobal._StateHokm._Delete

                                TbhObj._Update_State = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHokmsAccess

                                If TbhAccess._Update(TbhObj) = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                    _loaddata()
                                Else

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                End If

                            ' Only the service-suspension five-one form event type reaches this
                            ' branch.
                            Case ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati


                                Dim TbhObj As New ClsTbHeaderFormFiveOneData.InfoTable

                                TbhObj._ID_TbHeaderFormFiveOne = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                ' Marked deleted by its status, as in the management-history
                                ' branch.
                                TbhObj._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._Delete

                                ' Unlike the management-history branch, this one also sets the
                                ' update-status flag.
                                TbhObj._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHeaderFormFiveOneAccess

                                If TbhAccess._Update(TbhObj) = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                    _loaddata()
                                Else

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                End If

                            ' This branch, like the debt-deduction branch, calls the
                            ' three-argument _Update.
                            Case ClsGlobal._AllTypeHokm._MoafiatAzKosor


                                Dim TbhObj As New ClsTbHMoafiatAzKosorData.infoTable

                                TbhObj._ID_TbHMoafiatAzKosor = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                TbhObj._Status_TbHMoafiatAzKosor = ClsGlobal._StateHokm._Delete

                                TbhObj._Update_Status_TbHMoafiatAzKosor = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHMoafiatAzKosorAccess

                                If TbhAccess._Update(TbhObj, ClsGlobal._TypeDataBase.None, "") = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                    _loaddata()
                                Else

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                End If


                            ' The end-of-service reward and leave-reserve event type follows the
                            ' same status-plus-update-flag pattern.
                            Case ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi

                                Dim TbhObj As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable

                                TbhObj._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                TbhObj._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._StateHokm._Delete

                                TbhObj._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess

                                If TbhAccess._Update(TbhObj) = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                                    _loaddata()
                                Else

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")

                                End If

                            ' The travel-cost event type writes to the HazineSafarTransfer table.
                            Case ClsGlobal._AllTypeHokm._HazineSafar


                                Dim TbhObj As New ClsTbHHazineSafarTransferData.InfoTable

                                TbhObj._ID_TbHHazineSafarTransfer = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                TbhObj._Status_TbHHazineSafarTransfer = ClsGlobal._StateHokm._Delete

                                TbhObj._Update_Status_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHHazineSafarTransferAccess

                                If TbhAccess._Update(TbhObj) = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")

                                    _loaddata()
                                Else
                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")


                                End If

                            ' This is the last mapped event type; any other value falls out of the
                            ' Select with no effect.
                            Case ClsGlobal._AllTypeHokm._FormAzKarOftadegi


                                Dim TbhObj As New ClsTbHFormAzKarOftadegiData.InfoTable

                                TbhObj._ID_TbHFormAzKarOftadegi = Me.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value

                                TbhObj._Status_TbHFormAzKarOftadegi = ClsGlobal._StateHokm._Delete

                                TbhObj._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes

                                Dim TbhAccess As New ClsTbHFormAzKarOftadegiAccess

                                If TbhAccess._Update(TbhObj) = True Then

                                    MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")

                                    _loaddata()
                                Else
                                    MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")


                                End If


                        End Select


                    End If


                End If


            ' Every state other than _Delete uses the form as a picker that returns its result
            ' through DialogResult.
            Case Else
                ' When _ShowCheck is False, the user cannot tick rows, so the focused row is
                ' checked on their behalf and the count test below can pass.
                If Not _ShowCheck Then


                    ' AndAlso stops the RowType check from running when there is no current row,
                    ' and only record rows are checked automatically, never group or header rows.
                    If Not IsDBNull(Me.GrdInfo.CurrentRow) AndAlso Not IsNothing(Me.GrdInfo.CurrentRow) AndAlso Me.GrdInfo.CurrentRow.RowType = RowType.Record Then
                        Me.GrdInfo.CurrentRow.IsChecked = True
                    End If

                End If
                ' Length is treated as a Boolean here, so any non-zero count of checked rows
                ' passes and zero goes to the "at least one row" message.
                If GrdInfo.GetCheckedRows.Length Then
                    If Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) Then
                        ' Checked rows alone are not enough: the focused row must also be a record
                        ' row before the dialog closes.
                        If Me.GrdInfo.CurrentRow.RowType = RowType.Record Then
                            ' Setting DialogResult to OK before Close tells the caller that a
                            ' selection was made. The checked rows stay in GrdInfo for the caller
                            ' to read.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Else
                            ' Shown when rows are checked but the focus is on a non-record row
                            ' such as a group header.
                            MsgBox("فقط یك ردیف را انتخاب كنید", MsgBoxStyle.Critical, "هشدار")
                        End If
                    Else
                        ' Shown when rows are checked but there is no current row.
                        MsgBox("فقط یك ردیف را انتخاب كنید", MsgBoxStyle.Critical, "هشدار")
                    End If
                Else
                    ' With no checked rows the form stays open, so the user can pick a row and
                    ' press OK again.
                    MsgBox("حداقل يك رديف را بايد انتخاب كنيد", MsgBoxStyle.Critical, "هشدار")
                End If
        End Select
    End Sub

#End Region

End Class
