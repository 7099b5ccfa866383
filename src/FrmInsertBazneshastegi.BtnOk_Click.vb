' Handles the OK button of a form where a person (the first row of objClsPrs) and an action code
' (TxtCodeType) have been chosen. The handler branches on that code to one follow-up form: a form
' 5/1 stage, a decree, a managerial history, insurance, a form 580 stage, a deduction-debt form,
' an end-of-service bonus, a disability form or a travel-cost transfer. Most arms first check
' _IS_Vilad_Action and a yyyymmdd licence limit. They then prefill the child form from the person
' row and from earlier records, which DataView filters sort by status, sometimes deleting surplus
' rows or asking the user. The child is shown modally while this form hides, and on OK some arms
' write header and detail rows and print a preview. When the Select ends, this form is closed with
' an OK result unless an arm left through Exit Sub.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless Validation_Info returns True. CInt turns TxtCodeType.Text into the
    ''' selector, so the text must hold an integer. Every arm reads objClsPrs.Rows(0), so the person
    ''' table must already hold at least one row; index 0 on an empty table throws. Select Case runs
    ''' only the first arm whose list contains the value, so a value listed by two arms goes to the
    ''' earlier one. Child forms are created anew on each click and are not reused between clicks.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Validation_Info() Then
            ' The code is converted again wherever an arm tests it, always with CInt. For example,
            ' text "12" gives 12 and each Case list is compared with 12. Text that is not numeric
            ' raises InvalidCastException before any arm runs.
            Select Case CInt(TxtCodeType.Text)
                ' The three form 5/1 codes share one path. Only the _Type_FormFiveOne value chosen
                ' below differs, and that value also limits the history search to headers of the
                ' same form type.
                Case ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                    ' Licence gate. _IS_Vilad_Action must accept TxtDtEnd, and the end date
                    ' rebuilt as a yyyymmdd number must not exceed _End_Date_License. For
                    ' "1402/05/17" the parts give 1402*10000 + 05*100 + 17 = 14020517; each
                    ' substring is converted to a number implicitly. The positions 0, 5 and 8
                    ' assume ten characters laid out as yyyy?mm?dd. VB And evaluates both sides,
                    ' so the substrings are taken even when the first test is False. This arm
                    ' tests TxtDtEnd, while the other gated arms test txtDtEjra.
                    If ClsGlobal._IS_Vilad_Action(TxtDtEnd.Text) And TxtDtEnd.Text.Substring(0, 4) * 10000 + TxtDtEnd.Text.Substring(5, 2) * 100 + TxtDtEnd.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then
                        ' Every field and flag set on this stage form before _Initilaize is
                        ' prepared here, in the order the form reads them. The form is shown only
                        ' at the end of the arm.
                        Dim Stage As New FrmStageFormFiveOne

                        ' Maps the action code to the stage form's own enum. Only the three codes
                        ' listed by this arm reach it, so the final Else stands for
                        ' _Sodor_Form_Five_One_BedehiKosor.
                        If CInt(TxtCodeType.Text) = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati Then
                            Stage._Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati
                        ElseIf CInt(TxtCodeType.Text) = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm Then
                            Stage._Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_CurrentHokm
                        Else
                            Stage._Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_BedehiKosor
                        End If
                        ' The stage form's period runs from this form's execution date to the end
                        ' date that passed the licence check above.
                        Stage.TxtDtStart.Text = txtDtEjra.Text

                        Stage.TxtDtEnd.Text = TxtDtEnd.Text

                        ' A null person id is stored as -1, the stage form's "no id" value. IIf
                        ' evaluates both of its operands, but reading a null column returns DBNull
                        ' rather than throwing, so nothing fails here.
                        Stage._Nserial_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), -1, objClsPrs.Rows(0).Item("ID_TbPrs"))

                        ' The exemption date is copied as text; a person without one gets an empty
                        ' box instead of a DBNull.
                        Stage.TxtDtMoafiatKosor.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("DtMoafiatKosor")), "", objClsPrs.Rows(0).Item("DtMoafiatKosor"))

                        ' First lookup: the _Last selection with the person id and the form type
                        ' asks for the person's latest form 5/1 header rows. A null person id is
                        ' sent as an empty string. The result becomes the base table of the
                        ' DataView that decides how the stage form is filled.
                        Dim In_Info As New ClsTbHeaderFormFiveOneView.InfoTable
                        In_Info._Selection = ClsTbHeaderFormFiveOneData._Selection._Last
                        In_Info._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                        In_Info._Type_TbHeaderFormFiveOne = Stage._Type_FormFiveOne
                        Dim Out_Info As ClsTbHeaderFormFiveOneView = New ClsTbHeaderFormFiveOneAccess().Search_ClsTbHeaderFormFiveOneView(In_Info)

                        ' Starts as True, so when no records follow the execution date the history
                        ' path runs without asking the user.
                        Dim IsActionForLastRow As Boolean = True

                        ' Each optional column is copied when present and cleared otherwise, so no
                        ' text box keeps text left from an earlier fill.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                            Stage.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                        Else
                            Stage.TxtCode.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                            Stage.TxtName.Text = objClsPrs.Rows(0).Item("Name")
                        Else
                            Stage.TxtName.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                            Stage.TxtFamily.Text = objClsPrs.Rows(0).Item("Family")
                        Else
                            Stage.TxtFamily.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("NFather")) Then
                            Stage.TxtNFather.Text = objClsPrs.Rows(0).Item("NFather")
                        Else
                            Stage.TxtNFather.Text = String.Empty
                        End If

                        ' Sets the same person id (or -1) once more, now after the identity
                        ' fields; the value is the one already stored above.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                            Stage._Nserial_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                        Else
                            Stage._Nserial_TbPrs = -1
                        End If
                        ' DV wraps the last-record result. Changing RowFilter below narrows the
                        ' same rows without another query, and DV.Count always counts under the
                        ' current filter.
                        Dim DV As New DataView
                        DV.Table = Out_Info
                        ' The same InfoTable is reused for the second query. Switching the
                        ' selection to _SelectNext and setting the start date to the execution
                        ' date asks for headers recorded after that date; the warning below
                        ' reports how many.
                        In_Info._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                        In_Info._Selection = ClsTbHeaderFormFiveOneData._Selection._SelectNext
                        In_Info._DtStart_TbHeaderFormFiveOne = txtDtEjra.Text
                        Dim Out_NextRow_Info As ClsTbHeaderFormFiveOneView = New ClsTbHeaderFormFiveOneAccess().Search_ClsTbHeaderFormFiveOneView(In_Info)
                        ' True when no header lies after the execution date. Together with
                        ' IsActionForLastRow it decides whether earlier history may be loaded.
                        Dim IsNextHistory_Empty As Boolean = Out_NextRow_Info.Rows.Count = 0

                        ' When later headers exist, the user is told that N events are registered
                        ' after the date and will be deleted if the action continues. Yes keeps
                        ' the history path; No sends the flow to a fill from the person row only.
                        If Out_NextRow_Info.Rows.Count <> 0 Then
                            ' بعد از تاريخ
                            If MsgBox("بعد از تاريخ " & txtDtEjra.Text & " تعداد " & Out_NextRow_Info.Rows.Count & " رويداد ثبت گرديده است . در صورت ادامه رويدادهاي بعدي حذف مي گردند. آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                IsActionForLastRow = True
                            Else
                                IsActionForLastRow = False
                            End If
                        End If
                        ' Or evaluates both flags; either one True opens the history path. For
                        ' example, two later rows answered with No leave both flags False, and the
                        ' Else branch fills the stage from objClsPrs alone.
                        If IsNextHistory_Empty Or IsActionForLastRow Then
                            ' With no earlier header at all there is nothing to resume, so the
                            ' Else branch fills the form from the person row.
                            If DV.Count <> 0 Then
                                ' آخرين رکورد 5
                                DV.RowFilter = "Status_TbHeaderFormFiveOne=" & ClsGlobal._StateHokm._Pish
                                ' Exactly one header with the _Pish status: it is loaded into the
                                ' stage form with False as the third argument and the stage's own
                                ' form type.
                                If DV.Count = 1 Then
                                    _Fill_FrmStageFormFiveOne_History(Stage, DV, False, Stage._Type_FormFiveOne)
                                Else
                                    ' منتها
                                    DV.RowFilter = "Status_TbHeaderFormFiveOne=" & ClsGlobal._StateHokm._Pish
                                    If DV.Count = 1 Then
                                        Stage._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._Pish
                                        _Fill_FrmStageFormFiveOne_History(Stage, DV, False, Stage._Type_FormFiveOne)
                                    Else
                                        ' منتها
                                        DV.RowFilter = "Status_TbHeaderFormFiveOne=" & ClsGlobal._StateHokm._New
                                        ' Otherwise, exactly one header with the _New status leads
                                        ' to a question: another form 5/1 is already registered
                                        ' for this person, continue? Zero or several _New headers
                                        ' skip the question and use the person row.
                                        If DV.Count = 1 Then
                                            If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم 5/1 ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                                ' On Yes the stage is marked _New before loading,
                                                ' and the loader gets True plus the stored record's
                                                ' own Type_TbHeaderFormFiveOne instead of the type
                                                ' chosen here.
                                                Stage._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._New
                                                ' In the _Tehran_Shahr_Bazneshastegi region the
                                                ' previous form is loaded without a second question.
                                                ' Elsewhere the user chooses between editing the
                                                ' last issued form and starting from the person row.
                                                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909
                                                    _Fill_FrmStageFormFiveOne_History(Stage, DV, True, DV.Item(0).Item("Type_TbHeaderFormFiveOne"))
                                                Else
                                                    If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                                        _Fill_FrmStageFormFiveOne_History(Stage, DV, True, DV.Item(0).Item("Type_TbHeaderFormFiveOne"))
                                                    Else
                                                        ' Starting from the person row, the header id is set
                                                        ' to -1 after the fill, so the stage carries no
                                                        ' header id from this path.
                                                        _Fill_FrmStageFormFiveOne_ClsPrs(Stage, objClsPrs, Stage._Type_FormFiveOne)
                                                        Stage._NSerial_TbHeaderFormFiveOne = -1
                                                    End If
                                                End If
                                            Else
                                                ' Declining the first question also falls back to
                                                ' the person row, but the header id is not reset
                                                ' here.
                                                _Fill_FrmStageFormFiveOne_ClsPrs(Stage, objClsPrs, Stage._Type_FormFiveOne)
                                            End If
                                        Else
                                            ' Zero or several _New headers: no single record to
                                            ' resume, so the person row is used.
                                            _Fill_FrmStageFormFiveOne_ClsPrs(Stage, objClsPrs, Stage._Type_FormFiveOne)
                                        End If
                                    End If
                                End If
                            Else
                                _Fill_FrmStageFormFiveOne_ClsPrs(Stage, objClsPrs, Stage._Type_FormFiveOne)

                            End If
                        Else
                            If objClsPrs.Rows.Count <> 0 Then


                            End If
                            ' The user refused to discard later events, so the stage form is
                            ' filled only from the person row, whatever history exists.
                            _Fill_FrmStageFormFiveOne_ClsPrs(Stage, objClsPrs, Stage._Type_FormFiveOne)
                        End If

                        'OK
                        Me.Hide()
                        ' The stage opens maximized at the top-left corner. Me.Hide just before
                        ' keeps this form out of sight while the modal stage runs.
                        Stage.StartPosition = FormStartPosition.Manual
                        Stage.Location = New Point(0, 0)
                        Stage.WindowState = FormWindowState.Maximized
                        ' _Form_State and all fields above must be in place before _Initilaize,
                        ' the last call before the modal dialog.
                        Stage._Form_State = ClsGlobal._state._insert
                        Stage._Initilaize()
                        ' OK closes this form; any other result shows it again. The handler then
                        ' reaches the closing OK assignment after the Select either way.
                        If Stage.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Me.Close()
                        Else
                            Me.Show()
                        End If

                    Else
                        ' Shown when the licence gate fails: the message says the user has no
                        ' access to this section, with a critical icon.
                        MsgBox("شما امکان دسترسی به این بخش را ندارید", MsgBoxStyle.Critical, "عدم امکان دسترسی")
                    End If
                ' Service-break decree: FrmInsertHokmJanus opens with code, name and execution
                ' date copied from this form and locked, and with CkbVaghfe set.
                Case ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati
                    ' Same licence gate, built from txtDtEjra this time. For example, "1399/11/30"
                    ' becomes 13991130 and must not exceed _End_Date_License.
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) And txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then
                        Dim Insert_Info As New FrmInsertHokmJanus
                        Insert_Info.TxtCode.Text = TxtCode.Text
                        Insert_Info.TxtName.Text = TxtName.Text
                        Insert_Info.txtDtEjra.Text = txtDtEjra.Text
                        ' The service-break box is checked and then disabled, so this decree keeps
                        ' that kind and the user cannot clear it.
                        Insert_Info.CkbVaghfe.Checked = True
                        Insert_Info.TxtCode.Enabled = False
                        Insert_Info.TxtName.Enabled = False
                        Insert_Info.txtDtEjra.Enabled = False
                        Insert_Info.CkbVaghfe.Enabled = False
                        ' _Initialize runs after the copied fields are set and locked. The
                        ' code-type text is written only after it returns.
                        Insert_Info._Initialize()
                        ' IIf returns an Object, and assigning it to Text converts the number to
                        ' text; for example, a _Sub_Event of 7 becomes "7".
                        Insert_Info.TxtCodeType.Text = IIf(_Sub_Event = -1, 0, _Sub_Event)
                        ' Only an OK result sets this form's DialogResult here. On any other
                        ' result the arm ends and the handler's final lines still close the form
                        ' with OK.
                        If Insert_Info.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        MsgBox("شما امکان دسترسی به این بخش را ندارید", MsgBoxStyle.Critical, "عدم امکان دسترسی")
                    End If
                ' Managerial history registration has no licence gate. The child form is set to
                ' insert state and initialized before any field is filled, the reverse of the form
                ' 5/1 order.
                Case ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat
                    Dim HistoryModiriat As New FrmHistoryModiriat
                    HistoryModiriat._Form_State = ClsGlobal._state._insert
                    HistoryModiriat._Intialize()
                    'OK
                    Dim In_Info As New ClsTbHeaderHistoryModiriatData.InfoTable
                    ' The search passes only the person id, with no selection value, so it returns
                    ' every managerial history header stored for that person.
                    In_Info._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))

                    Dim Out_Info As ClsTbHeaderHistoryModiriatData = _
                            New ClsTbHeaderHistoryModiriatAccess().Search_ClsTbHeaderHistoryModiriatData(In_Info)

                    Dim IsActionForLastRow As Boolean = True

                    ' CMeli, code, names and SnDaftarKol are copied from the person row with
                    ' blanks for nulls. A null person id gives the history form -1.
                    If Not IsDBNull(objClsPrs.Rows(0).Item("CMeli")) Then
                        HistoryModiriat.TxtCMeli.Text = objClsPrs.Rows(0).Item("CMeli")
                    Else
                        HistoryModiriat.TxtCMeli.Text = String.Empty
                    End If

                    If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                        HistoryModiriat.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                    Else
                        HistoryModiriat.TxtCode.Text = String.Empty
                    End If

                    If Not IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                        HistoryModiriat.TxtName.Text = objClsPrs.Rows(0).Item("Name")
                    Else
                        HistoryModiriat.TxtName.Text = String.Empty
                    End If

                    If Not IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                        HistoryModiriat.TxtFamily.Text = objClsPrs.Rows(0).Item("Family")
                    Else
                        HistoryModiriat.TxtFamily.Text = String.Empty
                    End If

                    If Not IsDBNull(objClsPrs.Rows(0).Item("SnDaftarKol")) Then
                        HistoryModiriat.TxtSnDaftarKol.Text = objClsPrs.Rows(0).Item("SnDaftarKol")
                    Else
                        HistoryModiriat.TxtSnDaftarKol.Text = String.Empty
                    End If

                    If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                        HistoryModiriat._Nserial_ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                    Else
                        HistoryModiriat._Nserial_ID_TbPrs = -1
                    End If

                    ' View over all history headers; the status filters below pick the record to
                    ' resume.
                    Dim DV As New DataView
                    DV.Table = Out_Info

                    ' With no earlier header, the fields copied from the person row stay as they
                    ' are and the history form opens directly.
                    If DV.Count <> 0 Then
                        ' آخرين رکورد 5
                        DV.RowFilter = "Status_TbHeaderHistoryModiriat=" & ClsGlobal._StateHokm._Pish
                        ' One _Pish header: loaded with False and always as the _FogholadeModiriat
                        ' history type.
                        If DV.Count = 1 Then
                            _Fill_FormHistoryModiriat(HistoryModiriat, DV, False, ClsGlobal._Type_History._FogholadeModiriat)
                        Else
                            ' منتها
                            DV.RowFilter = "Status_TbHeaderHistoryModiriat=" & ClsGlobal._StateHokm._Pish
                            If DV.Count = 1 Then
                                HistoryModiriat._Status = ClsGlobal._StateHokm._Pish
                                _Fill_FormHistoryModiriat(HistoryModiriat, DV, False, ClsGlobal._Type_History._FogholadeModiriat)
                            Else
                                ' منتها
                                DV.RowFilter = "Status_TbHeaderHistoryModiriat=" & ClsGlobal._StateHokm._New
                                ' One _New header: the user is asked whether to continue, since
                                ' another managerial and supervisory history form exists. Yes
                                ' marks the form _New and loads the record with True, casting its
                                ' stored Type_TbHeaderHistoryModiriat to _Type_History.
                                If DV.Count = 1 Then
                                    If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم سوابق مدیریتی و سرپرستی ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                        HistoryModiriat._Status = ClsGlobal._StateHokm._New
                                        _Fill_FormHistoryModiriat(HistoryModiriat, DV, True, CType(DV.Item(0).Item("Type_TbHeaderHistoryModiriat"), ClsGlobal._Type_History))
                                    Else
                                        ' Declining ends the action: this form closes and Exit Sub
                                        ' skips both the history form and the closing OK
                                        ' assignment after the Select.
                                        Close()
                                        Exit Sub
                                    End If
                                Else
                                    ' Zero or several _New headers, and no single _Pish header,
                                    ' also end the action without opening the history form.
                                    Close()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' Same hide, place and show pattern as the form 5/1 stage: OK closes this form
                    ' and any other result brings it back.
                    Me.Hide()
                    HistoryModiriat.StartPosition = FormStartPosition.Manual
                    HistoryModiriat.Location = New Point(0, 0)
                    HistoryModiriat.WindowState = FormWindowState.Maximized
                    If HistoryModiriat.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.Close()
                    Else
                        Me.Show()
                    End If

                ' Insurance registration for the retirement process. _Type_Faraiand is set before
                ' _Intialize, and the fields are filled afterwards.
                Case ClsGlobal._AllTypeHokm._Register_Takafol
                    Dim Insuranc As New FrmInsurance
                    Insuranc._Type_Faraiand = ClsGlobal._Faraiand.Bazneshastegi
                    Insuranc._Intialize()
                    'OK
                    If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                        ' Reads the person's latest form 580 record (_Last selection). If exactly
                        ' one row comes back, it may supply newer personal details than the person
                        ' row.
                        Dim In_Code As New ClsTbH580Data.InfoTable
                        In_Code._Selection = ClsTbH580Data.Selection._Last
                        In_Code._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                        Dim IN_Info As ClsTbH580Data = _
                            New ClsTbH580Access()._Search(In_Code, Nothing, ClsGlobal._TypeDataBase.None, "")

                        ' Code, marital status, spouse status, municipal region and the
                        ' life-insurance flag come from the person row whichever source fills the
                        ' other fields. The last branch below only writes them again from the same
                        ' row.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                            Insuranc.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                        Else
                            Insuranc.TxtCode.Text = String.Empty
                        End If

                        ' A null combo value leaves the selection that _Intialize gave it; no
                        ' reset happens here.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("Status_Taahol")) Then
                            Insuranc.CmbStatus_Taahol.SelectedValue = objClsPrs.Rows(0).Item("Status_Taahol")
                        Else

                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("StatusWife_TbPrs")) Then
                            Insuranc.CmbStatusWife.SelectedValue = objClsPrs.Rows(0).Item("StatusWife_TbPrs")
                        Else

                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")) Then
                            Insuranc.CmbRegionShahrdari_TbPrs.SelectedValue = objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")
                        Else

                        End If


                        ' A null life-insurance flag unchecks the box.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")) Then
                            Insuranc.CkbInsuranceOmr_TbPrs.Checked = objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")
                        Else
                            Insuranc.CkbInsuranceOmr_TbPrs.Checked = False
                        End If

                        ' Starting id for the insurance form. The 580 record may replace it below,
                        ' and the insurance lookup further down keys on whichever value remains.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                            Insuranc._Nserial_ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                        Else
                            Insuranc._Nserial_ID_TbPrs = -1
                        End If
                        ' Three possible sources for personal data. The 580 record is used when
                        ' the person has no execution date, or when the 580 date is the same or
                        ' later. Otherwise the person row fills everything.
                        If IN_Info.Rows.Count = 1 Then
                            ' A null Dt_Ejra counts as empty text. In that case the 580 record
                            ' fills identity, contact, bank and birth fields.
                            If IIf(IsDBNull(objClsPrs.Rows(0).Item("Dt_Ejra")), String.Empty, objClsPrs.Rows(0).Item("Dt_Ejra")) = String.Empty Then

                                ' In this branch the national code comes from the 580 record, not
                                ' the person row; the later insurance lookups use whatever ends up
                                ' in TxtCMeli.
                                If Not IsDBNull(IN_Info.Rows(0).Item("CMeli")) Then
                                    Insuranc.TxtCMeli.Text = IN_Info.Rows(0).Item("CMeli")
                                Else
                                    Insuranc.TxtCMeli.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Name")) Then
                                    Insuranc.TxtName.Text = IN_Info.Rows(0).Item("Name")
                                Else
                                    Insuranc.TxtName.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Family")) Then
                                    Insuranc.TxtFamily.Text = IN_Info.Rows(0).Item("Family")
                                Else
                                    Insuranc.TxtFamily.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("NFather")) Then
                                    Insuranc.TxtNFather.Text = IN_Info.Rows(0).Item("NFather")
                                Else
                                    Insuranc.TxtNFather.Text = String.Empty
                                End If

                                ' The insurance form's person id is replaced by the one stored in
                                ' the 580 record, or -1 when that record has none.
                                If Not IsDBNull(IN_Info.Rows(0).Item("ID_TbPrs")) Then
                                    Insuranc._Nserial_ID_TbPrs = IN_Info.Rows(0).Item("ID_TbPrs")
                                Else
                                    Insuranc._Nserial_ID_TbPrs = -1
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Jensiat")) Then
                                    Insuranc.CmbJensiat.SelectedValue = IN_Info.Rows(0).Item("Jensiat")
                                Else

                                End If


                                If Not IsDBNull(IN_Info.Rows(0).Item("Isar")) Then
                                    Insuranc.CmbIsar.SelectedValue = IN_Info.Rows(0).Item("Isar")
                                Else

                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("SnDaftarKol")) Then
                                    Insuranc.TxtSnDaftarKol.Text = IN_Info.Rows(0).Item("SnDaftarKol")
                                Else
                                    Insuranc.TxtSnDaftarKol.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Address")) Then
                                    Insuranc.TxtAddress.Text = IN_Info.Rows(0).Item("Address")
                                Else
                                    Insuranc.TxtAddress.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("kPosti")) Then
                                    Insuranc.TxtkPosti.Text = IN_Info.Rows(0).Item("kPosti")
                                Else
                                    Insuranc.TxtkPosti.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Mob")) Then
                                    ' TextBox.MaxLength limits typing only, not Text assigned in
                                    ' code, so longer stored values are cut here. For example,
                                    ' with MaxLength 11 a 13-character value keeps its first 11
                                    ' characters.
                                    If IN_Info.Rows(0).Item("Mob").ToString.Length > Insuranc.TxtMob.MaxLength Then
                                        Insuranc.TxtMob.Text = IN_Info.Rows(0).Item("Mob").ToString.Substring(0, Insuranc.TxtMob.MaxLength)
                                    Else
                                        Insuranc.TxtMob.Text = IN_Info.Rows(0).Item("Mob")
                                    End If
                                Else
                                    Insuranc.TxtMob.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Tel")) Then
                                    If IN_Info.Rows(0).Item("Tel").ToString.Length > Insuranc.TxtTel.MaxLength Then
                                        Insuranc.TxtTel.Text = IN_Info.Rows(0).Item("Tel").ToString.Substring(0, Insuranc.TxtTel.MaxLength)
                                    Else
                                        Insuranc.TxtTel.Text = IN_Info.Rows(0).Item("Tel")
                                    End If
                                Else
                                    Insuranc.TxtTel.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("ShHesab")) Then
                                    If IN_Info.Rows(0).Item("ShHesab").ToString.Length > Insuranc.TxtShHesab.MaxLength Then
                                        Insuranc.TxtShHesab.Text = IN_Info.Rows(0).Item("ShHesab").ToString.Substring(0, Insuranc.TxtShHesab.MaxLength)
                                    Else
                                        Insuranc.TxtShHesab.Text = IN_Info.Rows(0).Item("ShHesab")
                                    End If
                                Else
                                    Insuranc.TxtShHesab.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Cshobe")) Then
                                    If IN_Info.Rows(0).Item("Cshobe").ToString.Length > Insuranc.TxtCshobe.MaxLength Then
                                        Insuranc.TxtCshobe.Text = IN_Info.Rows(0).Item("Cshobe").ToString.Substring(0, Insuranc.TxtCshobe.MaxLength)
                                    Else
                                        Insuranc.TxtCshobe.Text = IN_Info.Rows(0).Item("Cshobe")
                                    End If
                                Else
                                    Insuranc.TxtCshobe.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Nshobe")) Then
                                    If IN_Info.Rows(0).Item("Nshobe").ToString.Length > Insuranc.TxtNshobe.MaxLength Then
                                        Insuranc.TxtNshobe.Text = IN_Info.Rows(0).Item("Nshobe").ToString.Substring(0, Insuranc.TxtNshobe.MaxLength)
                                    Else
                                        Insuranc.TxtNshobe.Text = IN_Info.Rows(0).Item("Nshobe")
                                    End If
                                Else
                                    Insuranc.TxtNshobe.Text = String.Empty
                                End If

                                ' The birth date is cut to the box's MaxLength too, so a longer
                                ' stored form keeps only its leading characters.
                                If Not IsDBNull(IN_Info.Rows(0).Item("DtBorn")) Then
                                    If IN_Info.Rows(0).Item("DtBorn").ToString.Length > Insuranc.txtDtBorn.MaxLength Then
                                        Insuranc.txtDtBorn.Text = IN_Info.Rows(0).Item("DtBorn").ToString.Substring(0, Insuranc.txtDtBorn.MaxLength)
                                    Else
                                        Insuranc.txtDtBorn.Text = IN_Info.Rows(0).Item("DtBorn")
                                    End If
                                Else
                                    Insuranc.txtDtBorn.Text = String.Empty
                                End If
                            ElseIf objClsPrs.Rows(0).Item("Dt_Ejra").ToString.Length = 10 AndAlso _
                                CInt(IN_Info.Rows(0).Item("dtEjra").ToString.Substring(0, 4)) * 10000 + _
                                CInt(IN_Info.Rows(0).Item("dtEjra").ToString.Substring(5, 2)) * 100 + _
                                CInt(IN_Info.Rows(0).Item("dtEjra").ToString.Substring(8, 2)) >= _
                                IIf(objClsPrs.Rows(0).Item("Dt_Ejra").ToString.Length <> 0, CInt(objClsPrs.Rows(0).Item("Dt_Ejra").ToString.Substring(0, 4)) * 10000 + CInt(objClsPrs.Rows(0).Item("Dt_Ejra").ToString.Substring(5, 2)) * 100 + CInt(objClsPrs.Rows(0).Item("Dt_Ejra").ToString.Substring(8, 2)), 0) Then
                                ' Mogayeseh
                                If Not IsDBNull(IN_Info.Rows(0).Item("CMeli")) Then
                                    ' Comparison branch, reached when the person row has a
                                    ' ten-character Dt_Ejra and the 580 dtEjra, as yyyymmdd, is
                                    ' equal or later. For example, 580 "1401/02/03" gives 14010203
                                    ' and person "1400/12/29" gives 14001229; 14010203 ≥ 14001229,
                                    ' so the 580 values win. AndAlso skips the substrings when the
                                    ' length is not 10.
                                    Insuranc.TxtCMeli.Text = IN_Info.Rows(0).Item("CMeli")
                                Else
                                    Insuranc.TxtCMeli.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Name")) Then
                                    Insuranc.TxtName.Text = IN_Info.Rows(0).Item("Name")
                                Else
                                    Insuranc.TxtName.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Family")) Then
                                    Insuranc.TxtFamily.Text = IN_Info.Rows(0).Item("Family")
                                Else
                                    Insuranc.TxtFamily.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("NFather")) Then
                                    Insuranc.TxtNFather.Text = IN_Info.Rows(0).Item("NFather")
                                Else
                                    Insuranc.TxtNFather.Text = String.Empty
                                End If

                                ' As in the first branch, the 580 record's person id takes over
                                ' here, or -1 when it is null.
                                If Not IsDBNull(IN_Info.Rows(0).Item("ID_TbPrs")) Then
                                    Insuranc._Nserial_ID_TbPrs = IN_Info.Rows(0).Item("ID_TbPrs")
                                Else
                                    Insuranc._Nserial_ID_TbPrs = -1
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Jensiat")) Then
                                    Insuranc.CmbJensiat.SelectedValue = IN_Info.Rows(0).Item("Jensiat")
                                Else

                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Isar")) Then
                                    Insuranc.CmbIsar.SelectedValue = IN_Info.Rows(0).Item("Isar")
                                Else

                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("SnDaftarKol")) Then
                                    Insuranc.TxtSnDaftarKol.Text = IN_Info.Rows(0).Item("SnDaftarKol")
                                Else
                                    Insuranc.TxtSnDaftarKol.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Address")) Then
                                    Insuranc.TxtAddress.Text = IN_Info.Rows(0).Item("Address")
                                Else
                                    Insuranc.TxtAddress.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("kPosti")) Then
                                    Insuranc.TxtkPosti.Text = IN_Info.Rows(0).Item("kPosti")
                                Else
                                    Insuranc.TxtkPosti.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Mob")) Then
                                    If IN_Info.Rows(0).Item("Mob").ToString.Length > Insuranc.TxtMob.MaxLength Then
                                        Insuranc.TxtMob.Text = IN_Info.Rows(0).Item("Mob").ToString.Substring(0, Insuranc.TxtMob.MaxLength)
                                    Else
                                        Insuranc.TxtMob.Text = IN_Info.Rows(0).Item("Mob")
                                    End If

                                Else
                                    Insuranc.TxtMob.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Tel")) Then
                                    If IN_Info.Rows(0).Item("Tel").ToString.Length > Insuranc.TxtTel.MaxLength Then
                                        Insuranc.TxtTel.Text = IN_Info.Rows(0).Item("Tel").ToString.Substring(0, Insuranc.TxtTel.MaxLength)
                                    Else
                                        Insuranc.TxtTel.Text = IN_Info.Rows(0).Item("Tel")
                                    End If
                                Else
                                    Insuranc.TxtTel.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("ShHesab")) Then
                                    If IN_Info.Rows(0).Item("ShHesab").ToString.Length > Insuranc.TxtShHesab.MaxLength Then
                                        Insuranc.TxtShHesab.Text = IN_Info.Rows(0).Item("ShHesab").ToString.Substring(0, Insuranc.TxtShHesab.MaxLength)
                                    Else
                                        Insuranc.TxtShHesab.Text = IN_Info.Rows(0).Item("ShHesab")
                                    End If
                                Else
                                    Insuranc.TxtShHesab.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Cshobe")) Then
                                    If IN_Info.Rows(0).Item("Cshobe").ToString.Length > Insuranc.TxtCshobe.MaxLength Then
                                        Insuranc.TxtCshobe.Text = IN_Info.Rows(0).Item("Cshobe").ToString.Substring(0, Insuranc.TxtCshobe.MaxLength)
                                    Else
                                        Insuranc.TxtCshobe.Text = IN_Info.Rows(0).Item("Cshobe")
                                    End If
                                Else
                                    Insuranc.TxtCshobe.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("Nshobe")) Then
                                    If IN_Info.Rows(0).Item("Nshobe").ToString.Length > Insuranc.TxtNshobe.MaxLength Then
                                        Insuranc.TxtNshobe.Text = IN_Info.Rows(0).Item("Nshobe").ToString.Substring(0, Insuranc.TxtNshobe.MaxLength)
                                    Else
                                        Insuranc.TxtNshobe.Text = IN_Info.Rows(0).Item("Nshobe")
                                    End If
                                Else
                                    Insuranc.TxtNshobe.Text = String.Empty
                                End If

                                If Not IsDBNull(IN_Info.Rows(0).Item("DtBorn")) Then
                                    If IN_Info.Rows(0).Item("DtBorn").ToString.Length > Insuranc.txtDtBorn.MaxLength Then
                                        Insuranc.txtDtBorn.Text = IN_Info.Rows(0).Item("DtBorn").ToString.Substring(0, Insuranc.txtDtBorn.MaxLength)
                                    Else
                                        Insuranc.txtDtBorn.Text = IN_Info.Rows(0).Item("DtBorn")
                                    End If
                                Else
                                    Insuranc.txtDtBorn.Text = String.Empty
                                End If

                            Else
                                ' The person row is newer, or its Dt_Ejra is not ten characters
                                ' long. Every field, including the national code, comes from the
                                ' person row.
                                If Not IsDBNull(objClsPrs.Rows(0).Item("CMeli")) Then
                                    Insuranc.TxtCMeli.Text = objClsPrs.Rows(0).Item("CMeli")
                                Else
                                    Insuranc.TxtCMeli.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                                    Insuranc.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                                Else
                                    Insuranc.TxtCode.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                                    Insuranc.TxtName.Text = objClsPrs.Rows(0).Item("Name")
                                Else
                                    Insuranc.TxtName.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                                    Insuranc.TxtFamily.Text = objClsPrs.Rows(0).Item("Family")
                                Else
                                    Insuranc.TxtFamily.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                                    Insuranc._Nserial_ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                                Else
                                    Insuranc._Nserial_ID_TbPrs = -1
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Jensiat")) Then
                                    Insuranc.CmbJensiat.SelectedValue = objClsPrs.Rows(0).Item("Jensiat")
                                Else

                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Status_Taahol")) Then
                                    Insuranc.CmbStatus_Taahol.SelectedValue = objClsPrs.Rows(0).Item("Status_Taahol")
                                Else

                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("StatusWife_TbPrs")) Then
                                    Insuranc.CmbStatusWife.SelectedValue = objClsPrs.Rows(0).Item("StatusWife_TbPrs")
                                Else

                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")) Then
                                    Insuranc.CmbRegionShahrdari_TbPrs.SelectedValue = objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")
                                Else

                                End If
                                If Not IsDBNull(objClsPrs.Rows(0).Item("Isar")) Then
                                    Insuranc.CmbIsar.SelectedValue = objClsPrs.Rows(0).Item("Isar")
                                Else

                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("SnDaftarKol")) Then
                                    Insuranc.TxtSnDaftarKol.Text = objClsPrs.Rows(0).Item("SnDaftarKol")
                                Else
                                    Insuranc.TxtSnDaftarKol.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Address")) Then
                                    Insuranc.TxtAddress.Text = objClsPrs.Rows(0).Item("Address")
                                Else
                                    Insuranc.TxtAddress.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("kPosti")) Then
                                    Insuranc.TxtkPosti.Text = objClsPrs.Rows(0).Item("kPosti")
                                Else
                                    Insuranc.TxtkPosti.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Mob")) Then
                                    If objClsPrs.Rows(0).Item("Mob").ToString.Length > Insuranc.TxtMob.MaxLength Then
                                        Insuranc.TxtMob.Text = objClsPrs.Rows(0).Item("Mob").ToString.Substring(0, Insuranc.TxtMob.MaxLength)
                                    Else
                                        Insuranc.TxtMob.Text = objClsPrs.Rows(0).Item("Mob")
                                    End If

                                Else
                                    Insuranc.TxtMob.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Tel")) Then
                                    If objClsPrs.Rows(0).Item("Tel").ToString.Length > Insuranc.TxtTel.MaxLength Then
                                        Insuranc.TxtTel.Text = objClsPrs.Rows(0).Item("Tel").ToString.Substring(0, Insuranc.TxtTel.MaxLength)
                                    Else
                                        Insuranc.TxtTel.Text = objClsPrs.Rows(0).Item("Tel")
                                    End If
                                Else
                                    Insuranc.TxtTel.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("ShHesab")) Then
                                    If objClsPrs.Rows(0).Item("ShHesab").ToString.Length > Insuranc.TxtShHesab.MaxLength Then
                                        Insuranc.TxtShHesab.Text = objClsPrs.Rows(0).Item("ShHesab").ToString.Substring(0, Insuranc.TxtShHesab.MaxLength)
                                    Else
                                        Insuranc.TxtShHesab.Text = objClsPrs.Rows(0).Item("ShHesab")
                                    End If

                                Else
                                    Insuranc.TxtShHesab.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Cshobe")) Then
                                    If objClsPrs.Rows(0).Item("Cshobe").ToString.Length > Insuranc.TxtCshobe.MaxLength Then
                                        Insuranc.TxtCshobe.Text = objClsPrs.Rows(0).Item("Cshobe").ToString.Substring(0, Insuranc.TxtCshobe.MaxLength)
                                    Else
                                        Insuranc.TxtCshobe.Text = objClsPrs.Rows(0).Item("Cshobe")
                                    End If

                                Else
                                    Insuranc.TxtCshobe.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("Nshobe")) Then
                                    If objClsPrs.Rows(0).Item("Nshobe").ToString.Length > Insuranc.TxtNshobe.MaxLength Then
                                        Insuranc.TxtNshobe.Text = objClsPrs.Rows(0).Item("Nshobe").ToString.Substring(0, Insuranc.TxtNshobe.MaxLength)
                                    Else
                                        Insuranc.TxtNshobe.Text = objClsPrs.Rows(0).Item("Nshobe")
                                    End If
                                Else
                                    Insuranc.TxtNshobe.Text = String.Empty
                                End If

                                If Not IsDBNull(objClsPrs.Rows(0).Item("DtBorn")) Then
                                    If objClsPrs.Rows(0).Item("DtBorn").ToString.Length > Insuranc.txtDtBorn.MaxLength Then
                                        Insuranc.txtDtBorn.Text = objClsPrs.Rows(0).Item("DtBorn").ToString.Substring(0, Insuranc.txtDtBorn.MaxLength)
                                    Else
                                        Insuranc.txtDtBorn.Text = objClsPrs.Rows(0).Item("DtBorn")
                                    End If
                                Else
                                    Insuranc.txtDtBorn.Text = String.Empty
                                End If


                                If Not IsDBNull(objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")) Then
                                    Insuranc.CkbInsuranceOmr_TbPrs.Checked = objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")
                                Else
                                    Insuranc.CkbInsuranceOmr_TbPrs.Checked = False
                                End If
                            End If
                        Else
                            ' No single 580 record: the person row fills the whole insurance form,
                            ' the same fields as the person-row branch above.
                            If Not IsDBNull(objClsPrs.Rows(0).Item("CMeli")) Then
                                Insuranc.TxtCMeli.Text = objClsPrs.Rows(0).Item("CMeli")
                            Else
                                Insuranc.TxtCMeli.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                                Insuranc.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                            Else
                                Insuranc.TxtCode.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                                Insuranc.TxtName.Text = objClsPrs.Rows(0).Item("Name")
                            Else
                                Insuranc.TxtName.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                                Insuranc.TxtFamily.Text = objClsPrs.Rows(0).Item("Family")
                            Else
                                Insuranc.TxtFamily.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("NFather")) Then
                                Insuranc.TxtNFather.Text = objClsPrs.Rows(0).Item("NFather")
                            Else
                                Insuranc.TxtNFather.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                                Insuranc._Nserial_ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                            Else
                                Insuranc._Nserial_ID_TbPrs = -1
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Jensiat")) Then
                                Insuranc.CmbJensiat.SelectedValue = objClsPrs.Rows(0).Item("Jensiat")
                            Else

                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Status_Taahol")) Then
                                Insuranc.CmbStatus_Taahol.SelectedValue = objClsPrs.Rows(0).Item("Status_Taahol")
                            Else

                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("StatusWife_TbPrs")) Then
                                Insuranc.CmbStatusWife.SelectedValue = objClsPrs.Rows(0).Item("StatusWife_TbPrs")
                            Else

                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")) Then
                                Insuranc.CmbRegionShahrdari_TbPrs.SelectedValue = objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")
                            Else

                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Isar")) Then
                                Insuranc.CmbIsar.SelectedValue = objClsPrs.Rows(0).Item("Isar")
                            Else

                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("SnDaftarKol")) Then
                                Insuranc.TxtSnDaftarKol.Text = objClsPrs.Rows(0).Item("SnDaftarKol")
                            Else
                                Insuranc.TxtSnDaftarKol.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Address")) Then
                                Insuranc.TxtAddress.Text = objClsPrs.Rows(0).Item("Address")
                            Else
                                Insuranc.TxtAddress.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("kPosti")) Then
                                Insuranc.TxtkPosti.Text = objClsPrs.Rows(0).Item("kPosti")
                            Else
                                Insuranc.TxtkPosti.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Mob")) Then
                                If objClsPrs.Rows(0).Item("Mob").ToString.Length > Insuranc.TxtMob.MaxLength Then
                                    Insuranc.TxtMob.Text = objClsPrs.Rows(0).Item("Mob").ToString.Substring(0, Insuranc.TxtMob.MaxLength)
                                Else
                                    Insuranc.TxtMob.Text = objClsPrs.Rows(0).Item("Mob")
                                End If

                            Else
                                Insuranc.TxtMob.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Tel")) Then
                                If objClsPrs.Rows(0).Item("Tel").ToString.Length > Insuranc.TxtTel.MaxLength Then
                                    Insuranc.TxtTel.Text = objClsPrs.Rows(0).Item("Tel").ToString.Substring(0, Insuranc.TxtTel.MaxLength)
                                Else
                                    Insuranc.TxtTel.Text = objClsPrs.Rows(0).Item("Tel")
                                End If
                            Else
                                Insuranc.TxtTel.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("ShHesab")) Then
                                If objClsPrs.Rows(0).Item("ShHesab").ToString.Length > Insuranc.TxtShHesab.MaxLength Then
                                    Insuranc.TxtShHesab.Text = objClsPrs.Rows(0).Item("ShHesab").ToString.Substring(0, Insuranc.TxtShHesab.MaxLength)
                                Else
                                    Insuranc.TxtShHesab.Text = objClsPrs.Rows(0).Item("ShHesab")
                                End If
                            Else
                                Insuranc.TxtShHesab.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Cshobe")) Then
                                If objClsPrs.Rows(0).Item("Cshobe").ToString.Length > Insuranc.TxtCshobe.MaxLength Then
                                    Insuranc.TxtCshobe.Text = objClsPrs.Rows(0).Item("Cshobe").ToString.Substring(0, Insuranc.TxtCshobe.MaxLength)
                                Else
                                    Insuranc.TxtCshobe.Text = objClsPrs.Rows(0).Item("Cshobe")
                                End If
                            Else
                                Insuranc.TxtCshobe.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Nshobe")) Then
                                If objClsPrs.Rows(0).Item("Nshobe").ToString.Length > Insuranc.TxtNshobe.MaxLength Then
                                    Insuranc.TxtNshobe.Text = objClsPrs.Rows(0).Item("Nshobe").ToString.Substring(0, Insuranc.TxtNshobe.MaxLength)
                                Else
                                    Insuranc.TxtNshobe.Text = objClsPrs.Rows(0).Item("Nshobe")
                                End If
                            Else
                                Insuranc.TxtNshobe.Text = String.Empty
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("DtBorn")) Then
                                If objClsPrs.Rows(0).Item("DtBorn").ToString.Length > Insuranc.txtDtBorn.MaxLength Then
                                    Insuranc.txtDtBorn.Text = objClsPrs.Rows(0).Item("DtBorn").ToString.Substring(0, Insuranc.txtDtBorn.MaxLength)
                                Else
                                    Insuranc.txtDtBorn.Text = objClsPrs.Rows(0).Item("DtBorn")
                                End If
                            Else
                                Insuranc.txtDtBorn.Text = String.Empty
                            End If


                            If Not IsDBNull(objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")) Then
                                Insuranc.CkbInsuranceOmr_TbPrs.Checked = objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")
                            Else
                                Insuranc.CkbInsuranceOmr_TbPrs.Checked = False
                            End If
                        End If

                        ' The id may have been replaced by the 580 record's ID_TbPrs. -1 means
                        ' neither source gave an id; then no lookup runs and no dialog opens.
                        If Insuranc._Nserial_ID_TbPrs <> -1 Then

                            Dim ClsTbInsuranceINstance As New ClsTbInsuranceData.InfoTable
                            ' Stored insurance is read with the _No_Logged selection for the
                            ' person. Its values are used only when exactly one row comes back.
                            ClsTbInsuranceINstance._Selection = ClsGlobal._Selection_Log._No_Logged
                            ClsTbInsuranceINstance._ID_TbPrs = Insuranc._Nserial_ID_TbPrs
                            Dim objClsTbInsuranceOUTInstance As ClsTbInsuranceData = _
                                New ClsTbInsuranceAccess().Search_ClsTbInsuranceData(ClsTbInsuranceINstance, ClsGlobal._TypeDataBase.None, "")
                            ' Null amounts leave the numeric controls at their current values;
                            ' this arm does not force them to zero, unlike the form 580 stage.
                            If objClsTbInsuranceOUTInstance.Rows.Count = 1 Then

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(0).Item("Primary_TbInsurance")) Then
                                    Insuranc.NumPrimary_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(0).Item("Primary_TbInsurance")
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(0).Item("One_TbInsurance")) Then
                                    Insuranc.NumOne_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(0).Item("One_TbInsurance")
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(0).Item("Two_TbInsurance")) Then
                                    Insuranc.NumTwo_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(0).Item("Two_TbInsurance")
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(0).Item("Three_TbInsurance")) Then
                                    Insuranc.NumThree_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(0).Item("Three_TbInsurance")
                                End If

                                ' The insurance record id is set only from the stored row; a match
                                ' in the temporary table gives no id.
                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(0).Item("ID_TbInsurance")) Then
                                    Insuranc._Nserial_ID_TbInsurance = objClsTbInsuranceOUTInstance.Rows(0).Item("ID_TbInsurance")
                                End If
                            ElseIf IsNumeric(Insuranc.TxtCMeli.Text) Then

                                Dim ClsTbTempInsuranceData2Instance As New ClsTbTempInsuranceData.InfoTable
                                ' CLng needs digits in TxtCMeli, so the temporary table is read
                                ' only for a numeric national code.
                                ClsTbTempInsuranceData2Instance._CodeNational_TbTempInsurance = CLng(Insuranc.TxtCMeli.Text)
                                Dim objClsTbInsuranceData2OUTInstance As ClsTbTempInsuranceData = _
                                    New ClsTbTempInsuranceAccess().Search_ClsTbTempInsuranceData(ClsTbTempInsuranceData2Instance, ClsGlobal._TypeDataBase.None, "")
                                ' As with the stored row, the temporary values are used only when
                                ' the national code matches exactly one row.
                                If objClsTbInsuranceData2OUTInstance.Rows.Count = 1 Then
                                    If Not IsDBNull(objClsTbInsuranceData2OUTInstance.Rows(0).Item("Primary_TbTempInsurance")) Then
                                        Insuranc.NumPrimary_TbInsurance.Value = objClsTbInsuranceData2OUTInstance.Rows(0).Item("Primary_TbTempInsurance")
                                    End If

                                    If Not IsDBNull(objClsTbInsuranceData2OUTInstance.Rows(0).Item("One_TbTempInsurance")) Then
                                        Insuranc.NumOne_TbInsurance.Value = objClsTbInsuranceData2OUTInstance.Rows(0).Item("One_TbTempInsurance")
                                    End If

                                    If Not IsDBNull(objClsTbInsuranceData2OUTInstance.Rows(0).Item("Two_TbTempInsurance")) Then
                                        Insuranc.NumTwo_TbInsurance.Value = objClsTbInsuranceData2OUTInstance.Rows(0).Item("Two_TbTempInsurance")
                                    End If

                                    If Not IsDBNull(objClsTbInsuranceData2OUTInstance.Rows(0).Item("Three_TbTempInsurance")) Then
                                        Insuranc.NumThree_TbInsurance.Value = objClsTbInsuranceData2OUTInstance.Rows(0).Item("Three_TbTempInsurance")
                                    End If
                                End If

                            End If

                            ' The execution date is handed over after all other fields, just
                            ' before the dialog opens.
                            Insuranc._Dt_Ejra = txtDtEjra.Text

                            ' OK closes this form. Any other result leaves the closing OK
                            ' assignment after the Select to close it.
                            If Insuranc.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.Close()
                            End If
                        End If
                    End If

                ' Form 580, death, change and the exemption from deductions share FrmStage580. The
                ' code chooses how the stage is typed and which history source fills it.
                Case ClsGlobal._AllTypeHokm._Bazneshastegi, ClsGlobal._AllTypeHokm._Fot, ClsGlobal._AllTypeHokm._Change, _
                    ClsGlobal._AllTypeHokm._MoafiatAzKosor
                    ' Licence gate on the execution date. For example, "1400/07/01" gives
                    ' 14000701, which must not exceed _End_Date_License.
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) And txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then

                        Dim Variz_IT As Boolean = True

                        ' Form 580 itself skips the settings comparison.
                        If CInt(TxtCodeType.Text) <> ClsGlobal._AllTypeHokm._Bazneshastegi Then

                            ' Two readings of the _Form580_CompareOption parameter are compared as
                            ' strings: one with "Admin" as the first argument, one with an empty
                            ' string.
                            Dim ParameterUser As String
                            Dim ParameterAdmin As String

                            ParameterUser = FrmMain._Write_Parameter_Calculate("Admin", ClsParameter._Selection._Form580_CompareOption_CurrentUser_By_Admin)
                            ParameterAdmin = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_CompareOption_CurrentUser_By_Admin)
                            If ParameterUser <> ParameterAdmin Then
                                ' When the two readings differ, the user is told that their
                                ' settings differ from the system administrator's and asked
                                ' whether to align them. MessageBoxOptions.ServiceNotification is
                                ' passed with the question.
                                If MessageBox.Show("تنظیمات کاربر جاری با تنظیمات مدیر سیستم متفاوت می باشد.آیا می خواهید تنظیمات کاربری شما با تنظیمات مدیر سیستم یکسان شود؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification) = Windows.Forms.DialogResult.Yes Then

                                    ' _Update_User_By_User is called for the current user with the
                                    ' _Form580 comparison kind. Only a True result leads to the
                                    ' success message and the parameter reload; a False result is
                                    ' not reported.
                                    If New ClsParameterAccess()._Update_User_By_User(-1000, ClsGlobal._CurrentUser, ClsGlobal._DataType_Compare._Form580) Then
                                        MessageBox.Show("همسان سازی با  تنظیمات مدیر سیستم با موفقیت انجام شد", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        ' Reloads the system parameters after a successful update,
                                        ' before the stage form is built below.
                                        FrmMain._load_ParameterSystem()
                                    End If
                                End If
                            End If

                        End If
                        ' The stage starts in insert state. The type flags below must be set
                        ' before _intialize.
                        Dim Stage As New FrmStage580
                        Stage._Form_State = ClsGlobal._state._insert
                        If CInt(TxtCodeType.Text) <> ClsGlobal._AllTypeHokm._BedehiKosor_All _
                            And CInt(TxtCodeType.Text) <> ClsGlobal._AllTypeHokm._MoafiatAzKosor Then
                            ' Form 580, death and change take this arm; the exemption from
                            ' deductions takes the other (the debt kinds open FrmBedhiOKosorAll).
                            Stage._Var_TypeBazneshastegi = CInt(TxtCodeType.Text)
                            Stage._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580
                        Else


                            If CInt(TxtCodeType.Text) = ClsGlobal._AllTypeHokm._BedehiKosor_All Then
                                ' Both the debt kind and the exemption kind set
                                ' _Var_TypeBazneshastegi to _None, so only _Var_Type_For_Form
                                ' tells them apart further down.
                                Stage._Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._None
                                Stage._Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor
                            Else
                                Stage._Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._None
                                Stage._Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor
                            End If

                        End If
                        ' _intialize runs after the type flags and before any field is filled. The
                        ' form 5/1 stage, by contrast, initializes last.
                        Stage._intialize()

                        ' The stage keeps the execution date in _DtEjra_Global, set right after
                        ' initialization.
                        Stage._DtEjra_Global = txtDtEjra.Text

                        ' Identity fields are copied from the person row, with empty text for
                        ' nulls.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("CMeli")) Then
                            Stage.TxtCmeli.Text = objClsPrs.Rows(0).Item("CMeli")
                        Else
                            Stage.TxtCmeli.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                            Stage.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                        Else
                            Stage.TxtCode.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                            Stage.TxtName.Text = objClsPrs.Rows(0).Item("Name")
                        Else
                            Stage.TxtName.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                            Stage.TxtFamily.Text = objClsPrs.Rows(0).Item("Family")
                        Else
                            Stage.TxtFamily.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("ShSh")) Then
                            Stage.TxtShShenasname.Text = objClsPrs.Rows(0).Item("ShSh")
                        Else
                            Stage.TxtShShenasname.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("ShMostakhdem")) Then
                            Stage.TxtShMostakhdem.Text = objClsPrs.Rows(0).Item("ShMostakhdem")
                        Else
                            Stage.TxtShMostakhdem.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("NFather")) Then
                            Stage.TxtNFather.Text = objClsPrs.Rows(0).Item("NFather")
                        Else
                            Stage.TxtNFather.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("MSodor")) Then
                            Stage.TxtMsodor.Text = objClsPrs.Rows(0).Item("MSodor")
                        Else
                            Stage.TxtMsodor.Text = String.Empty
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Mborn")) Then
                            Stage.TxtMborn.Text = objClsPrs.Rows(0).Item("Mborn")
                        Else
                            Stage.TxtMborn.Text = String.Empty
                        End If

                        ' Gender is required. When it is missing, the selection is cleared, the
                        ' user is told to correct the gender first in the edit-details form, and
                        ' the action ends.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("Jensiat")) Then
                            Stage.CmbJensiat.SelectedValue = objClsPrs.Rows(0).Item("Jensiat")
                        Else
                            Stage.CmbJensiat.SelectedIndex = -1
                            MsgBox("ابتدا جنسیت پرسنل مورد نظر را از طریق فرم ویرایش مشخصات اصلاح فرمایید!", MsgBoxStyle.Information, "هشدار")
                            ' This form closes, and Exit Sub skips both the stage form and the
                            ' closing OK assignment after the Select.
                            Close()
                            Exit Sub
                        End If


                        ' The birth date is normalized to yyyy, mm, dd joined by _Dt_Seplator. A
                        ' null stays empty.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("DtBorn")) Then
                            If IsNumeric(objClsPrs.Rows(0).Item("DtBorn")) Then
                                ' A six-digit number is read as yymmdd with "13" put in front. For
                                ' example, "450312" becomes "13" + "45", then "03", then "12",
                                ' joined by the separator.
                                If CStr(objClsPrs.Rows(0).Item("DtBorn")).Length = 6 Then
                                    Stage.txtDtBorn.Text = "13" + CStr(objClsPrs.Rows(0).Item("DtBorn")).Substring(0, 2) + ClsGlobal._Dt_Seplator.ToString
                                    Stage.txtDtBorn.Text += CStr(objClsPrs.Rows(0).Item("DtBorn")).Substring(2, 2) + ClsGlobal._Dt_Seplator.ToString
                                    Stage.txtDtBorn.Text += CStr(objClsPrs.Rows(0).Item("DtBorn")).Substring(4, 2)
                                Else
                                    ' Any other numeric length is read as yyyymmdd. For example,
                                    ' "13450312" gives "1345", "03" and "12"; fewer than eight
                                    ' characters make Substring throw.
                                    Stage.txtDtBorn.Text = CStr(objClsPrs.Rows(0).Item("DtBorn")).Substring(0, 4) + ClsGlobal._Dt_Seplator.ToString
                                    Stage.txtDtBorn.Text += CStr(objClsPrs.Rows(0).Item("DtBorn")).Substring(4, 2) + ClsGlobal._Dt_Seplator.ToString
                                    Stage.txtDtBorn.Text += CStr(objClsPrs.Rows(0).Item("DtBorn")).Substring(6, 2)
                                End If
                            Else
                                ' Text that is not numeric is kept as it is when it splits into
                                ' exactly three parts on the separator. Otherwise the fixed date
                                ' "1311/11/11" is written.
                                If CStr(objClsPrs.Rows(0).Item("DtBorn")).Split(ClsGlobal._Dt_Seplator).Length = 3 Then

                                    Stage.txtDtBorn.Text = objClsPrs.Rows(0).Item("DtBorn")
                                Else
                                    Stage.txtDtBorn.Text = "1311/11/11"
                                End If
                            End If
                        Else
                            Stage.txtDtBorn.Text = String.Empty
                        End If

                        ' The stage's person id, or -1 when null. The insurance lookup below keys
                        ' on this value.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                            Stage._Nserial = objClsPrs.Rows(0).Item("ID_TbPrs")
                        Else
                            Stage._Nserial = -1
                        End If

                        If Not IsDBNull(objClsPrs.Rows(0).Item("Status_Taahol")) Then
                            Stage.CmbTaahol.SelectedValue = objClsPrs.Rows(0).Item("Status_Taahol")
                        Else

                        End If

                        ' Only the Form 580 kind fills fund type, municipal region and insurance,
                        ' and resumes 580 history.
                        If Stage._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then
                            ' Latest 580 record for the person (_Last). Its result is the base
                            ' table of the view below.
                            Dim In_Code As New ClsTbH580Data.InfoTable
                            In_Code._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                            In_Code._Selection = ClsTbH580Data.Selection._Last
                            Dim Out_Code As ClsTbH580Data = _
                                New ClsTbH580Access()._Search(In_Code, Nothing, ClsGlobal._TypeDataBase.None, "")

                            If Not IsDBNull(objClsPrs.Rows(0).Item("TypeSandoughBazneshastegi")) Then
                                Stage.CmbBimebAZNESHASTEGI.SelectedValue = objClsPrs.Rows(0).Item("TypeSandoughBazneshastegi")
                            Else
                                ' A null fund type selects the value 1.
                                Stage.CmbBimebAZNESHASTEGI.SelectedValue = 1
                            End If

                            If Not IsDBNull(objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")) Then
                                ' Region fallback. When the current region lies strictly between
                                ' _Tehran_Shahr_EdarehKol and _Tehran_Shahr_Bazneshastegi and the
                                ' person's region is 0, the region is taken from the third and
                                ' fourth digits of the current region code. For example, a code of
                                ' 1107 gives "07", which is 7.
                                If ClsGlobal._CurrentMantaghe > ClsGlobal._Manategh._Tehran_Shahr_EdarehKol _
                                 And ClsGlobal._CurrentMantaghe < ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi And
                                         IIf(IsDBNull(objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")), 0, objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")) = 0 Then
                                    Stage.CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CInt(ClsGlobal._CurrentMantaghe).ToString.Substring(2, 2))
                                Else
                                    Stage.CmbRegionShahrdari_TbPrs.SelectedValue = objClsPrs.Rows(0).Item("RegionShahrdari_TbPrs")
                                End If

                            Else
                                ' A null region follows the same digit rule inside that range;
                                ' outside it, no region is selected (-1).
                                If ClsGlobal._CurrentMantaghe > ClsGlobal._Manategh._Tehran_Shahr_EdarehKol _
                                 And ClsGlobal._CurrentMantaghe < ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                                    Stage.CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CInt(ClsGlobal._CurrentMantaghe).ToString.Substring(2, 2))
                                Else
                                    Stage.CmbRegionShahrdari_TbPrs.SelectedIndex = -1
                                End If

                            End If


                            ' A null life-insurance flag unchecks the box.
                            If Not IsDBNull(objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")) Then
                                Stage.CkbInsuranceOmr_TbPrs.Checked = objClsPrs.Rows(0).Item("InsuranceOmr_TbPrs")
                            Else
                                Stage.CkbInsuranceOmr_TbPrs.Checked = False
                            End If


                            ' Insurance rows for Stage._Nserial are read with no selection value.
                            ' The last row returned supplies the amounts, and null amounts become
                            ' 0.
                            Dim ClsTbInsuranceINstance As New ClsTbInsuranceData.InfoTable
                            ClsTbInsuranceINstance._ID_TbPrs = Stage._Nserial
                            Dim objClsTbInsuranceOUTInstance As ClsTbInsuranceData = _
                                New ClsTbInsuranceAccess().Search_ClsTbInsuranceData(ClsTbInsuranceINstance, ClsGlobal._TypeDataBase.None, "")
                            If objClsTbInsuranceOUTInstance.Rows.Count <> 0 Then

                                ' Rows.Count - 1 is the last row returned. For example, with three
                                ' rows index 2 is used.
                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("One_TbInsurance")) Then
                                    Stage.NumOne_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("One_TbInsurance")
                                Else
                                    Stage.NumOne_TbInsurance.Value = 0
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("Two_TbInsurance")) Then
                                    Stage.NumTwo_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("Two_TbInsurance")
                                Else
                                    Stage.NumTwo_TbInsurance.Value = 0
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("Three_TbInsurance")) Then
                                    Stage.NumThree_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("Three_TbInsurance")
                                Else
                                    Stage.NumThree_TbInsurance.Value = 0
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("Primary_TbInsurance")) Then
                                    Stage.NumPrimary_TbInsurance.Value = objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("Primary_TbInsurance")
                                Else
                                    Stage.NumPrimary_TbInsurance.Value = 0
                                End If

                                If Not IsDBNull(objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("ID_TbInsurance")) Then
                                    Stage._Nserial_Insurance = objClsTbInsuranceOUTInstance.Rows(objClsTbInsuranceOUTInstance.Rows.Count - 1).Item("ID_TbInsurance")
                                Else
                                    ' -1 marks the stage as having no insurance record.
                                    Stage._Nserial_Insurance = -1
                                End If

                            Else
                                ' With no insurance row, the temporary table is read by national
                                ' code. CLng needs the code to be digits, so a code that is not
                                ' numeric skips this read.
                                If IsNumeric(Stage.TxtCmeli.Text) Then
                                    Dim ClsTbTempInsuranceINstance As New ClsTbTempInsuranceData.InfoTable
                                    ClsTbTempInsuranceINstance._CodeNational_TbTempInsurance = CLng(Stage.TxtCmeli.Text)
                                    ' The database kind passed depends on the current one: network
                                    ' or local SQL Express give None, any other kind gives
                                    ' FromTemp. Or evaluates both comparisons.
                                    Dim objClsTbTempInsuranceOUTInstance As ClsTbTempInsuranceData = _
                                        New ClsTbTempInsuranceAccess().Search_ClsTbTempInsuranceData(ClsTbTempInsuranceINstance, CType(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), ClsGlobal._TypeDataBase), "")
                                    ' Only a single match is used. Null amounts keep the values
                                    ' the stage already holds.
                                    If objClsTbTempInsuranceOUTInstance.Rows.Count = 1 Then
                                        If Not IsDBNull(objClsTbTempInsuranceOUTInstance.Rows(0).Item("Primary_TbTempInsurance")) Then
                                            Stage.NumPrimary_TbInsurance.Value = objClsTbTempInsuranceOUTInstance.Rows(0).Item("Primary_TbTempInsurance")
                                        End If

                                        If Not IsDBNull(objClsTbTempInsuranceOUTInstance.Rows(0).Item("One_TbTempInsurance")) Then
                                            Stage.NumOne_TbInsurance.Value = objClsTbTempInsuranceOUTInstance.Rows(0).Item("One_TbTempInsurance")
                                        End If

                                        If Not IsDBNull(objClsTbTempInsuranceOUTInstance.Rows(0).Item("Two_TbTempInsurance")) Then
                                            Stage.NumTwo_TbInsurance.Value = objClsTbTempInsuranceOUTInstance.Rows(0).Item("Two_TbTempInsurance")
                                        End If

                                        If Not IsDBNull(objClsTbTempInsuranceOUTInstance.Rows(0).Item("Three_TbTempInsurance")) Then
                                            Stage.NumThree_TbInsurance.Value = objClsTbTempInsuranceOUTInstance.Rows(0).Item("Three_TbTempInsurance")
                                        End If

                                    End If
                                End If

                            End If

                            ' DV wraps the last-record result. The same In_Code is then switched
                            ' to _SelectNext with the execution date, to count 580 records after
                            ' that date.
                            Dim DV As New DataView
                            DV.Table = Out_Code
                            In_Code._Selection = ClsTbH580Data.Selection._SelectNext
                            In_Code._dtEjra = txtDtEjra.Text
                            Dim Out_Code_Next As ClsTbH580Data = New ClsTbH580Access()._Search(In_Code, Nothing, ClsGlobal._TypeDataBase.None, "")
                            ' The same two flags as in the form 5/1 arm: no later records, or the
                            ' user agrees to delete them.
                            Dim IsNextHistory_Empty As Boolean = Out_Code_Next.Rows.Count = 0
                            Dim IsActionForLastRow As Boolean = True

                            ' Later records trigger the same warning as in the form 5/1 arm. No
                            ' means the stage is filled from the person row only.
                            If Out_Code_Next.Rows.Count <> 0 Then
                                ' بعد از تاريخ
                                If MsgBox("بعد از تاريخ " & txtDtEjra.Text & " تعداد " & Out_Code_Next.Rows.Count & " رويداد ثبت گرديده است . در صورت ادامه رويدادهاي بعدي حذف مي گردند. آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                    IsActionForLastRow = True
                                Else
                                    IsActionForLastRow = False
                                End If
                            End If

                            If IsNextHistory_Empty Or IsActionForLastRow Then
                                If DV.Count <> 0 Then


                                    ' آخرين رکورد 5
                                    DV.RowFilter = "Status_TbH580=" & ClsGlobal._StateHokm._Pish
                                    ' DV.Count <> 1 covers both zero and several _Pish rows. With
                                    ' several, For II = 0 To Count - 2 deletes all but the last in
                                    ' view order: three rows delete indexes 0 and 1 and keep 2.
                                    ' With zero, the loop runs from 0 to -2 and does nothing.
                                    If DV.Count <> 1 Then

                                        For II As Integer = 0 To DV.Count - 2
                                            Call New ClsTbH580Access()._Delete(DV.Item(II).Item("ID_TbH580"))
                                        Next
                                        In_Code._Selection = ClsTbH580Data.Selection._Last
                                        ' After deleting, the person's latest records are read
                                        ' again with _Last, and DV switches to that fresh table.
                                        In_Code._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))

                                        DV.Table = New ClsTbH580Access()._Search(In_Code, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    End If

                                    ' The _Pish filter is set again on the refreshed table before
                                    ' counting.
                                    DV.RowFilter = "Status_TbH580=" & ClsGlobal._StateHokm._Pish
                                    If DV.Count = 1 Then

                                        ' One _Pish record is loaded with False. The type passed
                                        ' is always SanavateErfaghiyan, and the person row goes
                                        ' along.
                                        _Fill_FormStage580_History(Stage, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)

                                    Else
                                        DV.RowFilter = "Status_TbH580=" & ClsGlobal._StateHokm._Pish
                                        If DV.Count = 1 Then
                                            Stage._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                            _Fill_FormStage580_History(Stage, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)

                                        Else
                                            DV.RowFilter = "Status_TbH580=" & ClsGlobal._StateHokm._New
                                            ' One _New record: the user is asked whether to
                                            ' continue, since another form 580 is registered. Zero
                                            ' or several _New records use the person row.
                                            If DV.Count = 1 Then
                                                If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم 580 ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                                    Stage._Status_TbH580 = ClsGlobal._StateHokm._New
                                                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909
                                                        ' In the _Tehran_Shahr_Bazneshastegi region the
                                                        ' record's own Type_TbH580 is loaded directly.
                                                        ' Elsewhere the user chooses between editing the
                                                        ' last issued form and the person row.
                                                        _Fill_FormStage580_History(Stage, DV, True, DV.Item(0).Item("Type_TbH580"), objClsPrs)
                                                    Else
                                                        If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                                            _Fill_FormStage580_History(Stage, DV, True, DV.Item(0).Item("Type_TbH580"), objClsPrs)
                                                        Else
                                                            _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                                        End If
                                                    End If
                                                Else
                                                    _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                                End If
                                            Else
                                                _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                            End If
                                        End If
                                    End If
                                Else
                                    ' No 580 record at all: the person row fills the stage.
                                    _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                End If
                            Else
                                If objClsPrs.Rows.Count <> 0 Then


                                End If
                                ' The user kept the later records, so the stage is filled from the
                                ' person row only.
                                _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                            End If

                        ElseIf Stage._Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Then
                            ' Debt kind: headers of the Erfaghi_Janbazan_FarzandShahid debt type
                            ' are read from the view for the person, with the None selection.
                            Dim In_Info As New ClsTbHBedehiKosor_JanbazanView.infoTable
                            In_Info._ID_TBPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                            In_Info._Selection = ClsTbHBedehiKosor_JanbazanView.Selection.None
                            In_Info._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                            Dim Out_Info As ClsTbHBedehiKosor_JanbazanView = New ClsTbHBedehiKosorAccess()._SearchView_ClsTbHBedehiKosor_JanbazanView(In_Info, Nothing, Nothing)
                            Dim DV As New DataView
                            DV.Table = Out_Info

                            If DV.Count <> 0 Then

                                ' آخرين رکورد 5
                                DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish
                                ' Surplus _Pish rows are deleted on the current database, all but
                                ' the last as in the 580 path. The view is then read again with
                                ' the same InfoTable.
                                If DV.Count <> 1 Then

                                    For II As Integer = 0 To DV.Count - 2
                                        Call New ClsTbHBedehiKosorAccess()._Delete(ClsGlobal._Current_DataBase, DV.Item(II).Item("ID_TbHBedehiKosor"))
                                    Next
                                    DV.Table = New ClsTbHBedehiKosorAccess()._SearchView_ClsTbHBedehiKosor_JanbazanView(In_Info, Nothing, Nothing)
                                End If

                                DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish
                                If DV.Count = 1 Then
                                    ' One _Pish record fills the stage through the debt-specific
                                    ' loader, with False and SanavateErfaghiyan.
                                    _Fill_FormStage580_BedehiKosor_SanavatErfaghi_Janbazan(Stage, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)

                                Else
                                    DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish
                                    If DV.Count = 1 Then
                                        Stage._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                        _Fill_FormStage580_BedehiKosor_SanavatErfaghi_Janbazan(Stage, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)

                                    Else
                                        DV.RowFilter = "Status=" & ClsGlobal._StateHokm._New
                                        If DV.Count = 1 Then
                                            ' One _New record: the user is asked whether to
                                            ' continue, since another deduction-debt form exists.
                                            ' Yes loads it with its own Type_Bedhi.
                                            If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم بدهی کسور ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                                Stage._Status_TbH580 = ClsGlobal._StateHokm._New
                                                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909
                                                    _Fill_FormStage580_BedehiKosor_SanavatErfaghi_Janbazan(Stage, DV, True, DV.Item(0).Item("Type_Bedhi"), objClsPrs)
                                                Else
                                                    If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                                        _Fill_FormStage580_BedehiKosor_SanavatErfaghi_Janbazan(Stage, DV, True, DV.Item(0).Item("Type_Bedhi"), objClsPrs)
                                                    Else
                                                        _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                                    End If
                                                End If
                                            Else
                                                _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                            End If
                                        Else
                                            _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                        End If
                                    End If
                                End If
                            Else
                                _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                            End If
                        ElseIf Stage._Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then
                            ' Exemption kind: every exemption record of the person, with the _None
                            ' selection.
                            Dim In_Info As New ClsTbHMoafiatAzKosorData.infoTable
                            In_Info._ID_TBPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                            In_Info._Selection = ClsTbHMoafiatAzKosorData._selection._None
                            Dim Out_Info As ClsTbHMoafiatAzKosorData = New ClsTbHMoafiatAzKosorAccess()._Search(In_Info, ClsGlobal._TypeDataBase.None, "")
                            Dim DV As New DataView
                            DV.Table = Out_Info

                            If DV.Count <> 0 Then

                                ' آخرين رکورد 5
                                DV.RowFilter = "Status_TbHMoafiatAzKosor=" & ClsGlobal._StateHokm._Pish
                                ' Surplus _Pish rows are deleted, leaving the last, and the
                                ' records are read again.
                                If DV.Count <> 1 Then

                                    For II As Integer = 0 To DV.Count - 2
                                        Call New ClsTbHMoafiatAzKosorAccess()._Delete(ClsGlobal._Current_DataBase, DV.Item(II).Item("ID_TbHMoafiatAzKosor"))
                                    Next
                                    DV.Table = New ClsTbHMoafiatAzKosorAccess()._Search(In_Info, ClsGlobal._TypeDataBase.None, "")
                                End If

                                DV.RowFilter = "Status_TbHMoafiatAzKosor=" & ClsGlobal._StateHokm._Pish
                                If DV.Count = 1 Then
                                    ' One _Pish record fills the stage through the exemption
                                    ' loader, with False and SanavateErfaghiyan.
                                    _Fill_FormStage580_MoafiatAzKosor(Stage, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)

                                Else
                                    DV.RowFilter = "Status_TbHMoafiatAzKosor=" & ClsGlobal._StateHokm._Pish
                                    If DV.Count = 1 Then
                                        Stage._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                        _Fill_FormStage580_MoafiatAzKosor(Stage, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)

                                    Else
                                        DV.RowFilter = "Status_TbHMoafiatAzKosor=" & ClsGlobal._StateHokm._New
                                        If DV.Count = 1 Then
                                            If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم بدهی کسور ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                                Stage._Status_TbH580 = ClsGlobal._StateHokm._New
                                                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909
                                                    ' Resuming a _New exemption passes 0 as the type
                                                    ' argument rather than a stored type.
                                                    _Fill_FormStage580_MoafiatAzKosor(Stage, DV, True, 0, objClsPrs)
                                                Else
                                                    If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                                        _Fill_FormStage580_MoafiatAzKosor(Stage, DV, True, 0, objClsPrs)
                                                    Else
                                                        _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                                    End If
                                                End If
                                            Else
                                                _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                            End If
                                        Else
                                            _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                                        End If
                                    End If
                                End If
                            Else
                                _Fill_FormStage580_ClsPrs(Stage, objClsPrs)
                            End If
                        End If

                        'OK
                        Me.Hide()
                        ' Same modal pattern: OK closes this form, anything else shows it again.
                        Stage.StartPosition = FormStartPosition.Manual
                        Stage.Location = New Point(0, 0)
                        Stage.WindowState = FormWindowState.Maximized

                        If Stage.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Me.Close()
                        Else
                            Me.Show()
                        End If

                    Else
                        ' Shown when the licence gate fails: the message says permission to issue
                        ' a decree on the chosen date is not activated in the software. It differs
                        ' from the access message of other arms.
                        MsgBox("مجوز صدور حکم در تاریخ مورد نظر در نرم افزار فعال نشده است", MsgBoxStyle.OkOnly, "هشدار")
                    End If

                ' IIf(True, 0, x) always yields 0; both operands are evaluated, but True selects
                ' the first. Every value in this list is therefore 0, and the arm takes a code of
                ' 0 that no earlier arm lists.
                Case IIf(True, 0, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi), _
                    IIf(True, 0, ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris), _
                    IIf(True, 0, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande), _
                    IIf(True, 0, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501)
                    ' Licence gate on the execution date, the same yyyymmdd rule as the other
                    ' arms.
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) And txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then
                        ' FrmBedhiOKosorStage edits one deduction-debt form; the execution date is
                        ' passed first.
                        Dim NewFerest As New FrmBedhiOKosorStage
                        NewFerest._DtEjra = txtDtEjra.Text

                        ' The law period comes from comparing date text. Zero-padded yyyy/mm/dd
                        ' strings sort in date order, so for example "1369/12/29" < "1370/01/01"
                        ' gives Before70, "1375/04/01" gives Hamahang, and "1390/01/01" gives
                        ' Khadamat with the group label changed to "job class:".
                        If txtDtEjra.Text < "1370/01/01" Then
                            NewFerest._Var_TypeGhanon = ClsGlobal._TypeGhanon.Before70
                        Else
                            If txtDtEjra.Text < "1388/01/01" Then '_Var_Shoghli Faghat az 88
                                NewFerest._Var_TypeGhanon = ClsGlobal._TypeGhanon.Hamahang
                            Else
                                NewFerest._Var_TypeGhanon = ClsGlobal._TypeGhanon.Khadamat
                                NewFerest.LblGoroh.Text = "طبقه شغلی:"
                            End If
                        End If
                        ' The search type and the form's debt type are set together for
                        ' Hagh_Tadris, Erfaghi_Razmande and GhirRasmi_Sarbazi_After_14030501. Any
                        ' other selection searches GhirRasmi_TamamVaght and leaves the form's type
                        ' untouched.
                        Dim In_Info As New ClsTbHBedehiKosorData.infoTable

                        ' This arm reads CmbTypeHokm.SelectedValue rather than the code text that
                        ' chose the arm.
                        If CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris Then
                            NewFerest._Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                            In_Info._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande Then
                            NewFerest._Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                            In_Info._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501 Then
                            NewFerest._Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                            In_Info._Type_Bedhi = ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                        Else

                            In_Info._Type_Bedhi = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                        End If


                        ' The person id is set only when present; otherwise the InfoTable keeps
                        ' its default value.
                        If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                            In_Info._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                        End If
                        ' The search result is kept in Out_Info, and In_Info is replaced by a
                        ' blank object so the later save writes only the fields it sets.
                        Dim Out_Info As ClsTbHBedehiKosorData = New ClsTbHBedehiKosorAccess()._Search(In_Info, ClsGlobal._TypeDataBase.None, "")
                        In_Info = New ClsTbHBedehiKosorData.infoTable
                        ' Year, month and day totals over the form's grid rows, filled after the
                        ' dialog returns OK.
                        Dim Calc_Income_Month_i As Integer = 0
                        Dim Calc_Bardasht_Month_i As Integer = 0
                        Dim Calc_Bardasht_Year_i As Integer = 0
                        Dim Calc_Bardasht_Day_i As Integer = 0
                        Dim Nserial_HBedehiKosor As Long = 0
                        Dim DV As New DataView
                        DV.Table = Out_Info
                        ' Looks for _New records. A type clause is appended only for the combo
                        ' values listed; any other selection counts every _New record of the
                        ' person.
                        DV.RowFilter = "Status=" & ClsGlobal._StateHokm._New
                        If CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi Then
                            DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris Then
                            DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande Then
                            DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii Then
                            DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat Then
                            DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan Then
                            DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        End If
                        ' Stays True unless the user declines the question about another
                        ' registered deduction-debt form. A False value skips the whole edit.
                        Dim Action_Add_BedehiKosor As Boolean = True
                        If DV.Count <> 0 Then
                            Action_Add_BedehiKosor = MsgBox("فرم بدهی كسور دیگری در سیستم ثبت گردیده است . آیا می خواهید ادامه دهید؟", _
                                                        MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes
                        End If
                        If Action_Add_BedehiKosor Then
                            ' The child shows the execution date read-only, then _intialize runs
                            ' before the identity fields are filled.
                            NewFerest.TxtEjraHokm.ReadOnly = True
                            NewFerest.TxtEjraHokm.Text = txtDtEjra.Text
                            NewFerest._intialize()


                            If IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                                NewFerest.TxtName.Text = String.Empty
                            Else
                                ' Text from the person row passes through _FixFarsi before
                                ' display. Nulls give empty text.
                                NewFerest.TxtName.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Name"))
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                                NewFerest.TxtFamily.Text = String.Empty
                            Else
                                NewFerest.TxtFamily.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Family"))
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("NFather")) Then
                                NewFerest.TxtNFather.Text = String.Empty
                            Else
                                NewFerest.TxtNFather.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("NFather"))
                            End If
                            If IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                                NewFerest.TxtCode.Text = String.Empty
                            Else
                                NewFerest.TxtCode.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Code"))
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("DtBorn")) Then
                                NewFerest.TxtDtBorn.Text = String.Empty
                            Else
                                NewFerest.TxtDtBorn.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("DtBorn"))
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("MSodor")) Then
                                NewFerest.TxtMSodor.Text = String.Empty
                            Else
                                NewFerest.TxtMSodor.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("MSodor"))
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("Mborn")) Then
                                NewFerest.TxtMborn.Text = String.Empty
                            Else
                                NewFerest.TxtMborn.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Mborn"))
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("ShSh")) Then
                                NewFerest.TxtShSh.Text = String.Empty
                            Else
                                NewFerest.TxtShSh.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("ShSh"))
                            End If

                            ' A null employment type clears the combo selection.
                            If IsDBNull(objClsPrs.Rows(0).Item("TypeEstekhdam")) Then
                                NewFerest.CmbTypeEstestekhdam.SelectedIndex = -1
                            Else
                                NewFerest.CmbTypeEstestekhdam.SelectedValue = objClsPrs.Rows(0).Item("TypeEstekhdam")
                            End If

                            If IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                                NewFerest._Id_Prs = -1
                            Else
                                ' The person id also goes through _FixFarsi before being stored,
                                ' or is -1 when null.
                                NewFerest._Id_Prs = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("ID_TbPrs"))
                            End If

                            ' The filter changes to the _Pish status alone. The first such record
                            ' supplies the decree, person and header ids.
                            DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish
                            If DV.Count <> 0 Then
                                If Not IsDBNull(DV.Item(0).Item("ID_TbHokms")) Then
                                    NewFerest._Nserial_Hokm = DV.Item(0).Item("ID_TbHokms")
                                Else
                                    NewFerest._Nserial_Hokm = -1
                                End If
                                If Not IsDBNull(DV.Item(0).Item("ID_TBPrs")) Then
                                    NewFerest._Id_Prs = DV.Item(0).Item("ID_TBPrs")
                                Else
                                    NewFerest._Id_Prs = -1
                                End If
                                If Not IsDBNull(DV.Item(0).Item("ID_TbHBedehiKosor")) Then
                                    NewFerest._Nserial = DV.Item(0).Item("ID_TbHBedehiKosor")
                                Else
                                    NewFerest._Nserial = -1
                                End If

                                ' Execution dates that differ may change the law period. In that
                                ' case the grid is reset to an empty ClsTbItemHokm and _Calc_Hokm
                                ' runs.
                                If Not IsDBNull(DV.Item(0).Item("Dt_HBedehiKosor")) Then
                                    If DV.Item(0).Item("Dt_HBedehiKosor") <> txtDtEjra.Text Then
                                        ' Resets when the new date falls before 1370 and the
                                        ' stored one does not. It also resets when the new date is
                                        ' before 1388 and the stored one after, when the stored
                                        ' date is before 1370, or when it is before 1388. For
                                        ' example, stored "1385/06/01" with new "1390/01/01"
                                        ' matches the last test; stored "1392/01/01" with new
                                        ' "1395/01/01" keeps the grid.
                                        If txtDtEjra.Text < "1370/01/01" AndAlso DV.Item(0).Item("Dt_HBedehiKosor") >= "1370/01/01" Then

                                            NewFerest.GrdinfoHokm.DataSource = New ClsTbItemHokm
                                        ElseIf (txtDtEjra.Text < "1388/01/01" AndAlso DV.Item(0).Item("Dt_HBedehiKosor") > "1388/01/01") Or DV.Item(0).Item("Dt_HBedehiKosor") < "1370/01/01" Then
                                            NewFerest.GrdinfoHokm.DataSource = New ClsTbItemHokm
                                        ElseIf DV.Item(0).Item("Dt_HBedehiKosor") < "1388/01/01" Then 'goroohe shoghli faghat ta 88
                                            NewFerest.GrdinfoHokm.DataSource = New ClsTbItemHokm
                                        End If
                                        ' _Calc_Hokm runs whenever the dates differ, whether or
                                        ' not the grid was reset.
                                        NewFerest._Calc_Hokm()
                                    End If
                                End If
                            Else
                                ' With no _Pish record, a single _New record supplies temporary
                                ' ids (_Nserial_Hokm_Temp, _Nserial_Temp) instead of the main
                                ' ones.
                                DV.RowFilter = "Status=" & ClsGlobal._StateHokm._New
                                If DV.Count = 1 Then
                                    If Not IsDBNull(DV.Item(0).Item("ID_TbHokms")) Then
                                        NewFerest._Nserial_Hokm_Temp = DV.Item(0).Item("ID_TbHokms")
                                    Else
                                        NewFerest._Nserial_Hokm_Temp = -1
                                    End If
                                    If Not IsDBNull(DV.Item(0).Item("ID_TBPrs")) Then
                                        NewFerest._Id_Prs = DV.Item(0).Item("ID_TBPrs")
                                    Else
                                        NewFerest._Id_Prs = -1
                                    End If
                                    If Not IsDBNull(DV.Item(0).Item("ID_TbHBedehiKosor")) Then
                                        NewFerest._Nserial_Temp = DV.Item(0).Item("ID_TbHBedehiKosor")
                                    Else
                                        NewFerest._Nserial = -1
                                    End If
                                End If

                                ' The same date-driven grid reset and recalculation, applied to
                                ' the single _New record.
                                If DV.Count = 1 Then
                                    If Not IsDBNull(DV.Item(0).Item("Dt_HBedehiKosor")) Then
                                        If DV.Item(0).Item("Dt_HBedehiKosor") <> txtDtEjra.Text Then
                                            If txtDtEjra.Text < "1370/01/01" AndAlso DV.Item(0).Item("Dt_HBedehiKosor") >= "1370/01/01" Then

                                                NewFerest.GrdinfoHokm.DataSource = New ClsTbItemHokm
                                            ElseIf (txtDtEjra.Text < "1388/01/01" AndAlso DV.Item(0).Item("Dt_HBedehiKosor") > "1388/01/01") Or DV.Item(0).Item("Dt_HBedehiKosor") < "1370/01/01" Then
                                                NewFerest.GrdinfoHokm.DataSource = New ClsTbItemHokm
                                            ElseIf DV.Item(0).Item("Dt_HBedehiKosor") < "1388/01/01" Then 'goroohe shoghli faghat ta 88
                                                NewFerest.GrdinfoHokm.DataSource = New ClsTbItemHokm
                                            End If
                                            NewFerest._Calc_Hokm()
                                        End If
                                    End If
                                End If

                            End If

                            ' On OK the year, month and day columns are summed over all grid rows,
                            ' skipping nulls. For example, rows (1, 2, 10) and (0, 11, 25) give 1,
                            ' 13 and 35 before Sum_Sanavat.
                            If NewFerest.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim _Row_Index As Integer = 0
                                While _Row_Index < NewFerest.GrdInfo.RecordCount And Action_Add_BedehiKosor
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value) Then
                                        Calc_Bardasht_Year_i += NewFerest.GrdInfo.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value) Then
                                        Calc_Bardasht_Month_i += NewFerest.GrdInfo.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value
                                    End If

                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value) Then
                                        Calc_Bardasht_Day_i += NewFerest.GrdInfo.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value
                                    End If


                                    _Row_Index += 1
                                End While
                                ' Sum_Sanavat receives the three totals and 1. The header then
                                ' stores these variables as they stand after the call.
                                ClsGlobal.Sum_Sanavat(Calc_Bardasht_Year_i, Calc_Bardasht_Month_i, Calc_Bardasht_Day_i, 1)
                                'Add Bedehi Kosor To Database
                                'Add To TbHBedehi
                                In_Info._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                                ' Each written column is paired with an _Update_* flag set to
                                ' _Yes. The share amount comes from _Sum_Hoghogh, and the status
                                ' is _Pish.
                                In_Info._ID_TbHokms = NewFerest._Nserial_Hokm
                                In_Info._sal = Calc_Bardasht_Year_i
                                In_Info._Update_sal = ClsGlobal._Updated._Yes
                                In_Info._mah = Calc_Bardasht_Month_i
                                In_Info._Update_mah = ClsGlobal._Updated._Yes
                                In_Info._roz = Calc_Bardasht_Day_i
                                In_Info._Update_roz = ClsGlobal._Updated._Yes
                                In_Info._Mabna = NewFerest.NumMabna.Text
                                In_Info._Update_Mabna = ClsGlobal._Updated._Yes
                                In_Info._Sahm_Mostakhdem = NewFerest.NumBedhiMos.Text
                                In_Info._Update_Sahm_Mostakhdem = ClsGlobal._Updated._Yes
                                In_Info._Sahm_Mostakhdem_H = NewFerest._Sum_Hoghogh
                                In_Info._Update_Sahm_Mostakhdem_H = ClsGlobal._Updated._Yes
                                In_Info._Status = ClsGlobal._StateHokm._Pish
                                In_Info._Update_Status = ClsGlobal._Updated._Yes
                                In_Info._Type_Bedhi = NewFerest._Var_TypeBedehiKosor
                                ' A header id of -1 means insert, and _Insert returns the new id.
                                ' Otherwise the header is updated; a failed update sets -1 and
                                ' turns the flag off, so no detail rows are written.
                                Nserial_HBedehiKosor = NewFerest._Nserial
                                In_Info._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                In_Info._ID_TbHokms = NewFerest._Nserial_Hokm
                                In_Info._ID_TBUser = ClsGlobal._CurrentUser
                                In_Info._DtEjra_TbHBedehiKosor = NewFerest._DtEjra
                                If Nserial_HBedehiKosor = -1 Then
                                    Nserial_HBedehiKosor = New ClsTbHBedehiKosorAccess()._Insert(In_Info, ClsGlobal._TypeDataBase.None, "")
                                Else
                                    If Not New ClsTbHBedehiKosorAccess()._Update(In_Info, ClsGlobal._TypeDataBase.None, "") Then
                                        Nserial_HBedehiKosor = -1
                                        Action_Add_BedehiKosor = False
                                    End If
                                End If


                                ' Detail rows: each grid row is looked up by header id and its own
                                ' ID_TbDBedehiKosor. It is inserted when not found and updated
                                ' otherwise, with the current date as the registration date.
                                _Row_Index = 0
                                While _Row_Index < NewFerest.GrdInfo.RecordCount And Action_Add_BedehiKosor
                                    Dim In_DBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                    In_DBedehiKosor._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                    In_DBedehiKosor._ID_TbDBedehiKosor = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("ID_TbDBedehiKosor").Value
                                    Dim New_All_DBedehi As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(In_DBedehiKosor, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    In_DBedehiKosor._Dt_Register = ClsGlobal._CurrentDate
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("Dt_Sodor_Govahi").Value) Then
                                        In_DBedehiKosor._Dt_Sodor_Govahi = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("Dt_Sodor_Govahi").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("DtEnd").Value) Then
                                        In_DBedehiKosor._DtEnd = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("DtEnd").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("DtStart").Value) Then
                                        In_DBedehiKosor._DtStart = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("DtStart").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value) Then
                                        In_DBedehiKosor._mah_TbDBedehiKosor = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value) Then
                                        In_DBedehiKosor._roz_TbDBedehiKosor = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value) Then
                                        In_DBedehiKosor._sal_TbDBedehiKosor = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("Sn_Govahi").Value) Then
                                        In_DBedehiKosor._Sn_Govahi = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("Sn_Govahi").Value
                                    End If
                                    If Not IsDBNull(NewFerest.GrdInfo.GetRow(_Row_Index).Cells("Type").Value) Then
                                        In_DBedehiKosor._Type = NewFerest.GrdInfo.GetRow(_Row_Index).Cells("Type").Value
                                    End If
                                    If New_All_DBedehi.Rows.Count = 0 Then
                                        ' _Insert returning -1 counts as failure. The flag goes
                                        ' False and the loop stops at the next check.
                                        If New ClsTbDBedehiKosorAccess()._Insert(In_DBedehiKosor, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                            Action_Add_BedehiKosor = False
                                        End If
                                    Else
                                        ' The update result replaces the flag, so one failed
                                        ' update stops the remaining rows.
                                        Action_Add_BedehiKosor = New ClsTbDBedehiKosorAccess()._Update(In_DBedehiKosor)
                                    End If

                                    _Row_Index += 1
                                End While
                                ' When _BedehiKosor_Print_Pish is on, a preview report is built
                                ' from the _NotLogged detail view of the saved header.
                                If ClsGlobal._BedehiKosor_Print_Pish Then
                                    Dim RptPishBedehiKosor1 As New RptPishBedehiKosor
                                    Dim ClsTbDBedehiKosorView_infoInstance As New ClsTbDBedehiKosorView.infoTable
                                    ClsTbDBedehiKosorView_infoInstance._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                    ClsTbDBedehiKosorView_infoInstance._Selection = ClsTbDBedehiKosorView.Selection.NotLogged
                                    Dim objClsTbDBedehiKosorView As ClsTbDBedehiKosorView = New ClsTbDBedehiKosorAccess()._SearchView(ClsTbDBedehiKosorView_infoInstance, Nothing, Nothing)

                                    ' Code columns are replaced by display strings: Madrak, Type
                                    ' (formatted with True) and TypeEstekhdam. Nulls are skipped.
                                    For III As Integer = 0 To objClsTbDBedehiKosorView.Rows.Count - 1

                                        If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III).Item("Madrak")) Then
                                            objClsTbDBedehiKosorView.Rows(III).Item("Madrak") = ClsGlobal.GetString_Madrak_View(objClsTbDBedehiKosorView.Rows(III).Item("Madrak"))
                                        End If
                                        If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III).Item("Type")) Then
                                            objClsTbDBedehiKosorView.Rows(III).Item("Type") = ClsGlobal.GetString_TypeGovahiBedehiKosor(objClsTbDBedehiKosorView.Rows(III).Item("Type"), True)
                                        End If
                                        If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III).Item("TypeEstekhdam")) Then
                                            objClsTbDBedehiKosorView.Rows(III).Item("TypeEstekhdam") = ClsGlobal.GetString_TypeEstekhdam(objClsTbDBedehiKosorView.Rows(III).Item("TypeEstekhdam"))
                                        End If
                                    Next

                                    ' Pads the view to three rows by copying sal, mah and roz from
                                    ' the previous row. With one row, the loop runs for 1 and 2
                                    ' and adds two copies; with two rows, it adds one; with three
                                    ' or more, it does not run. An empty view adds nothing.
                                    Dim Rows_Before_Padding As Integer = objClsTbDBedehiKosorView.Rows.Count
                                    For III As Integer = objClsTbDBedehiKosorView.Rows.Count To 2
                                        Dim Nrow As DataRow = objClsTbDBedehiKosorView.NewRow
                                        If objClsTbDBedehiKosorView.Rows.Count <> 0 Then
                                            If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III - 1).Item("sal")) Then
                                                Nrow("sal") = objClsTbDBedehiKosorView.Rows(III - 1).Item("sal")
                                            End If
                                            If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III - 1).Item("mah")) Then
                                                Nrow("mah") = objClsTbDBedehiKosorView.Rows(III - 1).Item("mah")
                                            End If
                                            If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III - 1).Item("roz")) Then
                                                Nrow("roz") = objClsTbDBedehiKosorView.Rows(III - 1).Item("roz")
                                            End If
                                            objClsTbDBedehiKosorView.Rows.Add(Nrow)
                                        End If
                                    Next
                                    ' When exactly one real row existed, the year before the
                                    ' slash, Chr(47), in its DtEjra is checked. Below 1370, Maghta
                                    ' is cleared on every row, padded copies included.
                                    If Rows_Before_Padding = 1 Then
                                        Dim Ejra_Char() As Char = {Chr(47)}
                                        Dim Ejra As String = objClsTbDBedehiKosorView.Rows(0).Item("DtEjra")
                                        If CLng(Ejra.Split(Ejra_Char)(0)) < 1370 Then
                                            For III As Integer = 0 To objClsTbDBedehiKosorView.Rows.Count - 1
                                                objClsTbDBedehiKosorView.Rows(III).Item("Maghta") = String.Empty

                                            Next
                                        End If

                                    End If

                                    ' The report gets the view and the institution-name parameter
                                    ' for the current region.
                                    RptPishBedehiKosor1.SetDataSource(objClsTbDBedehiKosorView)
                                    RptPishBedehiKosor1.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, CType(ClsGlobal._CurrentMantaghe, ClsGlobal._Manategh)))

                                    Dim FrmPrint1 As New FrmPrint
                                    FrmPrint1.CrsViw.ReportSource = RptPishBedehiKosor1
                                    FrmPrint1.ShowDialog()
                                    ' After the viewer closes, the report is closed and the viewer
                                    ' disposed.
                                    RptPishBedehiKosor1.Close()
                                    FrmPrint1.Dispose()
                                End If

                            End If

                            ' Runs whether or not the child returned OK. If the user declined the
                            ' duplicate question, this is skipped and the closing OK assignment
                            ' after the Select closes the form instead.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Case IIf(True, 0, ClsGlobal._AllTypeHokm._Register_Hagh_Tadris)

                    ' On a _Local database the user sees only an "in progress" message. Other
                    ' databases open FrmCalcPeriod for the person, and its result is not used.
                    If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then

                        MsgBox("در دست اقدام", MsgBoxStyle.Information, "")
                    Else
                        Dim Frm_CalcPeriod As New FrmCalcPeriod
                        Frm_CalcPeriod._Nserial_prs = objClsPrs.Rows(0).Item("ID_TbPrs")
                        If Frm_CalcPeriod.ShowDialog = Windows.Forms.DialogResult.OK Then
                        End If
                    End If
                ' Bulk deduction-debt codes open FrmBedhiOKosorAll maximized. The selected debt
                ' type drives the filters, the search and the save.
                Case ClsGlobal._AllTypeHokm._BedehiKosor_All, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, _
                    ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii, _
                    ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande, ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan, _
                    ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) And txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then

                        Dim Frm_BedehiKosorAll As New FrmBedhiOKosorAll

                        Frm_BedehiKosorAll.StartPosition = FormStartPosition.Manual
                        Frm_BedehiKosorAll.Location = New Point(0, 0)
                        Frm_BedehiKosorAll.WindowState = FormWindowState.Maximized

                        ' Type_Bedehi and the _New filter are built together. For example,
                        ' _BedehiKosor_Hagh_Tadris gives "Status=<New> And
                        ' Type_Bedhi=<Hagh_Tadris_ParehVaght>"; _BedehiKosor_All pairs with the
                        ' None type.
                        Dim Type_Bedehi As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
                        Dim In_Info As New ClsTbHBedehiKosorData.infoTable
                        Dim DV As New DataView
                        Dim Where As String = "Status=" & ClsGlobal._StateHokm._New
                        If CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande

                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii

                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid

                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402 Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402

                        ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_All Then
                            Where &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.None
                            Type_Bedehi = ClsGlobal._TypeBedehiKosor.None

                        End If
                        Frm_BedehiKosorAll._Var_TypeBedehiKosor = Type_Bedehi
                        ' The search runs by debt type and person, with _Update_Type_Bedhi set to
                        ' _Yes.
                        In_Info._Type_Bedhi = Frm_BedehiKosorAll._Var_TypeBedehiKosor
                        If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                            In_Info._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                        End If

                        ' The form receives whatever person id the InfoTable holds, including its
                        ' default when the person id is null.
                        Frm_BedehiKosorAll._Nserial_Prs = In_Info._ID_TBPrs
                        In_Info._Update_Type_Bedhi = ClsGlobal._Updated._Yes
                        Dim Out_Info As ClsTbHBedehiKosorData = New ClsTbHBedehiKosorAccess()._Search(In_Info, ClsGlobal._TypeDataBase.None, "")
                        ' The InfoTable is replaced by a blank one for the later header save.
                        In_Info = New ClsTbHBedehiKosorData.infoTable
                        Dim Calc_Month As Integer = 0


                        Dim Calc_Bardasht_Month_i As Integer = 0
                        Dim Calc_Bardasht_Year_i As Integer = 0
                        Dim Calc_Bardasht_Day_i As Integer = 0
                        Dim Action_Add_BedehiKosor As Boolean = True
                        Dim Nserial_HBedehiKosor As Long = 0
                        DV.Table = Out_Info
                        DV.RowFilter = Where
                        If DV.Count <> 0 Then
                            ' Yes leaves the flag True. No sets it False, which skips the form and
                            ' the closing lines of this arm.
                            If MsgBox("فرم بدهی كسور دیگری در سیستم ثبت گردیده است . آیا می خواهید ادامه دهید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                            Else
                                Action_Add_BedehiKosor = False

                            End If
                        End If

                        If Action_Add_BedehiKosor Then

                            ' The _Pish filter carries the same type; CInt writes the enum as a
                            ' number inside the filter text.
                            DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish & " And Type_Bedhi=" & CInt(Type_Bedehi)
                            If DV.Count <> 1 Then

                                ' All but the last _Pish row of this type are deleted. The
                                ' person's records are then read again and the filter is applied
                                ' anew.
                                For II As Integer = 0 To DV.Count - 2
                                    Call New ClsTbHBedehiKosorAccess()._Delete(ClsGlobal._Current_DataBase, DV.Item(II).Item("ID_TbHBedehiKosor"))
                                Next

                                In_Info._Selection = 7
                                In_Info._ID_TBPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
                                DV.Table = New ClsTbHBedehiKosorAccess()._Search(In_Info, ClsGlobal._TypeDataBase.None, "")
                            End If
                            DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish & " And Type_Bedhi=" & CInt(Type_Bedehi)
                            If DV.Count = 1 Then

                                ' One _Pish row of this type is loaded with False,
                                ' SanavateErfaghiyan and the person row.
                                _Fill_FormBedhiOKosorAll_History(Frm_BedehiKosorAll, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)
                            Else
                                DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish & " And Type_Bedhi=" & CInt(Type_Bedehi)
                                If DV.Count = 1 Then

                                    Frm_BedehiKosorAll._Status = ClsGlobal._StateHokm._Pish
                                    _Fill_FormBedhiOKosorAll_History(Frm_BedehiKosorAll, DV, False, ClsGlobal._TypeBazneshastegi.SanavateErfaghiyan, objClsPrs)


                                Else
                                    DV.RowFilter = "Status=" & ClsGlobal._StateHokm._New & " And Type_Bedhi=" & CInt(Type_Bedehi)
                                    If DV.Count = 1 Then
                                        ' One _New row of this type: the user is asked whether to
                                        ' continue. Yes marks the form _New and loads the row's
                                        ' own Type_Bedhi.
                                        If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم  بدهی کسور ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                            Frm_BedehiKosorAll._Status = ClsGlobal._StateHokm._New
                                            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909
                                                _Fill_FormBedhiOKosorAll_History(Frm_BedehiKosorAll, DV, True, DV.Item(0).Item("Type_Bedhi"), objClsPrs)
                                            Else
                                                If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                                    _Fill_FormBedhiOKosorAll_History(Frm_BedehiKosorAll, DV, True, DV.Item(0).Item("Type_Bedhi"), objClsPrs)
                                                Else
                                                    _Fill_FormBedhiOKosorAll_ClsPrs(Frm_BedehiKosorAll, objClsPrs)
                                                End If
                                            End If
                                        Else
                                            _Fill_FormBedhiOKosorAll_ClsPrs(Frm_BedehiKosorAll, objClsPrs)
                                        End If
                                    Else
                                        _Fill_FormBedhiOKosorAll_ClsPrs(Frm_BedehiKosorAll, objClsPrs)
                                    End If
                                End If
                            End If

                            ' The header id left by the fill chooses the form state: -1 opens in
                            ' insert state, any other id in edit state.
                            If Frm_BedehiKosorAll._Nserial_HBedehiKosor = -1 Then
                                Frm_BedehiKosorAll._Form_State = ClsGlobal._state._insert
                            Else
                                Frm_BedehiKosorAll._Form_State = ClsGlobal._state._Edit
                            End If
                            ' The status is forced back to _Pish after the fill, overriding any
                            ' _New set above. Type, date and _intialize follow.
                            Frm_BedehiKosorAll._Status = ClsGlobal._StateHokm._Pish

                            Frm_BedehiKosorAll._Var_TypeBedehiKosor = Type_Bedehi
                            Frm_BedehiKosorAll._DtEjra = txtDtEjra.Text
                            Frm_BedehiKosorAll._intialize()

                            ' On OK the history grid's year, month and day columns are summed,
                            ' skipping nulls, then passed through Sum_Sanavat with 1.
                            If Frm_BedehiKosorAll.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim _Row_Index As Integer = 0
                                While _Row_Index < Frm_BedehiKosorAll.GrdInfo_History.RecordCount And Action_Add_BedehiKosor
                                    If Not IsDBNull(Frm_BedehiKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value) Then
                                        Calc_Bardasht_Year_i += Frm_BedehiKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value
                                    End If
                                    If Not IsDBNull(Frm_BedehiKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value) Then
                                        Calc_Bardasht_Month_i += Frm_BedehiKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value
                                    End If

                                    If Not IsDBNull(Frm_BedehiKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value) Then
                                        Calc_Bardasht_Day_i += Frm_BedehiKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value
                                    End If


                                    _Row_Index += 1
                                End While
                                ClsGlobal.Sum_Sanavat(Calc_Bardasht_Year_i, Calc_Bardasht_Month_i, Calc_Bardasht_Day_i, 1)
                                'Add Bedehi Kosor To Database
                                'Add To TbHBedehi
                                In_Info._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                                In_Info._sal = Calc_Bardasht_Year_i
                                In_Info._Update_sal = ClsGlobal._Updated._Yes
                                In_Info._mah = Calc_Bardasht_Month_i
                                In_Info._Update_mah = ClsGlobal._Updated._Yes
                                In_Info._roz = Calc_Bardasht_Day_i
                                In_Info._Update_roz = ClsGlobal._Updated._Yes
                                In_Info._Update_Mabna = ClsGlobal._Updated._Yes
                                In_Info._Update_Sahm_Mostakhdem = ClsGlobal._Updated._Yes
                                In_Info._Update_Sahm_Mostakhdem_H = ClsGlobal._Updated._Yes
                                In_Info._Status = ClsGlobal._StateHokm._Pish
                                In_Info._Update_Status = ClsGlobal._Updated._Yes
                                ' The header id comes from the form. -1 inserts, and the new id
                                ' goes back into the InfoTable so the print call gets it. A failed
                                ' update sets -1 and turns the flag off.
                                Nserial_HBedehiKosor = Frm_BedehiKosorAll._Nserial_HBedehiKosor
                                In_Info._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                In_Info._ID_TBUser = ClsGlobal._CurrentUser
                                In_Info._Type_Bedhi = Frm_BedehiKosorAll._Var_TypeBedehiKosor
                                In_Info._DtEjra_TbHBedehiKosor = Frm_BedehiKosorAll._DtEjra
                                If Nserial_HBedehiKosor = -1 Then
                                    Nserial_HBedehiKosor = New ClsTbHBedehiKosorAccess()._Insert(In_Info, ClsGlobal._TypeDataBase.None, "")
                                    In_Info._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                Else
                                    If Not New ClsTbHBedehiKosorAccess()._Update(In_Info, ClsGlobal._TypeDataBase.None, "") Then
                                        Nserial_HBedehiKosor = -1
                                        Action_Add_BedehiKosor = False
                                    End If
                                End If

                                _Row_Index = 0
                                If ClsGlobal._BedehiKosor_Print_Pish Then
                                    ' Printing passes the debt type and a list holding this one
                                    ' header id to FrmMain._Print_All_Form_BedehiKosor. This arm
                                    ' writes no detail rows itself.
                                    Dim list As New List(Of Long)
                                    list.Add(In_Info._ID_TbHBedehiKosor)
                                    My.Forms.FrmMain._Print_All_Form_BedehiKosor(In_Info._Type_Bedhi, list, Nothing)
                                End If

                            End If

                            ' Inside the Action_Add_BedehiKosor check, so it runs whether the
                            ' child returned OK or not.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                ' End-of-service bonus and leave reserve. The licence test uses nested Ifs, so the
                ' date is parsed only after _IS_Vilad_Action accepts it.
                Case CInt(ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi)
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) Then
                        If txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then

                            ' Three settings are read twice each, once with "Admin" and once with
                            ' an empty string as the first argument: payment code, type of service
                            ' history, and options.
                            Dim ParameterUser_CodePardakht As String = FrmMain._Write_Parameter_Calculate("Admin", ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht)
                            Dim ParameterAdmin_CodePardakht As String = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht)

                            Dim ParameterUser_TypeSavabegh As String = FrmMain._Write_Parameter_Calculate("Admin", ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh)
                            Dim ParameterAdmin_TypeSavabegh As String = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh)

                            Dim ParameterUser_Options As String = FrmMain._Write_Parameter_Calculate("Admin", ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Options)
                            Dim ParameterAdmin_Options As String = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Options)

                            ' Any differing pair leads to the same question about aligning the
                            ' user's settings with the administrator's.
                            If ParameterUser_CodePardakht <> ParameterAdmin_CodePardakht Or ParameterUser_Options <> ParameterAdmin_Options Or ParameterUser_TypeSavabegh <> ParameterAdmin_TypeSavabegh Then
                                If MessageBox.Show("تنظیمات کاربر جاری با تنظیمات مدیر سیستم متفاوت می باشد.آیا می خواهید تنظیمات کاربری شما با تنظیمات مدیر سیستم یکسان شود؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification) = Windows.Forms.DialogResult.Yes Then
                                    Dim Variz_IT As Boolean = True
                                    If ParameterUser_CodePardakht <> ParameterAdmin_CodePardakht Then
                                        ' Only differing settings are updated. Each later result
                                        ' is combined with And, which evaluates both sides, so
                                        ' every differing setting is attempted even after a
                                        ' failure. The success message and reload appear only when
                                        ' every attempt returned True.
                                        Variz_IT = New ClsParameterAccess()._Update_User_By_User(-1000, ClsGlobal._CurrentUser, ClsGlobal._DataType_Compare._PadashPaianKhedmat_CodePardakht)
                                    End If
                                    If ParameterUser_Options <> ParameterAdmin_Options Then
                                        Variz_IT = New ClsParameterAccess()._Update_User_By_User(-1000, ClsGlobal._CurrentUser, ClsGlobal._DataType_Compare._PadashPaianKhedmat) And Variz_IT
                                    End If
                                    If ParameterUser_TypeSavabegh <> ParameterAdmin_TypeSavabegh Then
                                        Variz_IT = New ClsParameterAccess()._Update_User_By_User(-1000, ClsGlobal._CurrentUser, ClsGlobal._DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat) And Variz_IT
                                    End If
                                    If Variz_IT Then
                                        MessageBox.Show("همسان سازی با  تنظیمات مدیر سیستم با موفقیت انجام شد", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        FrmMain._load_ParameterSystem()
                                    End If

                                End If
                            End If
                            ' The bonus form opens maximized, with code and names from the person
                            ' row.
                            Dim Nama As New FrmPadashPaianKhedmatVaZakhireMorkhasi

                            Nama.StartPosition = FormStartPosition.Manual
                            Nama.Location = New Point(0, 0)
                            Nama.WindowState = FormWindowState.Maximized

                            If Not IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                                Nama.TxtCode.Text = objClsPrs.Rows(0).Item("Code")
                            Else
                                Nama.TxtCode.Text = String.Empty
                            End If
                            If Not IsDBNull(objClsPrs.Rows(0).Item("Name")) Then

                                Nama.TxtName.Text = objClsPrs.Rows(0).Item("Name")
                            Else
                                Nama.TxtName.Text = String.Empty
                            End If
                            If Not IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                                Nama.TxtFamily.Text = objClsPrs.Rows(0).Item("Family")
                            Else
                                Nama.TxtFamily.Text = String.Empty
                            End If

                            Dim Type_Bedehi As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
                            Dim In_Info As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                            Dim DV As New DataView
                            ' _New filter for the existing-record check; no type clause is used.
                            Dim Where As String = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi=" & ClsGlobal._StateHokm._New
                            If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                                In_Info._ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                            End If

                            ' The form gets the person id, or the InfoTable's default when it is
                            ' null, before the search.
                            Nama._Nserial_Prs = In_Info._ID_TbPrs
                            Dim Out_Info As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData = New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Search(In_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                            In_Info = New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                            Dim Calc_Month As Integer = 0
                            Dim Action_Add_BedehiKosor As Boolean = True
                            Dim Calc_Bardasht_Year_i As Integer = 0
                            Dim Calc_Bardasht_Month_i As Integer = 0
                            Dim Calc_Bardasht_Day_i As Integer = 0
                            Dim Nserial_HBedehiKosor As Long = 0
                            DV.Table = Out_Info
                            DV.RowFilter = Where
                            If DV.Count <> 0 Then
                                ' The question reuses the deduction-debt wording. No turns the
                                ' flag off and skips the form.
                                If MsgBox("فرم بدهی كسور دیگری در سیستم ثبت گردیده است . آیا می خواهید ادامه دهید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                Else
                                    Action_Add_BedehiKosor = False

                                End If
                            End If
                            If Action_Add_BedehiKosor Then


                                DV.RowFilter = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi=" & ClsGlobal._StateHokm._Pish
                                ' All but the last _Pish row are deleted, and the records are read
                                ' again for the person.
                                If DV.Count <> 1 Then

                                    For II As Integer = 0 To DV.Count - 2
                                        Call New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Delete(DV.Item(II).Item("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
                                    Next
                                    In_Info._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))

                                    DV.Table = New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Search(In_Info, Nothing, ClsGlobal._TypeDataBase.None, "")

                                End If

                                DV.RowFilter = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi=" & ClsGlobal._StateHokm._Pish

                                If DV.Count = 1 Then

                                    ' One _Pish row is loaded with False and Nothing as the fourth
                                    ' argument.
                                    _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, False, Nothing)
                                Else
                                    DV.RowFilter = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi=" & ClsGlobal._StateHokm._Pish

                                    If DV.Count = 1 Then

                                        Nama._Status = ClsGlobal._StateHokm._Pish
                                        _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, False, Nothing)


                                    Else
                                        DV.RowFilter = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi=" & ClsGlobal._StateHokm._New
                                        If DV.Count = 1 Then
                                            If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم  بدهی کسور ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                                Nama._Status = ClsGlobal._StateHokm._New
                                                ' Resuming a _New row passes True. The fourth
                                                ' argument is objClsPrs in the
                                                ' _Tehran_Shahr_Bazneshastegi region, Nothing when
                                                ' the user chooses to edit the last form, and
                                                ' objClsPrs for every other answer or count.
                                                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909

                                                    _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, True, objClsPrs)
                                                Else

                                                    If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                                                        _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, True, Nothing)
                                                    Else
                                                        _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, True, objClsPrs)
                                                    End If
                                                End If
                                            Else

                                                _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, True, objClsPrs)
                                            End If

                                        Else
                                            _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(Nama, DV, True, objClsPrs)
                                        End If
                                    End If
                                End If

                                ' The header id left by the fill chooses the state. The status is
                                ' then forced to _Pish, and _Intiallize runs last.
                                If Nama._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = -1 Then
                                    Nama._Form_State = ClsGlobal._state._insert
                                Else
                                    Nama._Form_State = ClsGlobal._state._Edit
                                End If
                                Nama._Status = ClsGlobal._StateHokm._Pish

                                Nama._DtEjra = txtDtEjra.Text

                                Nama._Intiallize()

                                If Nama.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Dim _Row_Index As Integer = 0
                                    ' On OK the saved InfoTable holds only the form date, header
                                    ' id, user, person and _Pish status. -1 inserts; a failed
                                    ' update sets -1 and turns the flag off.
                                    In_Info._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._CurrentDate
                                    In_Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = Nama._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                                    In_Info._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._CurrentUser
                                    In_Info._ID_TbPrs = Nama._Nserial_Prs
                                    In_Info._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._StateHokm._Pish
                                    In_Info._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes
                                    Nserial_HBedehiKosor = Nama._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                                    In_Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = Nserial_HBedehiKosor
                                    In_Info._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._CurrentUser

                                    If Nserial_HBedehiKosor = -1 Then
                                        Nserial_HBedehiKosor = New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Insert(In_Info, ClsGlobal._TypeDataBase.None, "")
                                    Else
                                        If Not New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Update(In_Info) Then
                                            Nserial_HBedehiKosor = -1
                                            Action_Add_BedehiKosor = False
                                        End If
                                    End If

                                    _Row_Index = 0

                                End If

                                ' Closes with OK whether or not the bonus form returned OK.
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        End If
                    End If
                ' Disability form: one combined licence test on the execution date, the same
                ' yyyymmdd rule as most other arms.
                Case CInt(ClsGlobal._AllTypeHokm._FormAzKarOftadegi)
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) And txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then

                        Dim Nama As New FrmFormAzKarOftadegi
                        Nama.StartPosition = FormStartPosition.Manual
                        Nama.Location = New Point(0, 0)
                        Nama.WindowState = FormWindowState.Maximized


                        Dim Type_Bedehi As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
                        Dim In_Info As New ClsTbHFormAzKarOftadegiData.InfoTable
                        Dim DV As New DataView
                        Dim Where As String = "Status_TbHFormAzKarOftadegi=" & ClsGlobal._StateHokm._New
                        If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                            In_Info._ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                        End If

                        Nama._Nserial_Prs = In_Info._ID_TbPrs
                        ' Reads every disability record for the person, passing two Nothing
                        ' arguments, then blanks the InfoTable.
                        Dim Out_Info As ClsTbHFormAzKarOftadegiData = New ClsTbHFormAzKarOftadegiAccess()._Search(In_Info, Nothing, Nothing, ClsGlobal._TypeDataBase.None, "")
                        In_Info = New ClsTbHFormAzKarOftadegiData.InfoTable
                        Dim Calc_Month As Integer = 0
                        Dim Action_Add_BedehiKosor As Boolean = True
                        Dim Calc_Bardasht_Year_i As Integer = 0
                        Dim Calc_Bardasht_Month_i As Integer = 0
                        Dim Calc_Bardasht_Day_i As Integer = 0
                        Dim Nserial_HBedehiKosor As Long = 0
                        DV.Table = Out_Info
                        DV.RowFilter = Where
                        If DV.Count <> 0 Then
                            ' The question reuses the deduction-debt wording. No turns the flag
                            ' off and skips the form.
                            If MsgBox("فرم بدهی كسور دیگری در سیستم ثبت گردیده است . آیا می خواهید ادامه دهید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                            Else
                                Action_Add_BedehiKosor = False

                            End If
                        End If
                        If Action_Add_BedehiKosor Then
                            ' Unlike the bonus arm, status, date, insert state and _Intiallize are
                            ' all set before the history fill.
                            Nama._Status = ClsGlobal._StateHokm._Pish

                            Nama._DtEjra = txtDtEjra.Text

                            Nama._Form_State = ClsGlobal._state._insert
                            Nama._Intiallize()
                            DV.RowFilter = "Status_TbHFormAzKarOftadegi=" & ClsGlobal._StateHokm._Pish

                            If DV.Count <> 1 Then

                                ' All but the last _Pish row are deleted, and the records are read
                                ' again.
                                For II As Integer = 0 To DV.Count - 2
                                    Call New ClsTbHFormAzKarOftadegiAccess()._Delete(DV.Item(II).Item("ID_TbHFormAzKarOftadegi"))
                                Next
                                In_Info._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))

                                DV.Table = New ClsTbHFormAzKarOftadegiAccess()._Search(In_Info, Nothing, Nothing, ClsGlobal._TypeDataBase.None, "")

                            End If

                            DV.RowFilter = "Status_TbHFormAzKarOftadegi=" & ClsGlobal._StateHokm._Pish

                            If DV.Count = 1 Then

                                ' One _Pish row is loaded with False and Nothing.
                                _Fill_FormAzKarOftadegi(Nama, DV, False, Nothing)
                            Else
                                DV.RowFilter = "Status_TbHFormAzKarOftadegi=" & ClsGlobal._StateHokm._Pish

                                If DV.Count = 1 Then

                                    Nama._Status = ClsGlobal._StateHokm._Pish
                                    _Fill_FormAzKarOftadegi(Nama, DV, False, Nothing)


                                Else
                                    DV.RowFilter = "Status_TbHFormAzKarOftadegi=" & ClsGlobal._StateHokm._New
                                    ' Here any number of _New rows above zero leads to the
                                    ' question, where other arms require exactly one.
                                    If DV.Count <> 0 Then
                                        If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم  بدهی کسور ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                            Nama._Status = ClsGlobal._StateHokm._New
                                            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909

                                                _Fill_FormAzKarOftadegi(Nama, DV, True, objClsPrs)
                                            Else

                                                If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                                                    _Fill_FormAzKarOftadegi(Nama, DV, True, Nothing)
                                                Else
                                                    _Fill_FormAzKarOftadegi(Nama, DV, True, objClsPrs)
                                                End If
                                            End If
                                        Else

                                            _Fill_FormAzKarOftadegi(Nama, DV, True, objClsPrs)
                                        End If

                                    Else
                                        _Fill_FormAzKarOftadegi(Nama, DV, True, objClsPrs)
                                    End If
                                End If
                            End If

                            ' The header id left by the fill switches the form to edit state, or
                            ' keeps it in insert state.
                            If Nama._Nserial_TbHFormAzKarOftadegi = -1 Then
                                Nama._Form_State = ClsGlobal._state._insert
                            Else
                                Nama._Form_State = ClsGlobal._state._Edit
                            End If

                            If Nama.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim _Row_Index As Integer = 0
                                ' On OK,
                                ' FrmFormAzKarOftadegi._Fill_infoClsTbHFormAzKarOftadegiData
                                ' builds the InfoTable from the form's fields. Date, ids, user and
                                ' _Pish status are then set on it.
                                In_Info = FrmFormAzKarOftadegi._Fill_infoClsTbHFormAzKarOftadegiData(Nama)
                                In_Info._DtForm_TbHFormAzKarOftadegi = ClsGlobal._CurrentDate
                                In_Info._ID_TbHFormAzKarOftadegi = Nama._Nserial_TbHFormAzKarOftadegi
                                In_Info._ID_TbUser_TbHFormAzKarOftadegi = ClsGlobal._CurrentUser
                                In_Info._ID_TbPrs = Nama._Nserial_Prs
                                In_Info._Status_TbHFormAzKarOftadegi = ClsGlobal._StateHokm._Pish
                                In_Info._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes

                                Nserial_HBedehiKosor = Nama._Nserial_TbHFormAzKarOftadegi
                                In_Info._ID_TbHFormAzKarOftadegi = Nserial_HBedehiKosor
                                In_Info._ID_TbUser_TbHFormAzKarOftadegi = ClsGlobal._CurrentUser

                                ' -1 inserts. A failed update sets -1 and turns the flag off;
                                ' neither result is reported to the user.
                                If Nserial_HBedehiKosor = -1 Then
                                    Nserial_HBedehiKosor = New ClsTbHFormAzKarOftadegiAccess()._Insert(In_Info, ClsGlobal._TypeDataBase.None, "")
                                Else
                                    If Not New ClsTbHFormAzKarOftadegiAccess()._Update(In_Info) Then
                                        Nserial_HBedehiKosor = -1
                                        Action_Add_BedehiKosor = False
                                    End If
                                End If



                                _Row_Index = 0

                            End If

                            ' Closes with OK whether or not the disability form returned OK.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                ' Travel-cost transfer: nested licence test, then the same flow as the disability
                ' form.
                Case CInt(ClsGlobal._AllTypeHokm._HazineSafar)
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) Then
                        If txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then

                            Dim Nama As New FrmHazineSafarTransfer
                            Nama.StartPosition = FormStartPosition.Manual
                            Nama.Location = New Point(0, 0)
                            Nama.WindowState = FormWindowState.Maximized


                            Dim Type_Bedehi As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
                            Dim In_Info As New ClsTbHHazineSafarTransferData.InfoTable
                            Dim DV As New DataView
                            Dim Where As String = "Status_TbHHazineSafarTransfer=" & ClsGlobal._StateHokm._New
                            If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                                In_Info._ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                            End If

                            Nama._Nserial_Prs = In_Info._ID_TbPrs
                            ' Reads every transfer record for the person, then blanks the
                            ' InfoTable.
                            Dim Out_Info As ClsTbHHazineSafarTransferData = New ClsTbHHazineSafarTransferAccess()._Search(In_Info, Nothing, Nothing, ClsGlobal._TypeDataBase.None, "")
                            In_Info = New ClsTbHHazineSafarTransferData.InfoTable
                            Dim Calc_Month As Integer = 0
                            Dim Action_Add_BedehiKosor As Boolean = True
                            Dim Calc_Bardasht_Year_i As Integer = 0
                            Dim Calc_Bardasht_Month_i As Integer = 0
                            Dim Calc_Bardasht_Day_i As Integer = 0
                            Dim Nserial_HBedehiKosor As Long = 0
                            DV.Table = Out_Info
                            DV.RowFilter = Where
                            If DV.Count <> 0 Then
                                ' The question reuses the deduction-debt wording. No turns the
                                ' flag off and skips the form.
                                If MsgBox("فرم بدهی كسور دیگری در سیستم ثبت گردیده است . آیا می خواهید ادامه دهید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                Else
                                    Action_Add_BedehiKosor = False

                                End If
                            End If
                            If Action_Add_BedehiKosor Then
                                ' Status, date, insert state and _Intiallize are set before any
                                ' history fill.
                                Nama._Status = ClsGlobal._StateHokm._Pish

                                Nama._DtEjra = txtDtEjra.Text

                                Nama._Form_State = ClsGlobal._state._insert
                                Nama._Intiallize()
                                DV.RowFilter = "Status_TbHHazineSafarTransfer=" & ClsGlobal._StateHokm._Pish

                                If DV.Count <> 1 Then

                                    ' All but the last _Pish row are deleted, and the records are
                                    ' read again for the person.
                                    For II As Integer = 0 To DV.Count - 2
                                        Call New ClsTbHHazineSafarTransferAccess()._Delete(DV.Item(II).Item("ID_TbHHazineSafarTransfer"))
                                    Next
                                    In_Info._ID_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))

                                    DV.Table = New ClsTbHHazineSafarTransferAccess()._Search(In_Info, Nothing, Nothing, ClsGlobal._TypeDataBase.None, "")

                                End If

                                DV.RowFilter = "Status_TbHHazineSafarTransfer=" & ClsGlobal._StateHokm._Pish

                                If DV.Count = 1 Then

                                    _Fill_HazineSafarTransfer(Nama, DV, False, Nothing)
                                Else
                                    DV.RowFilter = "Status_TbHHazineSafarTransfer=" & ClsGlobal._StateHokm._Pish

                                    If DV.Count = 1 Then

                                        Nama._Status = ClsGlobal._StateHokm._Pish
                                        _Fill_HazineSafarTransfer(Nama, DV, False, Nothing)


                                    Else
                                        DV.RowFilter = "Status_TbHHazineSafarTransfer=" & ClsGlobal._StateHokm._New
                                        ' One _New row leads to the question; zero or several load
                                        ' with True and the person row.
                                        If DV.Count = 1 Then
                                            If MsgBox("براي پرسنل مورد نظر در سيستم قبلاً فرم  بدهی کسور ديگري ثبت گرديده آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                                Nama._Status = ClsGlobal._StateHokm._New
                                                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then 'adde 13930909

                                                    _Fill_HazineSafarTransfer(Nama, DV, True, objClsPrs)
                                                Else

                                                    If MsgBox("آيا مي خواهيد اطلاعات آخرين فرم صادره را ويرايش نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                                                        _Fill_HazineSafarTransfer(Nama, DV, True, Nothing)
                                                    Else
                                                        _Fill_HazineSafarTransfer(Nama, DV, True, objClsPrs)
                                                    End If
                                                End If
                                            Else

                                                _Fill_HazineSafarTransfer(Nama, DV, True, objClsPrs)
                                            End If

                                        Else
                                            _Fill_HazineSafarTransfer(Nama, DV, True, objClsPrs)
                                        End If
                                    End If
                                End If

                                ' The header id left by the fill switches to edit state, or keeps
                                ' insert state.
                                If Nama._Nserial_TbHHazineSafarTransfer = -1 Then
                                    Nama._Form_State = ClsGlobal._state._insert
                                Else
                                    Nama._Form_State = ClsGlobal._state._Edit
                                End If

                                If Nama.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Dim _Row_Index As Integer = 0
                                    ' On OK,
                                    ' FrmHazineSafarTransfer._Fill_InfoClsTbHHazineSafarTransferData
                                    ' builds the InfoTable from the form. Date, ids, user and
                                    ' _Pish status are added before insert or update.
                                    In_Info = FrmHazineSafarTransfer._Fill_InfoClsTbHHazineSafarTransferData(Nama)
                                    In_Info._DtForm_TbHHazineSafarTransfer = ClsGlobal._CurrentDate
                                    In_Info._ID_TbHHazineSafarTransfer = Nama._Nserial_TbHHazineSafarTransfer
                                    In_Info._ID_TbUser_TbHHazineSafarTransfer = ClsGlobal._CurrentUser
                                    In_Info._ID_TbPrs = Nama._Nserial_Prs
                                    In_Info._Status_TbHHazineSafarTransfer = ClsGlobal._StateHokm._Pish
                                    In_Info._Update_Status_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes

                                    Nserial_HBedehiKosor = Nama._Nserial_TbHHazineSafarTransfer
                                    In_Info._ID_TbHHazineSafarTransfer = Nserial_HBedehiKosor
                                    In_Info._ID_TbUser_TbHHazineSafarTransfer = ClsGlobal._CurrentUser

                                    If Nserial_HBedehiKosor = -1 Then
                                        Nserial_HBedehiKosor = New ClsTbHHazineSafarTransferAccess()._Insert(In_Info, ClsGlobal._TypeDataBase.None, "")
                                    Else
                                        If Not New ClsTbHHazineSafarTransferAccess()._Update(In_Info) Then
                                            Nserial_HBedehiKosor = -1
                                            Action_Add_BedehiKosor = False
                                        End If
                                    End If

                                    _Row_Index = 0

                                End If

                                ' Closes with OK whether or not the transfer form returned OK.
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        End If
                    End If
                ' The IIf gives 0 in the _Test region and -1 elsewhere, so this arm takes code 0
                ' only in that region and only if no earlier arm took it, or code -1 otherwise.
                Case IIf(ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test, 0, -1)
                    ' Bulk debt form filled directly here, without a licence check. All of the
                    ' person's debt headers are read, then the InfoTable is blanked for the save.
                    Dim Frm_BedhiOKosorAll As New FrmBedhiOKosorAll

                    Dim In_Info As New ClsTbHBedehiKosorData.infoTable
                    Dim DV As New DataView
                    If Not IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                        In_Info._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                    End If

                    Frm_BedhiOKosorAll._Nserial_Prs = In_Info._ID_TBPrs
                    Dim Out_Info As ClsTbHBedehiKosorData = New ClsTbHBedehiKosorAccess()._Search(In_Info, ClsGlobal._TypeDataBase.None, "")
                    In_Info = New ClsTbHBedehiKosorData.infoTable
                    Dim Calc_Month As Integer = 0
                    Dim Action_Add_BedehiKosor As Boolean = True
                    Dim Calc_Bardasht_Year_i As Integer = 0
                    Dim Calc_Bardasht_Month_i As Integer = 0
                    Dim Calc_Bardasht_Day_i As Integer = 0
                    Dim Nserial_HBedehiKosor As Long = 0
                    DV.Table = Out_Info
                    ' _New filter with a type clause for the listed combo values. Any other
                    ' selection counts every _New header.
                    DV.RowFilter = "Status=" & ClsGlobal._StateHokm._New

                    If CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi Then
                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght

                    ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris Then
                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                    ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande Then
                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande

                    ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii Then
                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii

                    ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat Then

                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                    ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan Then
                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid

                    ElseIf CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501 Then
                        DV.RowFilter &= " And Type_Bedhi=" & ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                    End If

                    ' Holds the header to load when no _Pish header exists. Yes takes the first
                    ' _New header's id; No turns the flag off.
                    Dim Nserial_Hokm As Long = 0
                    If DV.Count <> 0 Then
                        If MsgBox("فرم بدهی كسور دیگری در سیستم ثبت گردیده است . آیا می خواهید ادامه دهید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                            Nserial_Hokm = DV.Item(0).Item("ID_TbHBedehiKosor")
                            If Not IsDBNull(DV.Item(0).Item("ID_TbHBedehiKosor")) Then

                            End If
                        Else
                            Action_Add_BedehiKosor = False
                        End If

                    End If
                    ' _intialize runs before identity fields, which pass through _FixFarsi with
                    ' empty text for nulls.
                    Frm_BedhiOKosorAll._intialize()
                    If IsDBNull(objClsPrs.Rows(0).Item("Name")) Then
                        Frm_BedhiOKosorAll.TxtName.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtName.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Name"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("Family")) Then
                        Frm_BedhiOKosorAll.TxtFamily.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtFamily.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Family"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("NFather")) Then
                        Frm_BedhiOKosorAll.TxtNFather.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtNFather.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("NFather"))
                    End If
                    If IsDBNull(objClsPrs.Rows(0).Item("Code")) Then
                        Frm_BedhiOKosorAll.TxtCode.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtCode.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Code"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("DtBorn")) Then
                        Frm_BedhiOKosorAll.TxtDtBorn.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtDtBorn.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("DtBorn"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("MSodor")) Then
                        Frm_BedhiOKosorAll.TxtMSodor.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtMSodor.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("MSodor"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("Mborn")) Then
                        Frm_BedhiOKosorAll.TxtMborn.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtMborn.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("Mborn"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("ShSh")) Then
                        Frm_BedhiOKosorAll.TxtShSh.Text = String.Empty
                    Else
                        Frm_BedhiOKosorAll.TxtShSh.Text = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("ShSh"))
                    End If

                    If IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")) Then
                        Frm_BedhiOKosorAll._Nserial_Prs = -1
                    Else
                        ' The person id goes through _FixFarsi, or is -1 when null.
                        Frm_BedhiOKosorAll._Nserial_Prs = ClsGlobal._FixFarsi(objClsPrs.Rows(0).Item("ID_TbPrs"))
                    End If
                    If Action_Add_BedehiKosor Then


                        ' The _Pish filter has no type clause, so any pending header of the person
                        ' is loaded through _LoadData_Hokm with its header and person ids.
                        DV.RowFilter = "Status=" & ClsGlobal._StateHokm._Pish

                        If DV.Count <> 0 Then
                            If Not IsDBNull(DV.Item(0).Item("ID_TBPrs")) Then
                                Frm_BedhiOKosorAll._Nserial_Prs = DV.Item(0).Item("ID_TBPrs")
                            Else
                                Frm_BedhiOKosorAll._Nserial_Prs = -1
                            End If

                            If Not IsDBNull(DV.Item(0).Item("ID_TbHBedehiKosor")) Then
                                Frm_BedhiOKosorAll._Nserial_HBedehiKosor = DV.Item(0).Item("ID_TbHBedehiKosor")
                            Else
                                Frm_BedhiOKosorAll._Nserial_HBedehiKosor = -1
                            End If

                            Frm_BedhiOKosorAll._LoadData_Hokm(Frm_BedhiOKosorAll._Nserial_HBedehiKosor, _
                                Frm_BedhiOKosorAll._Nserial_Prs)
                        Else
                            ' With no _Pish header, exactly one _New header replaces the person id
                            ' and Nserial_Hokm. Otherwise Nserial_Hokm keeps 0 or the id taken at
                            ' the question.
                            DV.RowFilter = "Status=" & ClsGlobal._StateHokm._New

                            If DV.Count = 1 Then
                                If Not IsDBNull(DV.Item(0).Item("ID_TBPrs")) Then
                                    Frm_BedhiOKosorAll._Nserial_Prs = DV.Item(0).Item("ID_TBPrs")
                                Else
                                    Frm_BedhiOKosorAll._Nserial_Prs = -1
                                End If

                                If Not IsDBNull(DV.Item(0).Item("ID_TbHBedehiKosor")) Then
                                    Nserial_Hokm = CLng(DV.Item(0).Item("ID_TbHBedehiKosor"))
                                Else
                                    Nserial_Hokm = CLng(-1)
                                End If
                            End If
                            Frm_BedhiOKosorAll._LoadData_Hokm(Nserial_Hokm, Frm_BedhiOKosorAll._Nserial_Prs)

                        End If

                        ' On OK the history grid's year, month and day columns are summed,
                        ' skipping nulls, then passed through Sum_Sanavat with 1.
                        If Frm_BedhiOKosorAll.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim _Row_Index As Integer = 0

                            While _Row_Index < Frm_BedhiOKosorAll.GrdInfo_History.RecordCount And Action_Add_BedehiKosor
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value) Then
                                    Calc_Bardasht_Year_i += Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value) Then
                                    Calc_Bardasht_Month_i += Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value
                                End If

                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value) Then
                                    Calc_Bardasht_Day_i += Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value
                                End If


                                _Row_Index += 1
                            End While
                            ClsGlobal.Sum_Sanavat(Calc_Bardasht_Year_i, Calc_Bardasht_Month_i, Calc_Bardasht_Day_i, 1)
                            'Add Bedehi Kosor To Database
                            'Add To TbHBedehi
                            In_Info._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                            In_Info._sal = Calc_Bardasht_Year_i
                            In_Info._Update_sal = ClsGlobal._Updated._Yes
                            In_Info._mah = Calc_Bardasht_Month_i
                            In_Info._Update_mah = ClsGlobal._Updated._Yes
                            In_Info._roz = Calc_Bardasht_Day_i
                            In_Info._Update_roz = ClsGlobal._Updated._Yes
                            In_Info._Update_Mabna = ClsGlobal._Updated._Yes
                            In_Info._Update_Sahm_Mostakhdem = ClsGlobal._Updated._Yes
                            In_Info._Update_Sahm_Mostakhdem_H = ClsGlobal._Updated._Yes
                            In_Info._Status = ClsGlobal._StateHokm._Pish
                            In_Info._Update_Status = ClsGlobal._Updated._Yes
                            ' The header id comes from the form. This save sets no debt type or
                            ' execution date. -1 inserts; a failed update sets -1 and turns the
                            ' flag off.
                            Nserial_HBedehiKosor = Frm_BedhiOKosorAll._Nserial_HBedehiKosor
                            In_Info._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                            In_Info._ID_TBUser = ClsGlobal._CurrentUser
                            If Nserial_HBedehiKosor = -1 Then
                                Nserial_HBedehiKosor = New ClsTbHBedehiKosorAccess()._Insert(In_Info, ClsGlobal._TypeDataBase.None, "")
                            Else
                                If Not New ClsTbHBedehiKosorAccess()._Update(In_Info, ClsGlobal._TypeDataBase.None, "") Then
                                    Nserial_HBedehiKosor = -1
                                    Action_Add_BedehiKosor = False
                                End If
                            End If


                            _Row_Index = 0
                            ' Each history row is inserted when no row with its header and detail
                            ' ids exists, and updated otherwise. The loop stops at the first
                            ' failure.
                            While _Row_Index < Frm_BedhiOKosorAll.GrdInfo_History.RecordCount And Action_Add_BedehiKosor
                                Dim In_DBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                In_DBedehiKosor._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                In_DBedehiKosor._ID_TbDBedehiKosor = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("ID_TbDBedehiKosor").Value
                                Dim New_All_DBedehi As ClsTbDBedehiKosorData = New ClsTbDBedehiKosorAccess()._Search(In_DBedehiKosor, Nothing, ClsGlobal._TypeDataBase.None, "")
                                In_DBedehiKosor._Dt_Register = ClsGlobal._CurrentDate
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("Dt_Sodor_Govahi").Value) Then
                                    In_DBedehiKosor._Dt_Sodor_Govahi = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("Dt_Sodor_Govahi").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("DtEnd").Value) Then
                                    In_DBedehiKosor._DtEnd = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("DtEnd").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("DtStart").Value) Then
                                    In_DBedehiKosor._DtStart = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("DtStart").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value) Then
                                    In_DBedehiKosor._mah_TbDBedehiKosor = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("mah_TbDBedehiKosor").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value) Then
                                    In_DBedehiKosor._roz_TbDBedehiKosor = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("roz_TbDBedehiKosor").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value) Then
                                    In_DBedehiKosor._sal_TbDBedehiKosor = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("sal_TbDBedehiKosor").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("Sn_Govahi").Value) Then
                                    In_DBedehiKosor._Sn_Govahi = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("Sn_Govahi").Value
                                End If
                                If Not IsDBNull(Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("Type").Value) Then
                                    In_DBedehiKosor._Type = Frm_BedhiOKosorAll.GrdInfo_History.GetRow(_Row_Index).Cells("Type").Value
                                End If
                                If New_All_DBedehi.Rows.Count = 0 Then
                                    If New ClsTbDBedehiKosorAccess()._Insert(In_DBedehiKosor, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                        Action_Add_BedehiKosor = False
                                    End If
                                Else
                                    Action_Add_BedehiKosor = New ClsTbDBedehiKosorAccess()._Update(In_DBedehiKosor)
                                End If

                                _Row_Index += 1
                            End While
                            If ClsGlobal._BedehiKosor_Print_Pish Then
                                Dim RptPishBedehiKosor1 As New RptPishBedehiKosor
                                Dim ClsTbDBedehiKosorView_infoInstance As New ClsTbDBedehiKosorView.infoTable
                                ClsTbDBedehiKosorView_infoInstance._ID_TbHBedehiKosor = Nserial_HBedehiKosor
                                ClsTbDBedehiKosorView_infoInstance._Selection = ClsTbDBedehiKosorView.Selection.NotLogged
                                Dim objClsTbDBedehiKosorView As ClsTbDBedehiKosorView = New ClsTbDBedehiKosorAccess()._SearchView(ClsTbDBedehiKosorView_infoInstance, Nothing, Nothing)

                                For III As Integer = 0 To objClsTbDBedehiKosorView.Rows.Count - 1

                                    If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III).Item("Madrak")) Then
                                        objClsTbDBedehiKosorView.Rows(III).Item("Madrak") = ClsGlobal.GetString_Madrak_View(objClsTbDBedehiKosorView.Rows(III).Item("Madrak"))
                                    End If
                                    If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III).Item("Type")) Then
                                        ' Same preview as the single-debt arm, but the type column
                                        ' is formatted with False.
                                        objClsTbDBedehiKosorView.Rows(III).Item("Type") = ClsGlobal.GetString_TypeGovahiBedehiKosor(objClsTbDBedehiKosorView.Rows(III).Item("Type"), False)
                                    End If
                                    If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III).Item("TypeEstekhdam")) Then
                                        objClsTbDBedehiKosorView.Rows(III).Item("TypeEstekhdam") = ClsGlobal.GetString_TypeEstekhdam(objClsTbDBedehiKosorView.Rows(III).Item("TypeEstekhdam"))
                                    End If
                                Next

                                Dim Rows_Before_Padding As Integer = objClsTbDBedehiKosorView.Rows.Count
                                ' Pads the view to three rows by copying sal, mah and roz from the
                                ' row before. One row gains two copies, two rows gain one.
                                For III As Integer = objClsTbDBedehiKosorView.Rows.Count To 2
                                    Dim Nrow As DataRow = objClsTbDBedehiKosorView.NewRow
                                    If objClsTbDBedehiKosorView.Rows.Count <> 0 Then
                                        If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III - 1).Item("sal")) Then
                                            Nrow("sal") = objClsTbDBedehiKosorView.Rows(III - 1).Item("sal")
                                        End If
                                        If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III - 1).Item("mah")) Then
                                            Nrow("mah") = objClsTbDBedehiKosorView.Rows(III - 1).Item("mah")
                                        End If
                                        If Not IsDBNull(objClsTbDBedehiKosorView.Rows(III - 1).Item("roz")) Then
                                            Nrow("roz") = objClsTbDBedehiKosorView.Rows(III - 1).Item("roz")
                                        End If
                                        objClsTbDBedehiKosorView.Rows.Add(Nrow)
                                    End If
                                Next
                                ' A single real row dated before year 1370 clears Maghta on every
                                ' row, padded ones included.
                                If Rows_Before_Padding = 1 Then
                                    Dim Ejra_Char() As Char = {Chr(47)}
                                    Dim Ejra As String = objClsTbDBedehiKosorView.Rows(0).Item("DtEjra")
                                    If CLng(Ejra.Split(Ejra_Char)(0)) < 1370 Then
                                        For III As Integer = 0 To objClsTbDBedehiKosorView.Rows.Count - 1
                                            objClsTbDBedehiKosorView.Rows(III).Item("Maghta") = String.Empty

                                        Next
                                    End If

                                End If

                                RptPishBedehiKosor1.SetDataSource(objClsTbDBedehiKosorView)
                                RptPishBedehiKosor1.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, CType(ClsGlobal._CurrentMantaghe, ClsGlobal._Manategh)))

                                Dim FrmPrint1 As New FrmPrint
                                FrmPrint1.CrsViw.ReportSource = RptPishBedehiKosor1
                                FrmPrint1.ShowDialog()
                                RptPishBedehiKosor1.Close()
                                FrmPrint1.Dispose()
                            End If

                        End If
                        ' Closes with OK whether or not the user continued past the duplicate
                        ' question.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If

                Case ClsGlobal._AllTypeHokm._Sodor_Hokm
                    ' Licence gate on the execution date, yyyymmdd as elsewhere. Failing it shows
                    ' the no-access message.
                    If ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) And txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) <= ClsGlobal._End_Date_License Then
                        Dim Insert_Info As New FrmInsertHokmJanus
                        Insert_Info.TxtCode.Text = TxtCode.Text
                        Insert_Info.TxtName.Text = TxtName.Text
                        Insert_Info.txtDtEjra.Text = txtDtEjra.Text
                        ' Same locked decree dialog as the service-break decree case, but CkbVaghfe is
                        ' cleared and hidden.
                        Insert_Info.CkbVaghfe.Checked = False
                        Insert_Info.CkbVaghfe.Visible = False
                        Insert_Info.TxtCode.Enabled = False
                        Insert_Info.TxtName.Enabled = False
                        Insert_Info.txtDtEjra.Enabled = False
                        Insert_Info.CkbVaghfe.Enabled = False
                        Insert_Info._Initialize()
                        ' A _Sub_Event of -1 becomes code 0. It is set after _Initialize, as
                        ' in the service-break decree case.
                        Insert_Info.TxtCodeType.Text = IIf(_Sub_Event = -1, 0, _Sub_Event)
                        ' Only an OK result closes this form here. Otherwise the closing OK
                        ' assignment after the Select does.
                        If Insert_Info.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        MsgBox("شما امکان دسترسی به این بخش را ندارید", MsgBoxStyle.Critical, "عدم امکان دسترسی")
                    End If
                ' Codes no arm lists do nothing here and go straight to the closing OK assignment
                ' below.
                Case Else

            End Select

            ' Every arm that does not leave through Exit Sub ends here. That includes refused
            ' licence checks, cancelled child forms and the Case Else, so the form closes with an
            ' OK result in those cases too.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub


End Class
