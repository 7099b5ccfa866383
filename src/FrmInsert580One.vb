''' <summary>
''' Dialog for entering one service-record row: a description chosen from a domain list, a start and
''' end date in YYYY/MM/DD form, an accepted service length and an insured service length, each as
''' years, months and days. Editing either date recomputes the accepted length, and changing that
''' length copies it into the insured fields. Keywords found in the description (ارفاقی, پرچم, نظام,
''' وظیفه, رسمی, اسارت and others) decide which controls are enabled and which checks apply. The OK
''' button copies the inputs into Info, runs Validation and closes with DialogResult.OK only when
''' every check passes. The caller should set _dt_Ejra, _Form_State and _Var_Type_For_Form before
''' the form loads, and before calling _Initializ.
''' </summary>
Public Class FrmInsert580One

    ''' <summary>
    ''' این پارامتر تاریخ ایجرا حکم که در صفحه نسبت خدمتی را پر کرده را مشخص می کند
    ''' </summary>
    Public _dt_Ejra As String = String.Empty

    ''' <summary>
    '''این پارامتر نوع حالت فرم  را که آیا در حال انبات اضافه کردن خدمت جدید و ... هست را مشخص می کند
    ''' </summary>
    Public _Form_State As _state = _state._None
    ''' <summary>
    ''' این پارامتر فرم ارجاع دهنده به این صفحه را مشخص می کند
    ''' </summary>
    Public _Var_Type_For_Form As _Type_For_Form = _Type_For_Form._Form580
    ''' <summary>
    ''' Filled by _Fill_InfoClsTbOne from the controls; it is the form's output once the dialog
    ''' returns OK.
    ''' </summary>
    Public Info As New ClsTbOne.InfoTable
    ''' <summary>
    ''' Binds the description combo to the domain table through a DataView sorted by name; the
    ''' stored value is Id_Domain. No handler in this class calls it, and it reads
    ''' _Var_Type_For_Form, so that field must be set first. For the _BedehiKosor caller the combo
    ''' becomes DropDownList, limiting entry to listed items.
    ''' </summary>
    Public Sub _Initializ()
        Dim _View As New DataView
        _View.Table = New ClsDomain(_Enum._Type_Savabegh_One, False)
        _View.Sort = "Name_Domain"
        CmbSharhe.DataSource = _View
        CmbSharhe.ValueMember = "Id_Domain"
        CmbSharhe.DisplayMember = "Name_Domain"
        If _Var_Type_For_Form = _Type_For_Form._BedehiKosor Then
            CmbSharhe.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        End If
    End Sub
    ''' <summary>
    ''' Adds stricter format checks on top of ClsGlobal.Validate_Date, assuming the fixed layout
    ''' YYYY/MM/DD: year at index 0, month at 5, day at 8. It also has side effects: validating the
    ''' start date enables or disables GrpKhedmat. Example: "1390/07/15" gives year 1390, month 7
    ''' and day 15, and passes because months 7 to 12 allow days 1 to 30.
    ''' </summary>
    Public Function Validate_Date(ByVal objControl As Control) As ValidationResult

        Dim TempResult As ValidationResult = ClsGlobal.Validate_Date(objControl.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
        If TempResult = ValidationResult.Valid Then
            ' A space means the input mask is not fully filled, so the date counts as missing. A
            ' following check can still overwrite this result.
            If objControl.Text.Contains(" ") Or objControl.Text = String.Empty Then
                TempResult = ValidationResult.IsNull
            End If
            ' Fewer than 10 characters cannot hold YYYY/MM/DD; setting InVaild here also keeps the
            ' later Substring calls from running past the end of the text.
            If objControl.Text.Length < 10 Then

                TempResult = ValidationResult.InVaild
            End If
            If TempResult = ValidationResult.Valid AndAlso CInt(objControl.Text.Substring(0, 4)) < 1000 Then
                TempResult = ValidationResult.InVaild
            End If
            If TempResult = ValidationResult.Valid AndAlso objControl.Text.Substring(5, 2).Length < 2 Then
                TempResult = ValidationResult.InVaild
            End If
            If TempResult = ValidationResult.Valid AndAlso (CInt(objControl.Text.Substring(5, 2)) < 1 Or CInt(objControl.Text.Substring(5, 2)) > 12) Then
                TempResult = ValidationResult.InVaild
            End If
            If TempResult = ValidationResult.Valid AndAlso objControl.Text.Substring(8, 2).Length < 2 Then
                TempResult = ValidationResult.InVaild
            End If
            ' Months 1 to 6 allow days 1 to 31, and months 7 to 12 allow days 1 to 30. The
            ' substrings are compared to numbers through implicit conversion.
            If TempResult = ValidationResult.Valid AndAlso (objControl.Text.Substring(5, 2) < 7 And (objControl.Text.Substring(8, 2) < 1 Or objControl.Text.Substring(8, 2) > 31) Or objControl.Text.Substring(5, 2) >= 7 And (objControl.Text.Substring(8, 2) < 1 Or objControl.Text.Substring(8, 2) > 30)) Then
                TempResult = ValidationResult.InVaild
            End If
            If (TxtEndDate.Text = String.Empty Or TxtEndDate.Text.Contains(" ")) AndAlso (objControl.Name = TxtEndDate.Name And TempResult = ValidationResult.Valid) AndAlso (Validate_Date(TxtStartDate) = ValidationResult.Valid And (CDbl(TxtEndDate.Text.Substring(0, 4)) * 10000 + CDbl((TxtEndDate.Text.Substring(5, 2))) * 100 + CDbl((TxtEndDate.Text.Substring(8, 2)))) <= CDbl(TxtStartDate.Text.Substring(0, 4)) * 10000 + CDbl((TxtStartDate.Text.Substring(5, 2))) * 100 + CDbl((TxtStartDate.Text.Substring(8, 2)))) Then
                TempResult = ValidationResult.IsEqualLess
            End If

            ' Whichever control is being validated, if both dates pass the base check, each is
            ' turned into a number YYYY*10000+MM*100+DD and compared. For example, start
            ' 1390/07/15 gives 13900715 and end 1389/12/01 gives 13891201, so the result is
            ' IsEqualLess. An end date equal to the start date is rejected too.
            If (ClsGlobal.Validate_Date(TxtEndDate.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And ClsGlobal.Validate_Date(TxtStartDate.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid) AndAlso (CDbl(TxtEndDate.Text.Substring(0, 4)) * 10000 + CDbl((TxtEndDate.Text.Substring(5, 2))) * 100 + CDbl((TxtEndDate.Text.Substring(8, 2)))) <= CDbl(TxtStartDate.Text.Substring(0, 4)) * 10000 + CDbl((TxtStartDate.Text.Substring(5, 2))) * 100 + CDbl((TxtStartDate.Text.Substring(8, 2))) Then
                TempResult = ValidationResult.IsEqualLess
            End If
            ' Only a valid start date can enable the service-length group, and then only when the
            ' global flag _Form580_Calc_Sanavat_InForm2_By_Bime_36 is False. An invalid start date
            ' always disables the group.
            If objControl.Name = TxtStartDate.Name And TempResult = ValidationResult.Valid Then
                If _Form580_Calc_Sanavat_InForm2_By_Bime_36 = True Then
                    GrpKhedmat.Enabled = False
                Else
                    GrpKhedmat.Enabled = True
                End If
            ElseIf objControl.Name = TxtStartDate.Name Then
                GrpKhedmat.Enabled = False
            End If
            ' A description containing ارفاقی leaves the service-length group editable even
            ' without dates, because such entries have no date range.
            If _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی")) Then
                GrpKhedmat.Enabled = True
            End If
        End If
        Return TempResult
    End Function
    ''' <summary>
    ''' Runs every check and marks each failing control through Err. It does not stop at the first
    ''' failure, so all errors show together. Returns True only when containerIsValid is never
    ''' cleared.
    ''' </summary>
    Public Function Validation() As Boolean
        Err.Clear()
        Dim Result As ValidationResult
        Dim containerIsValid As Boolean = True
        '******************************************Validate RangeDate 
        If Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی")) Then

            ' "1___/__/__" is the text of an untouched masked box, so a date is checked here only
            ' when something has been typed into it.
            If TxtStartDate.Text <> "1___/__/__" And TxtStartDate.Text <> String.Empty Then

                Result = Validate_Date(TxtStartDate)
                If Result <> ValidationResult.Valid Then

                    Err.SetError(TxtStartDate, Get_Msg_Validation(Result, "", ""))
                    containerIsValid = False

                End If
            End If
            If TxtEndDate.Text <> "1___/__/__" And TxtEndDate.Text <> String.Empty Then

                Result = Validate_Date(TxtEndDate)
                If Result <> ValidationResult.Valid Then

                    Err.SetError(TxtEndDate, Get_Msg_Validation(Result, "", ""))
                    containerIsValid = False

                End If

            End If
            If containerIsValid = True Then
                ' The period between the dates, taken as the return value of
                ' Calc_Per_Bazneshastegi, must be at least the entered length counted as
                ' years*360+months*30+days. For example, 2 years, 3 months and 10 days is
                ' 720+90+10=820 days.
                If Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, 0, 0, 0, False) < NumYear.Value * 360 + NumMonth.Value * 30 + NumDay.Value Then
                    containerIsValid = False
                    Err.SetError(GrpKhedmat, "تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد ")
                End If
                If Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, 0, 0, 0, False) < NumYearBime.Value * 360 + NumMonthBime.Value * 30 + NumDayBime.Value Then
                    containerIsValid = False
                    Err.SetError(GrpBime, "تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد ")
                End If
            End If
            If CmbSharhe.Text <> String.Empty Then
                ' For ordinary descriptions both dates become mandatory and the length checks run
                ' again, even if they already ran above. Descriptions containing پرچم, نظام or
                ' وظیفه skip this block, so their dates are checked only when typed.
                If Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی")) And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("پرچم")) And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("نظام")) And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("وظیفه")) Then
                    Result = Validate_Date(TxtStartDate)
                    If Result <> ValidationResult.Valid Then

                        Err.SetError(TxtStartDate, Get_Msg_Validation(Result, "", ""))
                        containerIsValid = False

                    End If
                    Result = Validate_Date(TxtEndDate)
                    If Result <> ValidationResult.Valid Then
                        If Result = ValidationResult.IsEqualLess Then
                            Err.SetError(TxtEndDate, "تاریخ پایان " & Get_Msg_Validation(Result, "", "") & " تاریخ شروع باشد")
                        Else
                            Err.SetError(TxtEndDate, Get_Msg_Validation(Result, "", ""))
                        End If
                        containerIsValid = False

                    End If

                    If Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, 0, 0, 0, False) < NumYear.Value * 360 + NumMonth.Value * 30 + NumDay.Value Then
                        Err.SetError(GrpKhedmat, "مقادیر وارد شده غیر قابل قبول می باشد")
                        containerIsValid = False
                    End If
                    If Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, 0, 0, 0, False) < NumYearBime.Value * 360 + NumMonthBime.Value * 30 + NumDayBime.Value Then
                        Err.SetError(GrpBime, "مقادیر وارد شده غیر قابل قبول می باشد")
                        containerIsValid = False
                    End If
                End If

            Else
                ' An empty description also forces both dates to be checked, whether or not
                ' anything was typed.
                Result = Validate_Date(TxtStartDate)
                If Result <> ValidationResult.Valid Then
                    Err.SetError(TxtStartDate, Get_Msg_Validation(Result, "", ""))
                    containerIsValid = False
                End If
                Result = Validate_Date(TxtEndDate)
                If Result <> ValidationResult.Valid Then
                    If Result = ValidationResult.IsEqualLess Then
                        Err.SetError(TxtEndDate, "تاریخ پایان " & Get_Msg_Validation(Result, "", "") & " تاریخ شروع باشد")
                    Else
                        Err.SetError(TxtEndDate, Get_Msg_Validation(Result, "", ""))
                    End If
                    containerIsValid = False
                End If
            End If


            ' A date box still counts as required while it is enabled. Entries containing ارفاقی
            ' clear and disable both boxes, so they never reach this point.
            If TxtStartDate.Enabled = True And TxtStartDate.Text = String.Empty Then
                Err.SetError(TxtStartDate, "وجود مقدار الزامی می باشد")
                containerIsValid = False
            End If
            If TxtEndDate.Enabled = True And TxtEndDate.Text = String.Empty Then
                Err.SetError(TxtEndDate, "وجود مقدار الزامی می باشد")
                containerIsValid = False
            End If
        End If

        '********************************************Validate Sharheh
        If CmbSharhe.Enabled = True And CmbSharhe.Text.Trim = String.Empty Then
            Err.SetError(CmbSharhe, "وجود مقدار الزامی می باشد")
            containerIsValid = False
        ElseIf CmbSharhe.Enabled = True And TxtEndDate.Text <> String.Empty And _FixFarsi_Hokm(CmbSharhe.Text) = _FixFarsi_Hokm("رسمی") And (_Form_State = _state._insert Or _Form_State = _state._Edit) And TxtEndDate.Text <> _dt_Ejra Then
            Err.SetError(TxtEndDate, "تاریخ پایان خدمت رسمی باید با تاریخ رویداد یکسان باشد")
            containerIsValid = False
        End If

        '********************************************Validate Groupbox Sal Mah Rooz
        If NumDay.Value = 0 And NumMonth.Value = 0 And NumYear.Value = 0 And (_Form580_Calc_Sanavat_InForm2_By_Bime_36 = False Or _Form580_Calc_Sanavat_InForm2_By_Bime_36 = True And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی"))) Then
            Err.SetError(GrpKhedmat, "مقدار سال و ماه و روز مدت خدمت قابل قبول برای محاسبه نمی تواند صفر باشد")
            containerIsValid = False
        End If
        '********************************************Validate Groupbox Sal Mah Rooz Bime
        If NumDayBime.Value = 0 And NumMonthBime.Value = 0 And NumYearBime.Value = 0 Then
            Err.SetError(GrpBime, "مقدار سال و ماه و روز مدت خدمتی كه بابت آن بیمه پرداخت شده نمی تواند صفر باشد")
            containerIsValid = False
        End If
        ' Both lengths are compared as total days (years*360+months*30+days). The insured length
        ' may not exceed the accepted one, with the same ارفاقی exemption as above.
        If NumDay.Value + NumMonth.Value * 30 + NumYear.Value * 360 < NumDayBime.Value + NumMonthBime.Value * 30 + NumYearBime.Value * 360 And (_Form580_Calc_Sanavat_InForm2_By_Bime_36 = False Or _Form580_Calc_Sanavat_InForm2_By_Bime_36 = True And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی"))) Then
            Err.SetError(GrpKhedmat, "مقدار سال و ماه و روز مدت خدمتی كه بابت آن بیمه پرداخت شده نمی تواند بزرگ تر از مقدار سال و ماه و روز مدت خدمت قابل قبول برای محاسبه باشد")
            containerIsValid = False
        End If

        Return containerIsValid


    End Function
    ''' <summary>
    ''' Copies the controls into Info without checking them. Because the OK handler calls it before
    ''' Validation, Info also holds the values of an attempt that failed.
    ''' </summary>
    Public Sub _Fill_InfoClsTbOne()
        Info._Days = NumDay.Value
        Info._DaysBime = NumDayBime.Value
        Info._EndDate = TxtEndDate.Text
        ' The record is stamped with the current user held in _CurrentUser.
        Info._ID_TBUser = _CurrentUser
        Info._Month = NumMonth.Value
        Info._MonthsBime = NumMonthBime.Value
        ' The description is stored as typed. The _FixFarsi_Hokm normalisation in FormClosing runs
        ' only after this copy.
        Info._Sharhe = CmbSharhe.Text
        Info._SharheBime = TxtSharheBime.Text
        Info._StartDate = TxtStartDate.Text
        Info._Type_For_Form_TbOne = _Var_Type_For_Form
        Info._Years = NumYear.Value
        Info._YearsBime = NumYearBime.Value
    End Sub
    ''' <summary>
    ''' The order matters: fill Info, validate, show any reminder, then set DialogResult and close.
    ''' On a validation failure the dialog stays open with the error marks showing.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnok.Click
        _Fill_InfoClsTbOne()
        If Validation() = True Then
            ' These reminders are phrased as questions, but the MsgBox result is not used, so the
            ' form closes either way.
            If _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("حق التدریس")) Or _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("نهضت")) Then
                MsgBox("آیا مطمئن هستید كه سابقه موثر وارد نموده اید؟", MsgBoxStyle.Information, "یادآوری")
            ElseIf _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("اسارت")) Then
                MsgBox("آیا مطمئن هستید كه سابقه اسارت را دو برابر وارد نموده اید؟", MsgBoxStyle.Information, "یادآوری")
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK


            Me.Close()

        End If

    End Sub
    ''' <summary>
    ''' Handles text changes in both date boxes. When both dates are valid, it recomputes the
    ''' accepted length from the range and writes it into the year, month and day controls. Those
    ''' writes raise their ValueChanged handler, which can copy the values into the insured fields.
    ''' </summary>
    Private Sub TxtStartDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEndDate.TextChanged, TxtStartDate.TextChanged
        Dim success As Integer
        ' Calling Validate_Date here also toggles GrpKhedmat as a side effect. Entries containing
        ' ارفاقی never recompute, since they have no dates.
        If Not (Validate_Date(TxtStartDate) = ValidationResult.Valid And Validate_Date(TxtEndDate) = ValidationResult.Valid) OrElse _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی")) Then

            success = 0
        Else
            success = 1
        End If
        If success = 1 And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("پرچم")) And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("نظام")) And Not _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("وظیفه")) Then
            Dim yearsum As Long
            Dim monthsum As Long
            Dim daysum As Long

            ' Each sum starts from the current control value. Whatever the calculation call leaves
            ' in these variables is what gets written back below.
            yearsum = NumYear.Value
            monthsum = NumMonth.Value
            daysum = NumDay.Value
            ' For descriptions containing غیررسمی or غیردولتی, the sums are loaded with the end
            ' date's year, month and day, and the start parts are passed separately to
            ' _Subract_Sabeghe_Bazneshastegi. Other descriptions go through Calc_Per_Bazneshastegi
            ' with both date strings.
            If _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("غیررسمی")) Or _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("غیردولتی")) Then
                Dim y_start As Integer = CInt(TxtStartDate.Text.Substring(0, 4))
                Dim m_start As Integer = CInt(TxtStartDate.Text.Substring(5, 2))
                Dim d_start As Integer = CInt(TxtStartDate.Text.Substring(8, 2))

                yearsum = CLng(TxtEndDate.Text.Substring(0, 4))
                monthsum = CLng(TxtEndDate.Text.Substring(5, 2))
                daysum = CLng(TxtEndDate.Text.Substring(8, 2))
                _Subract_Sabeghe_Bazneshastegi(yearsum, monthsum, daysum, y_start, m_start, d_start, False)
            Else
                Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, yearsum, monthsum, daysum, False)

            End If


            ' For اسارت entries, Sum_Sanavat is given doubled year, month and day values. The
            ' reminder on OK relates to the same doubling.
            If _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("اسارت")) Then
                Sum_Sanavat(yearsum * 2, monthsum * 2, daysum * 2, 1)
            End If

            ' A year total above the control's maximum shows a limit message and sets the year to
            ' 40. A negative total leaves the control as it was.
            If yearsum > NumYear.Maximum Then
                MsgBox("سقف سال 40  می باشد", MsgBoxStyle.Critical, "")
                NumYear.Value = 40
                yearsum = NumYear.Value
            ElseIf yearsum >= 0 Then
                NumYear.Value = yearsum
            End If

            If yearsum > NumYear.Maximum Then
                MsgBox("سقف سال 40  می باشد", MsgBoxStyle.Critical, "")
                NumYear.Value = 40
            ElseIf yearsum >= 0 Then
                NumYear.Value = CInt(yearsum)

            End If

            ' A month total above the maximum becomes 12 after the message. A negative total
            ' leaves the control unchanged.
            If monthsum > NumMonth.Maximum Then
                MsgBox("سقف ماه 12  می باشد", MsgBoxStyle.Critical, "")
                NumMonth.Value = 12
            ElseIf monthsum >= 0 Then
                NumMonth.Value = CInt(monthsum)

            End If
            ' A day total above the maximum is replaced by 29. A negative total leaves the control
            ' unchanged.
            If daysum > NumDay.Maximum Then
                MsgBox("سقف روز 30  می باشد", MsgBoxStyle.Critical, "")
                NumDay.Value = 29
            ElseIf daysum >= 0 Then
                NumDay.Value = CInt(daysum)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adjusts which date and group controls are editable when the description changes. The
    ''' _BedehiKosor caller matches the selected Id_Domain against four _Type_Savabegh_One members,
    ''' while other callers search the text for ارفاقی. Apart from that, both branches behave the
    ''' same.
    ''' </summary>
    Private Sub CmbSharhe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSharhe.TextChanged
        If _Var_Type_For_Form = _Type_For_Form._BedehiKosor Then
            If CmbSharhe.SelectedValue = _Type_Savabegh_One._Erfaghi Or CmbSharhe.SelectedValue = _Type_Savabegh_One._Erfaghi_Estesnai Or CmbSharhe.SelectedValue = _Type_Savabegh_One._Erfaghi_Farzand_Shahid Or CmbSharhe.SelectedValue = _Type_Savabegh_One._Erfaghi_Janbaz Then
                ' Clearing the dates raises the date TextChanged handler, which then skips
                ' recalculation because the dates no longer validate.
                TxtStartDate.Text = ""
                TxtEndDate.Text = ""
                TxtStartDate.Enabled = False
                TxtEndDate.Enabled = False
                ' When the dates are removed, the service length can be typed by hand only while
                ' the global flag is False.
                GrpKhedmat.Enabled = Not _Form580_Calc_Sanavat_InForm2_By_Bime_36


            ElseIf ClsGlobal.Validate_Date(TxtStartDate.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                GrpKhedmat.Enabled = False
                GrpBime.Enabled = False
                TxtStartDate.Enabled = True
                TxtEndDate.Enabled = True
            ElseIf _FixFarsi_Hokm(CmbSharhe.Text) = _FixFarsi_Hokm("رسمی") And _Form_State = _state._insert And TxtEndDate.Text <> String.Empty Then
                TxtEndDate.Text = _dt_Ejra
                TxtStartDate.Enabled = True
                TxtEndDate.Enabled = True
            End If
        Else
            If _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی")) Then
                TxtStartDate.Text = ""
                TxtEndDate.Text = ""
                TxtStartDate.Enabled = False
                TxtEndDate.Enabled = False
                GrpKhedmat.Enabled = Not _Form580_Calc_Sanavat_InForm2_By_Bime_36
            ElseIf ClsGlobal.Validate_Date(TxtStartDate.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                GrpKhedmat.Enabled = False
                GrpBime.Enabled = False
                TxtStartDate.Enabled = True
                TxtEndDate.Enabled = True
            ElseIf _FixFarsi_Hokm(CmbSharhe.Text) = _FixFarsi_Hokm("رسمی") And _Form_State = _state._insert And TxtEndDate.Text <> String.Empty Then
                TxtEndDate.Text = _dt_Ejra
                TxtStartDate.Enabled = True
                TxtEndDate.Enabled = True
            End If
        End If

    End Sub

    Private Sub TxtStartDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStartDate.GotFocus
        If TxtStartDate.Enabled = True Then TxtStartDate.SelectAll()
    End Sub


    Private Sub TxtEndDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEndDate.GotFocus
        If TxtEndDate.Enabled = True Then TxtEndDate.SelectAll()
    End Sub

    ''' <summary>
    ''' Selecting the digits on focus makes typing replace the value instead of appending to it. The
    ''' other numeric controls below do the same.
    ''' </summary>
    Private Sub NumDay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDay.GotFocus
        NumDay.Select(0, NumDay.Value.ToString.Length)
    End Sub

    Private Sub NumMonth_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMonth.GotFocus
        NumMonth.Select(0, NumMonth.Value.ToString.Length)
    End Sub

    Private Sub NumYear_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumYear.GotFocus
        NumYear.Select(0, NumYear.Value.ToString.Length)
    End Sub

    Private Sub NumDayBime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDayBime.GotFocus
        NumDayBime.Select(0, NumDayBime.Value.ToString.Length)
    End Sub

    Private Sub NumMonthBime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMonthBime.GotFocus
        NumMonthBime.Select(0, NumMonthBime.Value.ToString.Length)
    End Sub

    Private Sub NumYearBime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumYearBime.GotFocus
        NumYearBime.Select(0, NumYearBime.Value.ToString.Length)
    End Sub

    Private Sub TxtSharheBime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSharheBime.GotFocus
        TxtSharheBime.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs on every close, including cancel, so the combo text always leaves the form normalised.
    ''' </summary>
    Private Sub FrmInsert580One_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CmbSharhe.Text = _FixFarsi_Hokm(CmbSharhe.Text)
    End Sub

    ''' <summary>
    ''' Keeps the insured length equal to the accepted length while both dates are valid, or while
    ''' the description contains ارفاقی. This copy happens only when the global flag is False or the
    ''' form is inserting. And binds tighter than Or, so the date test and the ارفاقی test are
    ''' alternatives.
    ''' </summary>
    Private Sub NumDay_Month_Year_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumDay.ValueChanged, NumMonth.ValueChanged, NumYear.ValueChanged

        If (ClsGlobal.Validate_Date(TxtStartDate.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And ClsGlobal.Validate_Date(TxtEndDate.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Or _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی"))) AndAlso (_Form580_Calc_Sanavat_InForm2_By_Bime_36 = False Or _Form_State = _state._insert) Then
            NumYearBime.Value = NumYear.Value
            NumMonthBime.Value = NumMonth.Value
            NumDayBime.Value = NumDay.Value
        End If

        ' The insured group is editable only when the global flag is True and either some length
        ' is nonzero or the entry contains ارفاقی. Otherwise it just mirrors the copy above.
        If (NumDay.Value > 0 Or NumMonth.Value > 0 Or NumYear.Value > 0 Or _FixFarsi_Hokm(CmbSharhe.Text).Contains(_FixFarsi_Hokm("ارفاقی"))) And _Form580_Calc_Sanavat_InForm2_By_Bime_36 = True Then
            GrpBime.Enabled = True
        Else
            GrpBime.Enabled = False
        End If

    End Sub

    Private Sub FrmInsert580One_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' State _None opens the dialog for viewing only: every input is disabled, OK is hidden and
        ' Cancel is relabelled as a close button.
        If _Form_State = _state._None Then
            CmbSharhe.Enabled = False
            TxtEndDate.Enabled = False
            TxtSharheBime.Enabled = False
            TxtStartDate.Enabled = False
            NumDay.Enabled = False
            NumDayBime.Enabled = False
            NumMonth.Enabled = False
            NumMonthBime.Enabled = False
            NumYear.Enabled = False
            NumYearBime.Enabled = False
            Btnok.Visible = False
            BtnCancel.Text = "بستن"
        End If
    End Sub

End Class
