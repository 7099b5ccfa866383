' Checks every input of the retirement-form entry dialog and returns whether the form may be
' saved, marking each bad field through Err.SetError. It runs in fixed stages. First it tests the
' execution date against the global date, edition and license limits and a yearly issuance cap.
' Then it looks up the person by TxtCode into the form-level objClsPrs and checks their region,
' checks the event type, applies per-event rules to the person's StateBaz and to their TbH580
' records still in New status, and finally checks the format of the two code boxes. Some failures
' set the shared _View_Khata flag, so a second call can offer a confirmation that rewrites the
' person's StateBaz in the database and refreshes objClsPrs.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

#Region "Function"
    ''' <summary>
    ''' Returns True only when no check cleared the flag. It is not a pure check: besides marking
    ''' fields, it can show message boxes, ask the user a Yes/No question, update the person's
    ''' record, replace objClsPrs and set _View_Khata, so each call can have effects the caller
    ''' sees.
    ''' </summary>
    Function Validation_Info() As Boolean

        ' Err is used with Clear and SetError(control, text), the way a Windows Forms
        ' ErrorProvider is. Clearing first drops the marks from the previous run, so only this
        ' run's findings remain on the form.
        Err.Clear()

        ' One query object is reused. It first looks up the person by code, and in cases 1 and 2
        ' it is rebuilt to carry an ID and a new state for an update and a re-read.
        Dim obj_Info_ClsPrs As ClsPrs.InfoTable
        ' The flag starts True and each failing check sets it False, while the remaining checks
        ' still run so every field error shows in one pass. The two state updates assign it
        ' instead, so they can also leave it True.
        Dim flgIsOK As Boolean = True
        ' r0 holds the execution-date result and is read again in cases 14, 15 and 16, where the
        ' end date is validated only if this date passed.
        Dim r0 As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(txtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        ' Every later branch of this ElseIf chain slices txtDtEjra.Text at fixed positions (year
        ' at 0, month at 5, day at 8). They reach that slicing only after Validate_Date returned
        ' Valid, and at most one date message is set by the chain.
        If r0 <> ClsGlobal.ValidationResult.Valid Then
            ' Get_Msg_Validation turns the result code into the message text shown on the field.
            Err.SetError(txtDtEjra, ClsGlobal.Get_Msg_Validation(r0, "", ""))
            flgIsOK = False
        ElseIf Math.Floor(ClsGlobal._Date_Max / 10000) < txtDtEjra.Text.Substring(0, 4) Then
            ' The limit is shown by cutting its digits into year, month and day joined with
            ' _Dt_Seplator: 14021229 becomes 1402, 12 and 29.
            Err.SetError(txtDtEjra, "تاریخ اجرا فقط تا تاریخ " & IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) & " مجاز می باشد ")
            flgIsOK = False

        ElseIf (txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2)) > ClsGlobal._Date_Max Then
            Err.SetError(txtDtEjra, "بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) & " می باشید ")
            flgIsOK = False
        ElseIf Math.Floor(ClsGlobal._Date_Max_For_Edition / 10000) < txtDtEjra.Text.Substring(0, 4) Then
            Err.SetError(txtDtEjra, "تاریخ اجرا فقط تا تاریخ " & IIf(ClsGlobal._Date_Max_For_Edition = 0, "1300/01/01", ClsGlobal._Date_Max_For_Edition.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max_For_Edition.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max_For_Edition.ToString.Substring(6, 2)) & " مجاز می باشد ")
            flgIsOK = False

        ElseIf (txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2)) > ClsGlobal._Date_Max_For_Edition Then
            Err.SetError(txtDtEjra, "بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(ClsGlobal._Date_Max_For_Edition = 0, "1300/01/01", ClsGlobal._Date_Max_For_Edition.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max_For_Edition.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max_For_Edition.ToString.Substring(6, 2)) & " می باشید ")
            flgIsOK = False
        ElseIf txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) > ClsGlobal._End_Date_License Then
            Err.SetError(txtDtEjra, "بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(ClsGlobal._End_Date_License = 0, "1300/01/01", ClsGlobal._End_Date_License.ToString.Substring(0, 4) & "/" & ClsGlobal._End_Date_License.ToString.Substring(4, 2) & "/" & ClsGlobal._End_Date_License.ToString.Substring(6, 2)) & " می باشید ")
            flgIsOK = False
        ElseIf txtDtEjra.Text.Substring(0, 4) = ClsGlobal._Date_Max.ToString.Substring(0, 4) And ClsGlobal._Max_Value_For_Sodor_Current_Year <> 0 Then
            Dim objInfo_form As New ClsPrintAllFormView.InfoTable

            ' Counts all forms of the year. _YearEjra takes the year of _Date_Max, or a fallback
            ' from _Fill_Match_Item when _Date_Max is zero.
            objInfo_form._Selection = ClsPrintAllFormView.Selection.ExistAllTypeHokm_For_Yearly
            objInfo_form._YearEjra = IIf(ClsGlobal._Date_Max <> 0, ClsGlobal._Date_Max.ToString.Substring(0, 4), ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max))
            Dim objData As ClsPrintAllFormView = New ClsPrintAllFormAccess()._SearchView(objInfo_form, Nothing)
            ' The test is strictly greater: with a cap of 100, 100 existing rows still pass and
            ' 101 fail. The user sees a message box, and the error mark goes on BtnOk because no
            ' single input field is at fault.
            If objData.Rows.Count > ClsGlobal._Max_Value_For_Sodor_Current_Year Then
                MsgBox("محدویت صدور فرم های شما به پایان رسیده است. با پشتیبان تماس بگیرید" & Chr(13) & " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & Chr(13) & " ساعت تماس از 9 تا 16", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "هشدار")
                Err.SetError(BtnOk, "محدویت صدور فرم های شما به پایان رسیده است. با پشتیبان تماس بگیرید" & Chr(13) & " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & Chr(13) & " ساعت تماس از 9 تا 16")
                flgIsOK = False
            End If
        End If
        ' The person lookup always runs, even when earlier checks failed or TxtCode is empty,
        ' since the code's format is checked only near the end. The result goes into the
        ' form-level objClsPrs, which the event cases below read.
        obj_Info_ClsPrs = New ClsPrs.InfoTable
        obj_Info_ClsPrs._Code = TxtCode.Text
        objClsPrs = New ClsPrsAccess()._Search(obj_Info_ClsPrs, ClsGlobal._TypeDataBase.None, "")

        ' No matching row marks the code invalid. Because flgIsOK becomes False, it also keeps the
        ' whole event switch below from running.
        If objClsPrs.Rows.Count = 0 Then
            Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            flgIsOK = False
        Else

            ' The region check runs only for exactly one match with a non-null region value, and a
            ' stored value of "0" skips it.
            If objClsPrs.Rows.Count = 1 AndAlso Not IsDBNull(objClsPrs.Rows(0)("FlgCheck_Id_Mantaghe_TbPrs")) Then
                Dim str_Id_Mantaghe_TbPrs As String = objClsPrs.Rows(0)("FlgCheck_Id_Mantaghe_TbPrs").ToString

                If str_Id_Mantaghe_TbPrs <> "0" Then
                    ' Left-pads the value with zeros to four characters, so "27" becomes "0027";
                    ' values of four or more characters are left as they are.
                    str_Id_Mantaghe_TbPrs = IIf(str_Id_Mantaghe_TbPrs.Length = 3, "0", IIf(str_Id_Mantaghe_TbPrs.Length = 2, "00", IIf(str_Id_Mantaghe_TbPrs.Length = 1, "000", ""))) + str_Id_Mantaghe_TbPrs

                    ' Builds the region number from the digits in the order 1, 3, 0, 2. For "0027"
                    ' that is 0*1000 + 7*100 + 0*10 + 2 = 702, which must equal _CurrentMantaghe.
                    If ClsGlobal._CurrentMantaghe <> (str_Id_Mantaghe_TbPrs.Substring(1, 1) * 1000 + str_Id_Mantaghe_TbPrs.Substring(3, 1) * 100 + str_Id_Mantaghe_TbPrs.Substring(0, 1) * 10 + str_Id_Mantaghe_TbPrs.Substring(2, 1)) Then
                        Err.SetError(TxtCode, "بر حسب اطلاعات دریافت شده فرد موردنظر پرسنل منطقه شما نمی باشد")
                        ' This keeps any earlier failure. Outside the _Test region the result
                        ' becomes False. In _Test it stays as earlier checks set it, so there the
                        ' field error stays only as a warning.
                        flgIsOK = flgIsOK AndAlso ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test
                    End If
                End If
            End If

        End If

        ' An empty box and typed text that matches no list item get different messages, and both
        ' fail.
        If CmbTypeHokm.Text = String.Empty Then
            Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            flgIsOK = False
        ElseIf CmbTypeHokm.SelectedIndex = -1 Then
            Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            flgIsOK = False
        End If


        ' The event rules run only when the earlier checks left the flag True. That also
        ' guarantees the lookup returned at least one row, so Rows(0) below exists. The case is
        ' chosen by the number in TxtCodeType, not by the combo's own value.
        If CmbTypeHokm.SelectedIndex <> -1 And flgIsOK Then
            Select Case CInt(TxtCodeType.Text)
                ' Case 1 handles a person whose StateBaz is set. Any state other than Shaghel is
                ' refused on the first try, and the refusal sets _View_Khata. On a later call, a
                ' Bazneshasteh person gets a Yes/No prompt instead.
                Case 1
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then
                            If IIf(IsDBNull(objClsPrs.Rows(0)("StateBaz")), ClsGlobal._stateBAz.Shaghel, objClsPrs.Rows(0)("StateBaz")) <> ClsGlobal._stateBAz.Shaghel Then

                                ' With _View_Khata set and state Bazneshasteh, Yes writes StateBaz
                                ' back to Shaghel. flgIsOK takes the update's result, so a failed
                                ' update still refuses. A No answer, or any other state, refuses
                                ' again.
                                If _View_Khata Then
                                    If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                        Dim msg As MsgBoxResult = MsgBox("آیا مطمئن هستید که می خواهید فرم پرسنل مورد نظر را دوباره صادر فرمایید؟", MsgBoxStyle.YesNo, "")
                                        If msg = MsgBoxResult.Yes Then

                                            obj_Info_ClsPrs = New ClsPrs.InfoTable
                                            obj_Info_ClsPrs._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                                            obj_Info_ClsPrs._StateBaz = ClsGlobal._stateBAz.Shaghel
                                            flgIsOK = New ClsPrsAccess()._Update(obj_Info_ClsPrs)
                                            If flgIsOK Then
                                                obj_Info_ClsPrs._ID_TbPrs = obj_Info_ClsPrs._ID_TbPrs
                                                ' Re-reads the person with the info object used for
                                                ' the update, so objClsPrs holds the changed row for
                                                ' whatever reads it after this method.
                                                objClsPrs = New ClsPrsAccess()._Search(obj_Info_ClsPrs, ClsGlobal._TypeDataBase.None, "")
                                            End If
                                        Else
                                            flgIsOK = False
                                        End If
                                    Else
                                        flgIsOK = False
                                    End If
                                Else
                                    flgIsOK = False
                                End If

                                ' Every refusal in this branch, including a No answer, marks
                                ' TxtCode with the person's current state and sets _View_Khata, so
                                ' the next call reaches the prompt. Nothing in this method clears
                                ' that flag.
                                If flgIsOK = False Then
                                    Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                    _View_Khata = True
                                End If
                            Else
                                ' A Shaghel person is refused when a New-status form of type Fot,
                                ' or of type Change, already exists for them.
                                Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                                objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                                objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                                Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                                Dim dv As New DataView()
                                dv.Table = Data__TbH580
                                ' One DataView is filtered twice. Each new RowFilter replaces the
                                ' previous one, so each Count reflects only its own filter.
                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    Err.SetError(TxtCode, " با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                    flgIsOK = False
                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                    flgIsOK = False
                                End If
                            End If
                        End If
                    End If
                ' Case 3 refuses people in state Shaghel or Bazneshasteh. Any other non-null
                ' state, and a null state, passes.
                Case 3
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then
                            If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Shaghel Or objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            End If
                        End If
                    End If
                Case 2

                    ' Case 2 refuses an execution date after today's _CurrentDate, with both
                    ' packed into yyyymmdd. Example: 1402/06/01 against 1402/05/31 gives 14020601
                    ' > 14020531, so it fails.
                    If txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) > ClsGlobal._CurrentDate.Substring(0, 4) * 10000 + ClsGlobal._CurrentDate.Substring(5, 2) * 100 + ClsGlobal._CurrentDate.Substring(8, 2) Then
                        Err.SetError(txtDtEjra, " ثبت رویداد فوت با تاریخ " & txtDtEjra.Text & " مجاز نمي باشد ")
                        flgIsOK = False
                    Else
                        If Not IsNothing(objClsPrs) Then
                            If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then
                                ' Only a person already in state Fot goes further; any other state
                                ' passes case 2 with no more checks.
                                If IIf(IsDBNull(objClsPrs.Rows(0)("StateBaz")), ClsGlobal._stateBAz.Shaghel, objClsPrs.Rows(0)("StateBaz")) = ClsGlobal._stateBAz.Fot Then

                                    Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                                    objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                                    objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                                    Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    ' On the first call _View_Khata is False, so the flag is
                                    ' cleared and the block at the end sets _View_Khata. A Fot
                                    ' person is therefore always refused once before any prompt
                                    ' appears.
                                    If _View_Khata Then
                                        Dim dv As New DataView()
                                        dv.Table = Data__TbH580
                                        dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New

                                        ' Two views over the same result: dv counts New Change
                                        ' forms and dvf counts New Fot forms.
                                        Dim dvf As New DataView()
                                        dvf.Table = Data__TbH580
                                        dvf.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                        ' With no New Fot form and at least one New Change form,
                                        ' the user is asked; Yes writes StateBaz Fot and re-reads
                                        ' the person as in case 1. With neither form present,
                                        ' nothing changes and the check passes. An existing New
                                        ' Fot form refuses.
                                        If dvf.Count = 0 Then
                                            If dv.Count > 0 Then
                                                Dim msg As MsgBoxResult = MsgBox("آیا مطمئن هستید که می خواهید فرم پرسنل مورد نظر را دوباره صادر فرمایید؟", MsgBoxStyle.YesNo, "")
                                                If msg = MsgBoxResult.Yes Then

                                                    obj_Info_ClsPrs = New ClsPrs.InfoTable
                                                    obj_Info_ClsPrs._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                                                    obj_Info_ClsPrs._StateBaz = ClsGlobal._stateBAz.Fot
                                                    flgIsOK = New ClsPrsAccess()._Update(obj_Info_ClsPrs)
                                                    If flgIsOK Then
                                                        obj_Info_ClsPrs._ID_TbPrs = obj_Info_ClsPrs._ID_TbPrs
                                                        objClsPrs = New ClsPrsAccess()._Search(obj_Info_ClsPrs, ClsGlobal._TypeDataBase.None, "")
                                                    End If

                                                Else
                                                    flgIsOK = False
                                                End If
                                            End If
                                        Else
                                            Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                            flgIsOK = False
                                        End If
                                    Else
                                        flgIsOK = False
                                    End If

                                    ' Any refusal here marks TxtCode with the person's state and
                                    ' sets _View_Khata for the next call.
                                    If flgIsOK = False Then
                                        Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                        _View_Khata = True
                                    End If

                                End If
                            End If
                        End If
                    End If
                ' Cases 5 and 6 refuse a person in state Fot or Bazneshasteh. For any other state,
                ' existing New forms of type Bazneshastegi, Fot or Change bring only a message box
                ' and a field mark. flgIsOK is not changed in those paths, so the form can still
                ' be saved.
                Case 5, 6
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then

                            Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                            objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                            objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                            ' The TbH580 search runs before the state test, so it happens even
                            ' when the state already refuses.
                            Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Fot Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعیت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            ElseIf objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            Else

                                Dim dv As New DataView()
                                dv.Table = Data__TbH580
                                ' Each of the three filters looks for a New form of one type. A
                                ' match shows a box and a mark on TxtCode, and a later match
                                ' replaces the mark set on the same control.
                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Bazneshastegi & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly, "هشدار")
                                    Err.SetError(TxtCode, " با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم تغییر وارث  براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")

                                End If
                            End If
                        End If
                    End If
                ' Case 7 follows the same rules as cases 5 and 6: Fot or Bazneshasteh refuses, and
                ' existing New forms only warn.
                Case 7
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then

                            Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                            objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                            objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                            Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Fot Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعیت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            ElseIf objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            Else
                                Dim dv As New DataView()
                                dv.Table = Data__TbH580
                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Bazneshastegi & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly, "هشدار")
                                    Err.SetError(TxtCode, " با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم تغییر وارث  براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")

                                End If
                            End If
                        End If
                    End If
                ' Case 22 applies the same rules as cases 5 and 6.
                Case 22
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then

                            Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                            objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                            objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                            Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Fot Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعیت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            ElseIf objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            Else


                                Dim dv As New DataView()
                                dv.Table = Data__TbH580
                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Bazneshastegi & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly, "هشدار")
                                    Err.SetError(TxtCode, " با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم تغییر وارث  براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")

                                End If

                            End If
                        End If
                    End If
                ' Case 8 applies the same rules as cases 5 and 6.
                Case 8
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then

                            Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                            objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                            objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                            Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Fot Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعیت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            ElseIf objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            Else

                                Dim dv As New DataView()
                                dv.Table = Data__TbH580
                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Bazneshastegi & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly, "هشدار")
                                    Err.SetError(TxtCode, " با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم تغییر وارث  براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")

                                End If
                            End If
                        End If
                    End If
                ' Cases 14 to 16 also need TxtDtEnd, which is validated only when the execution
                ' date was valid; r0 is reused for its result.
                Case 14, 15, 16
                    If r0 = ClsGlobal.ValidationResult.Valid Then
                        r0 = ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
                        If r0 <> ClsGlobal.ValidationResult.Valid Then
                            Err.SetError(TxtDtEnd, ClsGlobal.Get_Msg_Validation(r0, "", ""))
                            flgIsOK = False
                        End If
                        ' flgIsOK was True on entry to the switch, so here it reflects only the
                        ' end-date check above.
                        If flgIsOK Then
                            ' Both dates are packed into yyyymmdd, and an end date equal to or
                            ' earlier than the execution date fails. Example: 1402/05/10 against
                            ' 1402/05/01 gives 14020510 > 14020501, so it is refused.
                            If (txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2)) = (TxtDtEnd.Text.Substring(0, 4) * 10000 + TxtDtEnd.Text.Substring(5, 2) * 100 + TxtDtEnd.Text.Substring(8, 2)) Then
                                Err.SetError(TxtDtEnd, "تاریخ اجرا نباید برابر با تاریخ شروع باشد")
                                flgIsOK = False
                            ElseIf (txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2)) > (TxtDtEnd.Text.Substring(0, 4) * 10000 + TxtDtEnd.Text.Substring(5, 2) * 100 + TxtDtEnd.Text.Substring(8, 2)) Then
                                Err.SetError(TxtDtEnd, "تاریخ اجرا نباید کوچک تر از تاریخ شروع باشد")
                                flgIsOK = False
                            End If
                        End If
                    End If
                ' Case 10 applies the same rules as cases 5 and 6.
                Case 10
                    If Not IsNothing(objClsPrs) Then
                        If Not IsDBNull(objClsPrs.Rows(0)("StateBaz")) Then

                            Dim objInfo__TbH580 As New ClsTbH580Data.InfoTable
                            objInfo__TbH580._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                            objInfo__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                            Dim Data__TbH580 = New ClsTbH580Access()._Search(objInfo__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Fot Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعیت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            ElseIf objClsPrs.Rows(0)("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                Err.SetError(TxtCode, " پرسنل مورد نظر داراي وضعيت " & ClsGlobal.GetString_StateBaz(objClsPrs.Rows(0)("StateBaz")) & " مي باشد . لذا صدور مجدد رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")
                                flgIsOK = False
                            Else

                                Dim dv As New DataView()
                                dv.Table = Data__TbH580
                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Bazneshastegi & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly, "هشدار")
                                    Err.SetError(TxtCode, " با توجه به صدور فرم بازنشستگی براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Fot & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم فوت براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ")

                                End If


                                dv.RowFilter = "Type_TbH580=" & ClsGlobal._TypeBazneshastegi._Change & " and Status_TbH580=" & ClsGlobal._StateHokm._New
                                If dv.Count <> 0 Then
                                    MsgBox(" با توجه به صدور فرم تغییر وارث  براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " صحیح به نظر نمی رسد ", MsgBoxStyle.OkOnly)
                                    Err.SetError(TxtCode, " با توجه به صدور فرم تغییر وارث براي پرسنل موردنظر ، لذا صدور رويداد " & CmbTypeHokm.Text & " مجاز نمي باشد ")

                                End If
                            End If
                        End If
                    End If
                ' Case 23 is refused for a Shaghel person. Here a null StateBaz counts as Shaghel,
                ' whereas the other cases skip a null state.
                Case 23
                    If Not IsNothing(objClsPrs) Then
                        If IIf(IsDBNull(objClsPrs.Rows(0)("StateBaz")), ClsGlobal._stateBAz.Shaghel, objClsPrs.Rows(0)("StateBaz")) = ClsGlobal._stateBAz.Shaghel Then
                            MsgBox("صدور این فرم فقط برای پرسنل بازنشسته یا فوت شده امکان پذیر است.", MsgBoxStyle.OkOnly, "")
                            flgIsOK = False
                        Else

                            Dim obj__TbH580 As New ClsTbH580Data.InfoTable
                            ' A null person ID is replaced by -1 before searching for New forms.
                            obj__TbH580._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")), -1, objClsPrs.Rows(0)("ID_TbPrs"))
                            obj__TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                            Dim dt_Data__TbH580 = New ClsTbH580Access()._Search(obj__TbH580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            ' Collects the IDs of the person's New forms and searches TbOne by
                            ' header with that list. If nothing matches, a message box refuses,
                            ' but no field is marked.
                            Dim lst_ID__TbH580 As New List(Of Long)
                            For Each rows As DataRow In dt_Data__TbH580.Rows
                                lst_ID__TbH580.Add(rows("ID_TbH580"))
                            Next

                            Dim obj__TbOne As New ClsTbOne.InfoTable
                            obj__TbOne._Selection = ClsGlobal._Selection._By_Header
                            Dim objDtData__TbOne = New ClsTbOneAccess()._Search(obj__TbOne, lst_ID__TbH580, ClsGlobal._TypeDataBase.None, "")
                            If objDtData__TbOne.Rows.Count = 0 Then
                                MsgBox("برای فرد مورد نظر فرم 580 تایید شده ای مبنی بر تایید سوابق وجود ندارد", MsgBoxStyle.OkOnly, "")
                                flgIsOK = False
                            End If

                        End If
                    End If

            End Select

        End If

        ' The personnel-code format checks run on every call, whatever happened above. The trimmed
        ' code must be non-empty, exactly eight characters, and numeric; only the first failing
        ' check sets a message.
        If TxtCode.Text.Trim = String.Empty Then
            Err.SetError(TxtCode, "کد پرسنلی باید دارای مقدار باشد")
            flgIsOK = False
        ElseIf TxtCode.Text.Trim.Length <> 8 Then
            Err.SetError(TxtCode, "کد پرسنلی باید دارای هشت رقم باشد")
            flgIsOK = False
        ElseIf Not IsNumeric(TxtCode.Text.Trim) Then
            Err.SetError(TxtCode, "کد پرسنلی باید مقدار عددی باشد")
            flgIsOK = False
        End If

        ' The event code must be non-empty and numeric, and then must appear as an Id_Domain in
        ' the table of all event types.
        If TxtCodeType.Text.Trim = String.Empty Then
            Err.SetError(TxtCodeType, "کد رویداد باید دارای مقدار باشد")
            flgIsOK = False
        ElseIf Not IsNumeric(TxtCodeType.Text.Trim) Then
            Err.SetError(TxtCodeType, "کد رویداد باید مقدار عددی باشد")
            flgIsOK = False
        Else
            Dim dv As New DataView
            ' ClsDomain is assigned as the view's table, so it serves as a DataTable holding the
            ' domain list.
            dv.Table = New ClsDomain(ClsGlobal._Enum._AllTypeHokm, False)
            dv.RowFilter = "Id_Domain=" & TxtCodeType.Text
            ' An unknown code is refused only when the combo has a DataSource; with none, any
            ' numeric code passes this check.
            If dv.Count = 0 AndAlso Not IsNothing(CmbTypeHokm.DataSource) Then
                Err.SetError(TxtCodeType, "کد رویداد نامعتبر می باشد")
                flgIsOK = False
            End If
        End If

        ' The result is False if any stage cleared the flag. The warning-only paths in cases 5, 6,
        ' 7, 8, 10 and 22 leave it as it was.
        Return flgIsOK

    End Function

#End Region

End Class
