' Gathers every problem in the stage's input into an in-memory message table and marks the
' offending controls through the form's Err provider. Stage Two first checks the fields common to
' all law types. When ClsGlobal._BedehiKosor_Simple is set, it then checks the fields and decree
' items that the law type in _Var_TypeGhanon requires. Decree items are rows of GrdinfoHokm's
' table keyed by CodePardakht, and records are rows of GrdInfo's table keyed by Type. Many item
' checks apply only when the execution date typed in TxtEjraHokm falls past a given day. The
' message table is finally bound to a FrmKhata dialog, whose Type column filter and button choice
' settle what the caller receives.
Imports misarel.ClsGlobal
Imports Janus.Windows.GridEX


Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form for the current stage. Each problem becomes a row in DtTable, and most
    ''' are also marked on their control with Err.SetError. _Result starts True and any failed check
    ''' clears it. After the stage checks, _Fi_Type and the record count run for every stage.
    ''' FrmKhata may then be shown, and it can turn _Result back to True when no blocking row remains.
    ''' Returns True when the caller may go on.
    ''' </summary>
    Public Function _Validation() As Boolean
        ' Every check between here and the dialog only ever sets _Result to False. The dialog
        ' branches at the end are the only code that sets it back to True. A new check that adds a
        ' row but does not clear _Result therefore does not stop the caller unless the dialog
        ' blocks.
        Dim _Result As Boolean = True
        ' _Reason is used only around the _Fi_Type call after the stage checks, where it becomes
        ' the text of a message row and of the grid mark.
        Dim _Reason As String
        ' Clearing Err first removes the error icons left by an earlier run of this function.
        ' Without it, a control fixed since then would keep showing its old mark.
        Err.Clear()
        ' A receives the decree date result in stage Two. Its starting value Valid means nothing
        ' is reported for that date if the check never runs, as in stage One.
        Dim A As ValidationResult = ValidationResult.Valid
        ' The dialog is built before any check runs, even though it is shown only on failure or
        ' for the Hamahang law type. It is disposed just before the function returns, whether or
        ' not it was shown.
        Dim FrmK As New FrmKhata
        ' Manual is kept only when the dialog stays hidden. The display branch at the end switches
        ' it to CenterScreen before showing it.
        FrmK.StartPosition = FormStartPosition.Manual
        ' DtTable is the list that the dialog's grid binds to. Each row carries the message text
        ' in Msg, an optional label in Field (set only by the informal records notice), and an
        ' _Alert value in Type.
        Dim DtTable As New DataTable
        Dim Row As DataRow
        DtTable.Columns.Add("Field", GetType(String))
        DtTable.Columns.Add("Msg", GetType(String))
        ' Type is an Integer column so that the filter Type=2 at the end can match the stored
        ' _Alert values. Whichever _Alert member has the value 2 is the one whose rows make the
        ' dialog close-only.
        DtTable.Columns.Add("Type", GetType(Integer))
        ' Only stages One and Two have checks of their own. Any other stage value falls straight
        ' through to the _Fi_Type and record count checks that follow this Select.
        Select Case _Var_Stage
            Case _Stage.One
                ' In stage One this only clears _Result and adds no row. The message the user sees comes
                ' from the record-count check after the Select, which runs for every stage.
                If GrdInfo.RecordCount = 0 Then
                    ' Get_Msg_Validation with IsNull and two empty strings supplies the generic
                    ' required text. It is used as the icon text only; the message row, where one
                    ' is added, carries its own wording.
                    Err.SetError(GrdInfo, ClsGlobal.Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                    _Result = False
                End If
            Case _Stage.Two
                ' DvHokm is only declared here. It gets an instance just before the Hamahang
                ' decree item checks, its only user, and its RowFilter is replaced before each
                ' item.
                Dim DvHokm As DataView
                '-0-اعتبار سنجی نحوه محاسبه
                Dim DvSavabegh As New DataView
                ' Assigning GrdInfo's DataSource to DataView.Table means these checks expect the
                ' record grid to be bound to a DataTable. The view filters that table in place, so
                ' the counts below always reflect the current records.
                DvSavabegh.Table = GrdInfo.DataSource
                ' (2).ToString builds the filter text Type=2, which selects records whose Type
                ' column equals 2. A single such record is enough to add the notice below.
                DvSavabegh.RowFilter = "Type=" & (2).ToString
                If DvSavabegh.Count <> 0 Then
                    Row = DtTable.NewRow
                    Row("Msg") = "با توجه به وجود سوابق غیررسمی خدمت نظام وظیفه از تاریخ 1403/05/01 باید بر اساس آخرین حکم زمان تقاضا محاسبه گردد"
                    Row("Field") = "نحوه محاسبه"
                    ' This notice does not clear _Result. It appears only when the dialog opens for
                    ' another reason or the law type is Hamahang.
                    Row("Type") = _Alert.None
                    DtTable.Rows.Add(Row)
                    ' GrdInfo gets an error icon with the notice text even though _Result stays
                    ' True. The user may therefore see a mark on the grid while the caller is
                    ' still allowed to go on.
                    Err.SetError(GrdInfo, Row("Msg"))
                End If

                '---------------------------------------------------------------

                If Me.NumGoroh.Value = 0 Then
                    Err.SetError(Me.NumGoroh, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                    _Result = False
                    Row = DtTable.NewRow
                    Row("Msg") = " وارد كردن گروه الزامی می باشد"
                    Row("Type") = _Alert.khata
                    DtTable.Rows.Add(Row)
                End If

                '---------------------------------------------------------------
                '-3-اعتبار سنجی تاریخ حکم
                'بررسی تاریخ صدور حکم
                A = Validate_Date(Me.TxtSodorHokm.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
                If A = ValidationResult.InVaild Then
                    Err.SetError(Me.TxtSodorHokm, " مقدار تاریخ صدور حكم نامعتبر است")
                    _Result = False
                    Row = DtTable.NewRow
                    Row("Msg") = " مقدار تاریخ صدور حكم نامعتبر است"
                    Row("Type") = _Alert.khata
                    DtTable.Rows.Add(Row)
                ElseIf A = ValidationResult.IsNull Then
                    Err.SetError(Me.TxtSodorHokm, " وارد كردن مقدار تاریخ صدور حكم الزامی است")
                    _Result = False
                    Row = DtTable.NewRow
                    Row("Msg") = "وارد كردن مقدار تاریخ صدور حكم الزامی است"
                    Row("Type") = _Alert.khata
                    DtTable.Rows.Add(Row)
                End If
                'broresy shomare hokm
                If Me.TxtSnHokm.Text.Trim = String.Empty Then
                    Err.SetError(Me.TxtSnHokm, " وارد كردن مقدار شماره حكم الزامی است")
                    _Result = False
                    Row = DtTable.NewRow
                    Row("Msg") = "وارد كردن مقدار شماره حكم الزامی است"
                    Row("Type") = _Alert.khata
                    DtTable.Rows.Add(Row)
                End If

                '---------------------------------------------------------------
                '-7-اعتبار سنجی مقطع تحصیلی
                If Me.CmbMadrak.SelectedIndex = -1 Then
                    Err.SetError(Me.CmbMadrak, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                    _Result = False
                    Row = DtTable.NewRow
                    Row("Msg") = " وارد كردن مدرك تحصیلی الزامی می باشد"
                    Row("Type") = _Alert.khata
                    DtTable.Rows.Add(Row)
                ElseIf Not IsDBNull(CmbMadrak.SelectedValue) And Not IsNothing(CmbMadrak.SelectedValue) Then
                    ' The field of study is required only when the chosen level is _Madrak.Diplom
                    ' or later in that enum's order. Lower levels may leave TxtReshteMadrak empty.
                    If (Me.TxtReshteMadrak.Text.Trim = String.Empty And CmbMadrak.SelectedValue >= ClsGlobal._Madrak.Diplom) Then
                        Err.SetError(Me.TxtReshteMadrak, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                        _Result = False
                        Row = DtTable.NewRow
                        Row("Msg") = " وارد كردن رشته تحصیلی الزامی می باشد"
                        Row("Type") = _Alert.khata
                        DtTable.Rows.Add(Row)
                    End If
                End If
                '---------------------------------------------------------------

                If ClsGlobal._BedehiKosor_Simple Then
                    ' Each law type has its own set of required fields. A _Var_TypeGhanon value
                    ' outside these three cases adds no further checks.
                    Select Case _Var_TypeGhanon
                        Case _TypeGhanon.Before70
                            ' In Visual Basic a comparison with Nothing compares with the type's
                            ' default, so a pay level of zero, as well as an empty one, is
                            ' reported as missing.
                            If Me.numPaye.Value = Nothing Then
                                Err.SetError(Me.numPaye, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن پایه الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                        Case _TypeGhanon.Hamahang
                            ' All three list selections are checked independently, so the dialog
                            ' lists every missing one at once rather than stopping at the first.
                            If Me.CmbMaghta.SelectedIndex = -1 Then
                                Err.SetError(Me.CmbMaghta, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن مقطع محل خدمت الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            If Me.CmbRasteh.SelectedIndex = -1 Then
                                Err.SetError(Me.CmbRasteh, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن رسته شغلی الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            If Me.CmbReshtehShoghli.SelectedIndex = -1 Then
                                Err.SetError(Me.CmbReshtehShoghli, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن رشته شغلی الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            ' The first four characters of TxtEjraHokm are read as the year, and
                            ' the comparison converts them to a number. This check and those after
                            ' it expect the execution date in a yyyy/mm/dd layout. With 1383/01/01
                            ' a rank selection is required; with 1382/12/29 it is not.
                            If TxtEjraHokm.Text.Substring(0, 4) > 1382 _
                                    AndAlso CmbRotbe.SelectedIndex = -1 Then
                                Err.SetError(CmbRotbe, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن رتبه شغلی الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            ' By this point _Result also holds the results of the general stage Two
                            ' checks above: group, decree date, decree number and education. Any
                            ' failure there skips the marital status check and every salary item
                            ' check for Hamahang, so those problems show up only after the earlier
                            ' ones are corrected.
                            If _Result = False Then Exit Select
                            ' Marital status is required only when the execution year is exactly
                            ' 1381; every other year skips the check. It sits after the early
                            ' exit, so it is reported only once the earlier checks pass.
                            If TxtEjraHokm.Text.Substring(0, 4) = 1381 _
                                AndAlso CmbTaahol.SelectedIndex = -1 Then
                                Err.SetError(CmbTaahol, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن وضعیت تاهل الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            '-اعتبار سنجی ثبت حقوق مبنا
                            If GrdInfo.RowCount <> 0 Then
                                DvHokm = New DataView
                                ' Every later filter in this block reuses this one view and
                                ' replaces its RowFilter. Each Count below therefore reflects only
                                ' the filter set just before it.
                                DvHokm.Table = GrdinfoHokm.DataSource
                                ' Either code counts as the base pay item. One row of code 1 plus
                                ' one row of code 44 gives Count 2 and is reported as a duplicate,
                                ' exactly as two rows of code 1 would be.
                                DvHokm.RowFilter = "CodePardakht=" & 1 & " or CodePardakht=" & 44
                                If DvHokm.Count = 0 Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = "حقوق مبنا یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(GrdInfo, "حقوق مبنا یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                    _Result = False
                                ElseIf DvHokm.Count > 1 Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = "حقوق مبنا را بیش از یک بار ثبت نموده اید."
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(GrdInfo, "حقوق مبنا را بیش از یک بار ثبت نموده اید.")
                                    _Result = False
                                Else
                                    ' The amount tests run in this order so that the comparison
                                    ' with 0 only ever sees a value that is present and numeric. A
                                    ' DBNull or text amount is reported before it could reach that
                                    ' comparison.
                                    If IsDBNull(DvHokm(0)("FiNew")) Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "مبلغ حقوق مبنا را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "مبلغ حقوق مبنا را ثبت نمایید.")
                                        _Result = False
                                    ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "مبلغ حقوق مبنا باید مقداری عددی باشد."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "مبلغ حقوق مبنا باید مقداری عددی باشد.")
                                        _Result = False
                                    ElseIf DvHokm(0)("FiNew") = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "مبلغ حقوق مبنا را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "مبلغ حقوق مبنا را ثبت نمایید.")
                                        _Result = False
                                    End If
                                End If
                                '----------------------------------------------
                                '-پایان اعتبار سنجی ثبت حقوق مبنا
                                '-اعتبار سنجی ثبت  فوق العاده شغل
                                DvHokm.RowFilter = "CodePardakht=" & 2 & " or CodePardakht=" & 45
                                If DvHokm.Count = 0 Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(GrdInfo, "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                    _Result = False
                                ElseIf DvHokm.Count > 1 Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = "فوق العاده شغل را بیش از یک بار ثبت نموده اید."
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(GrdInfo, "فوق العاده شغل را بیش از یک بار ثبت نموده اید.")
                                    _Result = False
                                Else
                                    If IsDBNull(DvHokm(0)("FiNew")) Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "مبلغ فوق العاده شغل را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "مبلغ فوق العاده شغل را ثبت نمایید.")
                                        _Result = False
                                    ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "مبلغ فوق العاده شغل باید مقداری عددی باشد."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "مبلغ فوق العاده شغل باید مقداری عددی باشد.")

                                        _Result = False
                                    ElseIf DvHokm(0)("FiNew") = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "مبلغ فوق العاده شغل را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "مبلغ فوق العاده شغل را ثبت نمایید.")
                                        _Result = False
                                    End If
                                End If
                                ' An empty post ends the Hamahang item checks. Codes 63/57 onward
                                ' are checked only in the Else branch, so their problems surface
                                ' only once a post is entered. The text is not trimmed, so spaces
                                ' alone count as a post.
                                If TxtPost.Text = String.Empty Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = " وارد کردن پست سازمانی الزامی می باشد"
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(TxtPost, "وارد کردن پست سازمانی الزامی می باشد")
                                    _Result = False
                                Else
                                    '-پایان اعتبار سنجی ثبت  فوق العاده شغل
                                    '-اعتبار سنجی ثبت  فوق العاده جذب
                                    DvHokm.RowFilter = "CodePardakht=" & 63 & " or CodePardakht=" & 57
                                    ' From here on, a missing item or a missing or zero amount is
                                    ' logged as _Alert.None. Duplicates and non-numeric amounts
                                    ' use _Alert.khata. Both still clear _Result, so the dialog is
                                    ' shown. The items for codes 1/44 and 2/45 above use
                                    ' _Alert.khata in every case.
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده جذب یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده جذب یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده جذب را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده جذب را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده جذب را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده جذب را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده جذب باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده جذب باید مقداری عددی باشد.")
                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده جذب را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده جذب را ثبت نمایید.")
                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت  فوق العاده جذب
                                    '-اعتبار سنجی ثبت  فوق العاده ویژه
                                    DvHokm.RowFilter = "CodePardakht=" & 66
                                    ' Code 66 is required when the year is after 1383 and the rank
                                    ' index is 2 or higher. The test against -1 is already implied
                                    ' by the test against 1. For example, year 1385 with index 3
                                    ' and no code 66 row reports the item as missing.
                                    If TxtEjraHokm.Text.Substring(0, 4) > 1383 And CmbRotbe.SelectedIndex <> -1 And CmbRotbe.SelectedIndex > 1 Then
                                        If DvHokm.Count = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                            _Result = False
                                        ElseIf DvHokm.Count > 1 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "فوق العاده ویژه را بیش از یک بار ثبت نموده اید."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "فوق العاده ویژه را بیش از یک بار ثبت نموده اید.")
                                            _Result = False
                                        Else
                                            If IsDBNull(DvHokm(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ فوق العاده ویژه را ثبت نمایید."
                                                Row("Type") = _Alert.None
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ فوق العاده ویژه را ثبت نمایید.")
                                                _Result = False
                                            ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ فوق العاده ویژه باید مقداری عددی باشد."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ فوق العاده ویژه باید مقداری عددی باشد.")
                                                _Result = False
                                            ElseIf DvHokm(0)("FiNew") = 0 Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ فوق العاده ویژه را ثبت نمایید."
                                                Row("Type") = _Alert.None
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ فوق العاده ویژه را ثبت نمایید.")
                                                _Result = False
                                            End If
                                        End If
                                    ElseIf CmbRotbe.SelectedIndex < 2 And DvHokm.Count <> 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "با توجه به رتبه به پرسنل فوق العاده ویژه تعلق نمی گیرد و باید آن را حذف نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "با توجه به رتبه به پرسنل فوق العاده ویژه تعلق نمی گیرد و باید آن را حذف نمایید.")
                                        _Result = False
                                    End If
                                    '-پایان اعتبار سنجی ثبت  فوق العاده ویژه
                                    '-اعتبار سنجی ثبت  فوق العاده سختی کار
                                    DvHokm.RowFilter = "CodePardakht=" & 4
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده سختی کار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه فوق العاده سختی کار در حکم وجود دارد این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده سختی کار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه فوق العاده سختی کار در حکم وجود دارد این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده سختی کار را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده سختی کار را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده سختی کار را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده سختی کار را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده سختی کار باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده سختی کار باید مقداری عددی باشد.")

                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده سختی کار را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده سختی کار را ثبت نمایید.")
                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت  فوق العاده سختی کار
                                    '-اعتبار سنجی ثبت  فوق العاده برجستگی
                                    DvHokm.RowFilter = "CodePardakht=" & 54 & " or CodePardakht=" & 47
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده برجستگی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه فوق العاده برجستگی در حکم وجود دارد این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده برجستگی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه فوق العاده برجستگی در حکم وجود دارد این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده برجستگی را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده برجستگی را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده برجستگی را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده برجستگی را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده برجستگی باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده برجستگی باید مقداری عددی باشد.")

                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده برجستگی را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده برجستگی را ثبت نمایید.")

                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت  فوق العاده برجستگی

                                    '-اعتبار سنجی ثبت  ترمیم فوق العاده جذب
                                    DvHokm.RowFilter = "CodePardakht=" & 30
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = " ترمیم فوق العاده جذب یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه  ترمیم فوق العاده جذب در حکم وجود دارد این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, " ترمیم فوق العاده جذب یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه  ترمیم فوق العاده جذب در حکم وجود دارد این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = " ترمیم فوق العاده جذب را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, " ترمیم فوق العاده جذب را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ  ترمیم فوق العاده جذب را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ  ترمیم فوق العاده جذب را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ  ترمیم فوق العاده جذب باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ  ترمیم فوق العاده جذب باید مقداری عددی باشد.")

                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ  ترمیم فوق العاده جذب را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ  ترمیم فوق العاده جذب را ثبت نمایید.")

                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت   ترمیم فوق العاده جذب
                                    '-اعتبار سنجی ثبت  فوق العاده استثنایی
                                    DvHokm.RowFilter = "CodePardakht=" & 60
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده استثنائی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه فوق العاده استثنائی در حکم وجود دارد این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده استثنائی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه فوق العاده استثنائی در حکم وجود دارد این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده استثنائی را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده استثنائی را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده استثنائی را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده استثنائی را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده استثنائی باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده استثنائی باید مقداری عددی باشد.")

                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ فوق العاده استثنائی را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ فوق العاده استثنائی را ثبت نمایید.")

                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت  فوق العاده استثنائی
                                    '-اعتبار سنجی ثبت  تفاوت حقوق باهیئت علمی
                                    DvHokm.RowFilter = "CodePardakht=" & 59
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "تفاوت حقوق باهیئت علمی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه تفاوت حقوق باهیئت علمی در حکم وجود دارد این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "تفاوت حقوق باهیئت علمی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه تفاوت حقوق باهیئت علمی در حکم وجود دارد این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "تفاوت حقوق باهیئت علمی را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "تفاوت حقوق باهیئت علمی را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ تفاوت حقوق باهیئت علمی را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ تفاوت حقوق باهیئت علمی را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ تفاوت حقوق باهیئت علمی باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ تفاوت حقوق باهیئت علمی باید مقداری عددی باشد.")
                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ تفاوت حقوق باهیئت علمی را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ تفاوت حقوق باهیئت علمی را ثبت نمایید.")
                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت   تفاوت حقوق باهیئت علمی
                                    '-اعتبار سنجی ثبت  حق مسئولیت
                                    DvHokm.RowFilter = "CodePardakht=" & 26 & " or CodePardakht=" & 46
                                    If DvHokm.Count = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "حق مسئولیت  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه حق مسئولیت  در حکم وجود دارد این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "حق مسئولیت  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد.چنانچه حق مسئولیت  در حکم وجود دارد این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf DvHokm.Count > 1 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "حق مسئولیت  را بیش از یک بار ثبت نموده اید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "حق مسئولیت  را بیش از یک بار ثبت نموده اید.")
                                        _Result = False
                                    Else
                                        If IsDBNull(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ حق مسئولیت  را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ حق مسئولیت  را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Not IsNumeric(DvHokm(0)("FiNew")) Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ حق مسئولیت  باید مقداری عددی باشد."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ حق مسئولیت  باید مقداری عددی باشد.")
                                            _Result = False
                                        ElseIf DvHokm(0)("FiNew") = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "مبلغ حق مسئولیت  را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "مبلغ حق مسئولیت  را ثبت نمایید.")
                                            _Result = False
                                        End If
                                    End If
                                    '-پایان اعتبار سنجی ثبت   حق مسئولیت
                                End If
                            End If
                        ' Khadamat has no early exit like Hamahang's. Its field errors and decree
                        ' item errors are therefore listed together in the same dialog.
                        Case _TypeGhanon.Khadamat
                            If CmbMaghta.SelectedIndex = -1 Then
                                Err.SetError(Me.CmbMaghta, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن مقطع محل خدمت الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            If CmbRasteh.SelectedIndex = -1 Then
                                Err.SetError(Me.CmbRasteh, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن رسته شغلی الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            If CmbReshtehShoghli.SelectedIndex = -1 Then
                                Err.SetError(Me.CmbReshtehShoghli, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                ' When text was typed into the box but no list entry is selected,
                                ' the message differs from the plain required wording used when
                                ' the box is empty.
                                If Not Me.CmbReshtehShoghli.Text = String.Empty Then
                                    Row("Msg") = "  رشته شغلی در جدول رشته شغلی  نرم افزار تعریف نشده است "
                                Else
                                    Row("Msg") = " وارد كردن رشته شغلی الزامی می باشد"
                                End If
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            ' Unlike the decree number check, the post text is not trimmed here
                            ' either, so a post made only of spaces passes.
                            If TxtPost.Text = String.Empty Then
                                Err.SetError(Me.TxtPost, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن پست سازمانی الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If

                            ' Khadamat requires a rank for every execution date, whereas Hamahang
                            ' requires it only after 1382.
                            If CmbRotbe.SelectedIndex = -1 Then
                                Err.SetError(CmbRotbe, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                _Result = False
                                Row = DtTable.NewRow
                                Row("Msg") = " وارد كردن رتبه شغلی الزامی می باشد"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                            End If
                            ' HavaYek42 records whether any record has Type _HagholTadris_22_5.
                            ' HavayekGhablTarikh records whether any record has some other
                            ' non-null Type. Records whose Type is null set neither flag.
                            Dim HavaYek42 As Boolean = False
                            Dim HavayekGhablTarikh As Boolean = False
                            ' GetRows walks every grid row. Both flags can end up True, which is
                            ' the mixed case rejected in the ElseIf further down.
                            For Each ROW1 As GridEXRow In Me.GrdInfo.GetRows
                                If Not IsDBNull(ROW1.Cells("Type").Value) Then
                                    If ROW1.Cells("Type").Value = _TypeGovahiBedehiKosor._HagholTadris_22_5 Then
                                        HavaYek42 = True
                                    Else
                                        HavayekGhablTarikh = True
                                    End If
                                End If
                            Next
                            ' Decree items are checked only when the records have Types other
                            ' than _HagholTadris_22_5 and none of that Type. Records of that Type
                            ' alone skip this whole block; mixed records are reported below.
                            If Me.GrdInfo.RowCount <> 0 And HavayekGhablTarikh And Not HavaYek42 Then
                                ' Dv serves all the Khadamat item checks. Its Table is switched to
                                ' the record table for the Type 9 count and then set back, so each
                                ' use first sets the Table it needs.
                                Dim Dv As New DataView
                                Dv.Table = GrdinfoHokm.DataSource
                                ' These flags record, item by item, whether a single row exists
                                ' and whether its amount is non-zero. They are set in the
                                ' date-gated lookups below and read by the reporting blocks after
                                ' them. Outside an item's date window the lookup sets its flags
                                ' True, so no message is produced.
                                Dim havayekAvaliyat As Boolean = False
                                Dim HavayekHalaval As Boolean = False
                                Dim havayekAvliayatVijeh As Boolean = False
                                Dim havayekHalavalVijeh As Boolean = False
                                Dim havayekGheyreAvaliyat As Boolean = False
                                Dim havayekGheyreHalaval As Boolean = False
                                ' The amounts of codes 86 and 88 are kept as Long for the 75
                                ' percent test. A value of 0 means the row was missing, null or
                                ' zero.
                                Dim mablagh_ayesograftegi As Long = 0
                                Dim mablagh_fog_aheyat_elmi As Long = 0
                                Dim hayek_ayitem_ayesargraftegi As Boolean = False
                                Dim hayek_ayitem_fog_aheyat_elmi As Boolean = False
                                Dim HavayekGheyreAvaliyatFog_atadris As Boolean = False
                                Dim havaGheyreHalavalFog_aTadris As Boolean = False

                                ' Execution dates after 1394/11 need exactly one code 66 row. With
                                ' 1394/12/05 the year is 1394 and the month 12 exceeds 11, so the
                                ' lookup runs. With 1394/11/30 the Else branch runs and no code 66
                                ' row is needed.
                                If Me.TxtEjraHokm.Text.Substring(0, 4) > 1394 Or (Me.TxtEjraHokm.Text.Substring(0, 4) = 1394 And Me.TxtEjraHokm.Text.Substring(5, 2) > 11) Then
                                    HavayekGheyreAvaliyatFog_atadris = True
                                    Dv.RowFilter = "CodePardakht=" & 66
                                    ' A single code 66 row with a DBNull amount takes neither
                                    ' inner branch. havaGheyreHalavalFog_aTadris then stays False,
                                    ' and the row is reported later like a missing item.
                                    If Dv.Count = 1 Then
                                        If Not IsDBNull(Dv(0)("FiNew")) Then
                                            If Dv(0)("FiNew") <> 0 Then
                                                havaGheyreHalavalFog_aTadris = True

                                            Else
                                                _Result = False
                                                havayekGheyreAvaliyat = False

                                            End If
                                        End If
                                    Else
                                        _Result = False
                                        havaGheyreHalavalFog_aTadris = False
                                    End If
                                Else
                                    ' Before the window both code 66 flags are True, so the later
                                    ' report adds nothing for this item.
                                    HavayekGheyreAvaliyatFog_atadris = True
                                    havaGheyreHalavalFog_aTadris = True
                                End If
                                ' Code 4 is needed once the date is after 1389/09, so 1389/10/01
                                ' requires it. hayek_ayitem_fog_aheyat_elmi ends False for no
                                ' single row or a null amount, and havayekGheyreAvaliyat ends
                                ' False for a zero amount. The report below picks its wording from
                                ' that difference.
                                If Me.TxtEjraHokm.Text.Substring(0, 4) > 1389 Or (Me.TxtEjraHokm.Text.Substring(0, 4) = 1389 And Me.TxtEjraHokm.Text.Substring(5, 2) > 9) Then
                                    hayek_ayitem_fog_aheyat_elmi = True
                                    Dv.RowFilter = "CodePardakht=" & 4
                                    If Dv.Count = 1 Then


                                        If Not IsDBNull(Dv(0)("FiNew")) Then
                                            If Dv(0)("FiNew") <> 0 Then
                                                havayekGheyreAvaliyat = True
                                            Else
                                                _Result = False
                                                havayekGheyreAvaliyat = False
                                            End If
                                        Else

                                            _Result = False
                                            hayek_ayitem_fog_aheyat_elmi = False


                                        End If

                                    Else

                                        _Result = False
                                        hayek_ayitem_fog_aheyat_elmi = False
                                    End If
                                Else
                                    hayek_ayitem_fog_aheyat_elmi = True
                                    havayekGheyreAvaliyat = True
                                End If
                                ' Code 2 is needed for dates after 1392/03/26 unless the post
                                ' text, after _FixFarsi, contains the word tested here. 1392/03/27
                                ' qualifies through the day part and 1392/04/01 through the month
                                ' part. When the post matches, both code 2 flags are set True.
                                If _FixFarsi(Me.TxtPost.Text).Contains("دانشجو") = False And (Me.TxtEjraHokm.Text.Substring(0, 4) > 1392 _
                                 Or (Me.TxtEjraHokm.Text.Substring(0, 4) = 1392 And Me.TxtEjraHokm.Text.Substring(5, 2) > 3 _
                                 Or (Me.TxtEjraHokm.Text.Substring(0, 4) = 1392 And Me.TxtEjraHokm.Text.Substring(5, 2) = 3 And Me.TxtEjraHokm.Text.Substring(8, 2) > 26))) Then
                                    Dv.RowFilter = "CodePardakht=" & 2
                                    If Dv.Count = 1 Then
                                        If Not IsDBNull(Dv(0)("FiNew")) Then
                                            ' havayekAvaliyat means a single code 2 row with a
                                            ' non-null amount exists. HavayekHalaval additionally
                                            ' means that amount is non-zero.
                                            havayekAvaliyat = True
                                            If Dv(0)("FiNew") <> 0 Then

                                                HavayekHalaval = True
                                            Else
                                                _Result = False
                                                HavayekHalaval = False
                                            End If
                                        Else

                                            _Result = False
                                            havayekAvaliyat = False
                                        End If
                                    Else

                                        _Result = False
                                        havayekAvaliyat = False
                                    End If
                                Else
                                    HavayekHalaval = True
                                    havayekAvaliyat = True
                                End If
                                ' Codes 86 and 88 are looked up for every execution date. Their
                                ' flags and amounts are read only in the reporting block for dates
                                ' after 1394/11.
                                Dv.RowFilter = "CodePardakht=" & 86
                                If Dv.Count = 1 Then
                                    If Not IsDBNull(Dv(0)("FiNew")) Then
                                        ' havayekAvliayatVijeh is True for any single row with a
                                        ' non-null amount, zero included. A zero amount is caught
                                        ' later because mablagh_ayesograftegi stays 0.
                                        havayekAvliayatVijeh = True
                                        If Dv(0)("FiNew") <> 0 Then

                                            ' The amount is kept for the 75 percent test. It stays
                                            ' 0 when the row is missing, null or zero.
                                            mablagh_ayesograftegi = Dv(0)("FiNew")
                                        Else
                                            _Result = False

                                        End If
                                    Else
                                        _Result = False
                                        havayekAvliayatVijeh = False
                                    End If
                                Else

                                    _Result = False
                                    havayekAvliayatVijeh = False
                                End If
                                Dv.RowFilter = "CodePardakht=" & 88
                                If Dv.Count = 1 Then
                                    If Not IsDBNull(Dv(0)("FiNew")) Then
                                        havayekHalavalVijeh = True
                                        If Dv(0)("FiNew") <> 0 Then

                                            ' This mirrors the code 86 lookup. The code 88 amount
                                            ' is the one limited to 75 percent of code 86.
                                            mablagh_fog_aheyat_elmi = Dv(0)("FiNew")
                                        Else
                                            _Result = False

                                        End If
                                    Else
                                        _Result = False
                                        havayekHalavalVijeh = False
                                    End If
                                Else

                                    _Result = False
                                    havayekHalavalVijeh = False
                                End If
                                ' Two messages separate a missing or null code 4 row from one
                                ' whose amount is zero. Before the 1389/09 window both flags are
                                ' True and nothing is added.
                                If hayek_ayitem_fog_aheyat_elmi = False Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = "فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(GrdInfo, "فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                    _Result = False
                                ElseIf havayekGheyreAvaliyat = False Then
                                    Row = DtTable.NewRow
                                    Row("Msg") = "فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید."
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                    Err.SetError(GrdInfo, "فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                    _Result = False
                                End If
                                ' This uses the same 1392/03/26 cut-off as the code 2 lookup, but
                                ' reads the date by splitting on '/' and applying CLng. As a
                                ' result, 1392/3/27 and 1392/03/27 give the same parts here.
                                If (CLng(Me.TxtEjraHokm.Text.Split("/"c)(0)) > 1392 Or (CLng(Me.TxtEjraHokm.Text.Split("/"c)(0)) = 1392 And CLng(Me.TxtEjraHokm.Text.Split("/"c)(1)) > 3) Or (CLng(Me.TxtEjraHokm.Text.Split("/"c)(0)) = 1392 And CLng(Me.TxtEjraHokm.Text.Split("/"c)(1)) = 3 And CLng(Me.TxtEjraHokm.Text.Split("/"c)(2)) > 26)) Then
                                    If havayekAvaliyat = False Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید"
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf HavayekHalaval = False Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                        _Result = False
                                    End If
                                End If
                                ' Everything up to the end of this If runs only for dates after
                                ' 1394/11, such as 1395/01/01 or 1394/12/01. Earlier dates skip
                                ' the code 66, 86, 88, 48, 116 and 115 reports as well as the Type
                                ' 9 check.
                                If CLng(Me.TxtEjraHokm.Text.Split("/"c)(0)) > 1394 Or (CLng(Me.TxtEjraHokm.Text.Split("/"c)(0)) = 1394 And CLng(Me.TxtEjraHokm.Text.Split("/"c)(1)) > 11) Then
                                    If HavayekGheyreAvaliyatFog_atadris = False Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                                        ' Code 66 problems are added as _Alert.None. The code 86
                                        ' and 88 problems below use _Alert.khata.
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد.")
                                        _Result = False
                                    ElseIf havaGheyreHalavalFog_aTadris = False Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                                        Row("Type") = _Alert.None
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد.")
                                        _Result = False
                                    End If


                                    ' havayekAvliayatVijeh is False when there is no single code
                                    ' 86 row or its amount is null. A row with amount 0 passes
                                    ' this test and is reported by the zero amount branch instead.
                                    If havayekAvliayatVijeh = False Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf mablagh_ayesograftegi = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                        _Result = False
                                    End If
                                    If havayekHalavalVijeh = False Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                        _Result = False
                                    ElseIf mablagh_fog_aheyat_elmi = 0 Then
                                        Row = DtTable.NewRow
                                        Row("Msg") = "حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید."
                                        Row("Type") = _Alert.khata
                                        DtTable.Rows.Add(Row)
                                        Err.SetError(GrdInfo, "حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                        _Result = False
                                    End If
                                    ' The ratio is tested only when both amounts are non-zero. The
                                    ' zero cases have already been reported above.
                                    If mablagh_ayesograftegi <> 0 And mablagh_fog_aheyat_elmi <> 0 Then
                                        ' Code 88 may be at most 75 percent of code 86, rounded
                                        ' up. With code 86 at 1,000,001 the limit is
                                        ' Ceiling(750,000.75) = 750,001, so 750,001 passes and
                                        ' 750,002 is reported.
                                        If mablagh_fog_aheyat_elmi > Math.Ceiling(mablagh_ayesograftegi * 0.75) Then

                                            Row = DtTable.NewRow
                                            Row("Msg") = "حق شاغل نباید  از 75 درصد حق شغل بیش تر باشد. مبلغ  این آیتم را تصحیح نمایید."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "حق شاغل نباید  از 75 درصد حق شغل بیش تر باشد. مبلغ  این آیتم را تصحیح نمایید.")
                                            _Result = False
                                        End If
                                    End If
                                    ' Dv is pointed at the record table for the Type 9 count. That
                                    ' is why its Table has to be set back to the decree items
                                    ' afterwards.
                                    Dv.Table = GrdInfo.DataSource
                                    Dv.RowFilter = "Type=" & 9
                                    ' Exactly one Type 9 record triggers the code 91 check. The
                                    ' rows added here neither clear _Result nor mark GrdInfo, so they
                                    ' appear only if the dialog opens for some other reason.
                                    If Dv.Count = 1 Then
                                        Dv.Table = GrdinfoHokm.DataSource
                                        Dv.RowFilter = "CodePardakht=" & 91
                                        ' The row is created before the outcome is known and added
                                        ' only in the missing, null or zero cases. With one code
                                        ' 91 row of non-zero amount, the row is simply never
                                        ' added.
                                        Row = DtTable.NewRow
                                        Row("Type") = _Alert.khata
                                        If Dv.Count = 1 Then

                                            If IsDBNull(Dv(0)("FiNew")) Then
                                                Row("Msg") = " مبلغ فوق العاده ایثارگری را وارد نمایید"
                                                DtTable.Rows.Add(Row)
                                            ElseIf Dv(0)("FiNew") = 0 Then
                                                Row("Msg") = " مبلغ فوق العاده ایثارگری را وارد نمایید"
                                                DtTable.Rows.Add(Row)
                                            End If


                                        Else
                                            Row("Msg") = "با توجه به ایثارگری ، فوق العاده ایثارگری باید به عنوان یكی از آیتم های حكمی ثبت گردد"
                                            DtTable.Rows.Add(Row)
                                        End If
                                    End If
                                    ' This reset is needed because, when the Type 9 count is not
                                    ' 1, Dv still points at the record table. Without it, the code
                                    ' 48 and later filters would run against records instead of
                                    ' decree items.
                                    Dv.Table = GrdinfoHokm.DataSource
                                    ' The code 48 window runs from 1394/07 to 1398/11: year 1394
                                    ' with a month over 6, up to year 1398 with a month under 12.
                                    ' Inside the enclosing after-1394/11 block it effectively
                                    ' starts at 1394/12. For example, 1398/11/30 is inside and
                                    ' 1398/12/01 is outside.
                                    If ((Me.TxtEjraHokm.Text.Substring(0, 4) > 1394 _
                              Or (Me.TxtEjraHokm.Text.Substring(0, 4) = 1394 And Me.TxtEjraHokm.Text.Substring(5, 2) > 6)) And (Me.TxtEjraHokm.Text.Substring(0, 4) < 1398 _
         Or (Me.TxtEjraHokm.Text.Substring(0, 4) = 1398 And Me.TxtEjraHokm.Text.Substring(5, 2) < 12))) Then
                                        Dv.RowFilter = "CodePardakht=" & 48
                                        ' For code 48 only a missing item is stored as
                                        ' _Alert.None. A duplicate, or a null, non-numeric or zero
                                        ' amount, is stored as _Alert.khata.
                                        If Dv.Count = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "حق شغل حرفه ای  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "حق شغل حرفه ای  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Dv.Count > 1 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "حق شغل حرفه ای  را بیش از یک بار ثبت نموده اید."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "حق شغل حرفه ای  را بیش از یک بار ثبت نموده اید.")
                                            _Result = False
                                        Else
                                            If IsDBNull(Dv(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ حق شغل حرفه ای  را ثبت نمایید."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ حق شغل حرفه ای  را ثبت نمایید.")
                                                _Result = False
                                            ElseIf Not IsNumeric(Dv(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ حق شغل حرفه ای  باید مقداری عددی باشد."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ حق شغل حرفه ای  باید مقداری عددی باشد.")
                                                _Result = False
                                            ElseIf Dv(0)("FiNew") = 0 Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ حق شغل حرفه ای  را ثبت نمایید."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ حق شغل حرفه ای  را ثبت نمایید.")
                                                _Result = False
                                            End If
                                        End If
                                    End If

                                    ' Code 116 is needed for years after 1396, meaning from
                                    ' 1397/01/01, and uses the same alert split as code 48.
                                    If Me.TxtEjraHokm.Text.Substring(0, 4) > 1396 Then
                                        Dv.RowFilter = "CodePardakht=" & 116
                                        If Dv.Count = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Dv.Count > 1 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  را بیش از یک بار ثبت نموده اید."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  را بیش از یک بار ثبت نموده اید.")
                                            _Result = False
                                        Else
                                            If IsDBNull(Dv(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  را ثبت نمایید."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  را ثبت نمایید.")
                                                _Result = False
                                            ElseIf Not IsNumeric(Dv(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  باید مقداری عددی باشد."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  باید مقداری عددی باشد.")
                                                _Result = False
                                            ElseIf Dv(0)("FiNew") = 0 Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  را ثبت نمایید."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  را ثبت نمایید.")
                                                _Result = False
                                            End If
                                        End If

                                    End If
                                    ' Code 115 is needed for years after 1397. An execution date
                                    ' in 1398 therefore needs both code 116 and code 115.
                                    If Me.TxtEjraHokm.Text.Substring(0, 4) > 1397 Then
                                        Dv.RowFilter = "CodePardakht=" & 115
                                        If Dv.Count = 0 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "تفاوت بند (ی) تبصره 12 ق ب سال 98   یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید."
                                            Row("Type") = _Alert.None
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "تفاوت بند (ی) تبصره 12 ق ب سال 98   یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                                            _Result = False
                                        ElseIf Dv.Count > 1 Then
                                            Row = DtTable.NewRow
                                            Row("Msg") = "تفاوت بند (ی) تبصره 12 ق ب سال 98   را بیش از یک بار ثبت نموده اید."
                                            Row("Type") = _Alert.khata
                                            DtTable.Rows.Add(Row)
                                            Err.SetError(GrdInfo, "تفاوت بند (ی) تبصره 12 ق ب سال 98   را بیش از یک بار ثبت نموده اید.")
                                            _Result = False
                                        Else
                                            If IsDBNull(Dv(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ تفاوت بند (ی) تبصره 12 ق ب سال 98   را ثبت نمایید."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ تفاوت بند (ی) تبصره 12 ق ب سال 98   را ثبت نمایید.")
                                                _Result = False
                                            ElseIf Not IsNumeric(Dv(0)("FiNew")) Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ تفاوت بند (ی) تبصره 12 ق ب سال 98   باید مقداری عددی باشد."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ تفاوت بند (ی) تبصره 12 ق ب سال 98   باید مقداری عددی باشد.")
                                                _Result = False
                                            ElseIf Dv(0)("FiNew") = 0 Then
                                                Row = DtTable.NewRow
                                                Row("Msg") = "مبلغ تفاوت بند (ی) تبصره 12 ق ب سال 98   را ثبت نمایید."
                                                Row("Type") = _Alert.khata
                                                DtTable.Rows.Add(Row)
                                                Err.SetError(GrdInfo, "مبلغ تفاوت بند (ی) تبصره 12 ق ب سال 98   را ثبت نمایید.")
                                                _Result = False
                                            End If
                                        End If

                                    End If
                                End If
                            ElseIf HavaYek42 And HavayekGhablTarikh Then
                                Row = DtTable.NewRow
                                Row("Msg") = "در جدول سوابق غیر رسمی ، سوابقی وجود دارند که مبنای محاسبه آن ها با هم متفاوت است . لذا نیاز به صدور فرم های جداگانه دارند"
                                Row("Type") = _Alert.khata
                                DtTable.Rows.Add(Row)
                                Err.SetError(GrdInfo, "در جدول سوابق غیر رسمی ، سوابقی وجود دارند که مبنای محاسبه آن ها با هم متفاوت است . لذا نیاز به صدور فرم های جداگانه دارند")
                                _Result = False
                            ElseIf HavaYek42 = False Then
                                If Me.GrdinfoHokm.RecordCount = 0 Then
                                    Err.SetError(GrdinfoHokm, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                                    _Result = False
                                    Row = DtTable.NewRow
                                    Row("Msg") = " وارد كردن ردیف های دریافتی در حكم الزامی می باشد"
                                    Row("Type") = _Alert.khata
                                    DtTable.Rows.Add(Row)
                                End If
                            End If
                    End Select
                End If

        End Select



        ' _Reason is reset before the call. The row and the grid mark use whatever _Reason holds
        ' after the call when it returns -1.
        _Reason = String.Empty
        ' _Fi_Type receives the record table and _var_Type_Hokm_Calc. A return of -1 is the only
        ' result treated as a failure here.
        If _Fi_Type(Me.GrdInfo.DataSource, _var_Type_Hokm_Calc, _Reason) = -1 Then
            Row = DtTable.NewRow
            Row("Msg") = _Reason
            Row("Type") = _Alert.khata
            DtTable.Rows.Add(Row)
            Err.SetError(GrdInfo, _Reason)
            _Result = False
        End If

        ' For Hamahang, an empty GrdInfo skipped the decree item checks, so this row is what
        ' reports it. For Khadamat it appears together with the required-decree-items row.
        If Me.GrdInfo.RecordCount = 0 Then
            Row = DtTable.NewRow
            Row("Msg") = "در جدول سوابق غیر رسمی ، سوابقی وجود ندارد "
            Row("Type") = _Alert.khata
            DtTable.Rows.Add(Row)
            Err.SetError(GrdInfo, "در جدول سوابق غیر رسمی ، سوابقی وجود ندارد ")
            _Result = False
        End If

        ' The dialog opens on any failure, and for the Hamahang law type even when every check
        ' passed. Warning-only rows such as the informal records notice are therefore seen by
        ' Hamahang users.
        If _Result = False Or _Var_TypeGhanon = _TypeGhanon.Hamahang Then
            FrmK.StartPosition = FormStartPosition.CenterScreen
            FrmK.Grdinfo.DataSource = DtTable
            FrmK.BtnCancel.Text = "بستن"

            ' The FrmKhata grid layout has these columns, which DtTable does not supply. They are
            ' hidden so that only the message data shows.
            FrmK.Grdinfo.RootTable.Columns("Code").Visible = False
            FrmK.Grdinfo.RootTable.Columns("Name").Visible = False
            FrmK.Grdinfo.RootTable.Columns("Family").Visible = False
            FrmK.Grdinfo.RootTable.Columns("CMeli").Visible = False
            Dim Dv As New DataView
            DtTable.TableName = "ObjTable"
            Dv.Table = DtTable
            ' The filter text is Type=2, matched against the _Alert values stored in each row's
            ' Type column.
            Dv.RowFilter = "Type=" & 2
            ' Any row with Type 2 makes the dialog close-only, and _Result keeps the value it already
            ' has.
            If Dv.Count Then

                ' With Continue hidden, closing is the only choice. The dialog result is not read,
                ' so _Result stays as the checks left it.
                FrmK.BtnContinue.Visible = False
                FrmK.BtnCancel.Text = "بستن"
                FrmK.ShowDialog()
            Else
                ' Clearing the filter makes Count the total number of rows. Since none of them is
                ' Type 2, all of them are non-blocking.
                Dv.RowFilter = String.Empty
                ' Only rows of other types remain at this point. With no rows at all, nothing is
                ' shown and _Result is returned unchanged.
                If Dv.Count Then
                    FrmK.Text = "نمایش هشدار"
                    ' Setting DialogResult on the button makes a click close the modal dialog with
                    ' OK, which is the value the stage Two check reads.
                    FrmK.BtnContinue.DialogResult = DialogResult.OK
                    ' In stage Two the user's answer replaces _Result. Pressing Continue turns a failure
                    ' made only of warning rows into success. Closing the dialog any other way
                    ' returns False, even when every check passed.
                    If _Var_Stage = _Stage.Two Then
                        If FrmK.ShowDialog = Windows.Forms.DialogResult.OK Then
                            _Result = True
                        Else
                            _Result = False
                        End If
                    Else
                        ' Outside stage Two the dialog is not shown in this branch, and _Result
                        ' becomes True whenever rows of other types exist.
                        _Result = True
                    End If
                End If


            End If

        End If

        ' The dialog is disposed on the way out whether or not it was shown, since it was created
        ' at the start of every call.
        FrmK.Dispose()
        ' True lets the caller move on. Only the dialog branches above can have turned a False
        ' from the checks back into True.
        Return _Result
    End Function

End Class
