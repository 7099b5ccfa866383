' Checks the form's entries before saving and collects every failed rule as a row of Type, Msg and
' Field in a local DataTable, rather than stopping at the first failure. Which groups of checks
' run depends on _Form_State and on whether the TbpSanavat and TbpPadashPaianKhedmat tab pages are
' visible. The grid checks read the data bound to GrdInfoCalcSavabegh and GrdInfoCalcPadash. Type
' 2 rows block saving and Type 1 rows are warnings. At the end the rows are shown in an FrmKhata
' dialog, whose outcome decides the Boolean result.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe

Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the form may proceed. _bool starts True and is cleared whenever a Type 2
    ''' row is added, and also for some Type 1 rows. The closing dialog block settles the result:
    ''' any Type 2 row forces False, and a table with only Type 1 rows follows the user's button. An
    ''' empty table returns True without a dialog, because every False assignment is paired with an
    ''' added row.
    ''' </summary>
    Public Function _validation() As Boolean
        Dim _table As New DataTable
        Dim _Row As DataRow
        ' The report dialog is created before any check so its grid can be set up, and it is
        ' disposed at the end on every normal return.
        Dim _frm As New FrmKhata
        With _frm.Grdinfo
            .RootTable.Columns("Code").Visible = False
            .RootTable.Columns(_Name).Visible = False
            .RootTable.Columns("Family").Visible = False
            .RootTable.Columns("CMeli").Visible = False
        End With
        ' These columns are added without a DataType, so they default to String. The Type codes 1
        ' and 2 are therefore stored as text and later matched by the "Type=2" row filter.
        _table.Columns.Add("Radif")
        _table.Columns.Add("Msg")
        _table.Columns.Add("Type")
        _table.Columns.Add("Field")
        _Row = _table.NewRow()
        Dim _bool As Boolean = True
        ' The date and number fields are checked only in the _state._OK state. The insert- and
        ' edit-only grid checks come later.
        If _Form_State = _state._OK Then
            If TxtDt.Text = String.Empty Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "تاریخ صدور نمی تواند فاقد مقدار باشد"
                _Row("Field") = "تاریخ صدور"
                _table.Rows.Add(_Row)
                _bool = False
            ElseIf ClsGlobal.Validate_Date(TxtDt.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "تاریخ صدور فاقد اعتبار می باشد"
                _Row("Field") = "تاریخ صدور"
                _table.Rows.Add(_Row)
                _bool = False
            End If

            If TxtSn.Text = String.Empty Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "شماره نمی تواند فاقد مقدار باشد"
                _Row("Field") = "شماره"
                _table.Rows.Add(_Row)
                _bool = False
            End If
        End If

        ' The history and calculation checks run when the tab page is visible or the form is in
        ' the _OK state. Or evaluates both sides, and both are plain reads.
        If TbpSanavat.TabVisible = True Or _Form_State = _state._OK Then
            ' Only a missing DataSource is caught here; a bound but empty table passes.
            If IsNothing(GrdInfo_Savabegh.DataSource) = True Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "جدول سوابق نمی تواند فاقد ردیف باشد"
                _Row("Field") = "جدول سوابق خدمت"
                _table.Rows.Add(_Row)
            End If

            If IsNothing(GrdInfoCalcSavabegh.DataSource) = True Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "جدول محاسباتی سوابق نمی تواند فاقد ردیف باشد"
                _Row("Field") = "جدول محاسباتی سوابق خدمت"
                _table.Rows.Add(_Row)
            Else
                Dim _View_ As New DataView
                ' The cast expects GrdInfoCalcSavabegh to be bound directly to a DataTable; any
                ' other source type throws InvalidCastException. The one view is then reused with
                ' different RowFilter values for the type 4, 2 and 3 checks below.
                _View_.Table = CType(GrdInfoCalcSavabegh.DataSource, DataTable)
                ' These totals stay 0 whenever a type 4 check fails, and that 0 is what the
                ' comparisons at the end of this block then use.
                Dim _Year_kol_user As Integer = 0
                Dim _Month_kol_user As Integer = 0
                Dim _day_Kol_User As Integer = 0
                ' Any type 4 row whose year, month and day are all zero is reported first. Only
                ' when no such row exists is the count of non-zero type 4 rows checked.
                _View_.RowFilter = "Year=0 and Month=0 and Day=0 and Type_Calc_PadashPaianKhedmat=" & 4
                If _View_.Count > 0 Then
                    _bool = False
                    _Row = _table.NewRow
                    _Row("Type") = 2
                    _Row("Msg") = "با توجه به محاسبه پاداش پایان خدمت با توجه به سوابق مورد تایید کارگزین در جدول فوق سوابق مورد تایید خود را مشخص نمایید"
                    _Row("Field") = "جدول محاسباتی سوابق خدمت"
                    _table.Rows.Add(_Row)
                Else
                    _View_.RowFilter = "(Year<>0 or Month<>0 or Day<>0 ) and Type_Calc_PadashPaianKhedmat=" & 4
                    ' Count <> 1 fires when no non-zero type 4 row exists as well as when there
                    ' are two or more. So exactly one such row is needed to reach the totals.
                    If _View_.Count <> 1 Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 2
                        _Row("Msg") = "در جدول نمی توان بیش از یک ردیف برای سابقه مورد تایید کارگزین تعریف نمود"
                        _Row("Field") = "جدول محاسباتی سوابق خدمت"
                        _table.Rows.Add(_Row)
                    Else
                        ' DBNull cells are read as 0 before the value is converted to Integer.
                        _Year_kol_user = IIf(IsDBNull(_View_(0)(_Year)) = True, 0, _View_(0)(_Year))
                        _Month_kol_user = IIf(IsDBNull(_View_(0)(_Month)) = True, 0, _View_(0)(_Month))
                        _day_Kol_User = IIf(IsDBNull(_View_(0)(_Day)) = True, 0, _View_(0)(_Day))
                        If _Year_kol_user = 0 And _Month_kol_user = 0 And _day_Kol_User = 0 Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 2
                            _Row("Msg") = "با توجه به محاسبه پاداش پایان خدمت با توجه به سوابق مورد تایید کارگزین مقدار سال و ماه و روز ردیف مورد نظر نمی تواند همزمان صفر باشد"
                            _Row("Field") = "جدول محاسباتی سوابق خدمت"
                            _table.Rows.Add(_Row)

                        End If
                    End If
                End If

                Dim _Year_kol_rule As Integer = 0
                Dim _Month_kol_rule As Integer = 0
                Dim _day_Kol_rule As Integer = 0
                ' Type 2 rows feed the _kol_rule totals with the same pattern. Here an all-zero
                ' row and an all-zero total only add Type 1 warnings and leave _bool unchanged,
                ' while a count other than one is still blocking.
                _View_.RowFilter = "Year=0 and Month=0 and Day=0 and Type_Calc_PadashPaianKhedmat=" & 2
                If _View_.Count > 0 Then
                    _Row = _table.NewRow
                    _Row("Type") = 1
                    _Row("Msg") = "یک ردیف با عنوان سنوات بر حسب قانون باید در جدول وجود داشته باشد"
                    _Row("Field") = "جدول محاسباتی سوابق خدمت"
                    _table.Rows.Add(_Row)
                Else
                    _View_.RowFilter = "(Year<>0 or Month<>0 or Day<>0 ) and Type_Calc_PadashPaianKhedmat=" & 2
                    If _View_.Count <> 1 Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 2
                        _Row("Msg") = "در جدول نمی توان بیش از یک ردیف برای سابقه بر حسب قانون تعریف نمود"
                        _Row("Field") = "جدول محاسباتی سوابق خدمت"
                        _table.Rows.Add(_Row)
                    Else
                        _Year_kol_rule = IIf(IsDBNull(_View_(0)(_Year)) = True, 0, _View_(0)(_Year))
                        _Month_kol_rule = IIf(IsDBNull(_View_(0)(_Month)) = True, 0, _View_(0)(_Month))
                        _day_Kol_rule = IIf(IsDBNull(_View_(0)(_Day)) = True, 0, _View_(0)(_Day))
                        If _Year_kol_rule = 0 And _Month_kol_rule = 0 And _day_Kol_rule = 0 Then
                            _Row = _table.NewRow
                            _Row("Type") = 1
                            _Row("Msg") = "با توجه به محاسبه پاداش پایان خدمت بر حسب قانون مقدار سال و ماه و روز ردیف مورد نظر نمی تواند همزمان صفر باشد"
                            _Row("Field") = "جدول محاسباتی سوابق خدمت"
                            _table.Rows.Add(_Row)
                        End If
                    End If
                End If

                Dim _Year_kol_options As Integer = 0
                Dim _Month_kol_options As Integer = 0
                Dim _day_Kol_options As Integer = 0
                ' Type 3 rows feed the _kol_options totals. As with type 4, every failure here
                ' adds a Type 2 row and clears _bool.
                _View_.RowFilter = "Year=0 and Month=0 and Day=0 and Type_Calc_PadashPaianKhedmat=" & 3
                If _View_.Count > 0 Then
                    _bool = False
                    _Row = _table.NewRow
                    _Row("Type") = 2
                    _Row("Msg") = "یک ردیف با عنوان سنوات بر حسب تنظیمات تعیین شده در نرم افزار باید در جدول وجود داشته باشد"
                    _Row("Field") = "جدول محاسباتی سوابق خدمت"
                    _table.Rows.Add(_Row)
                Else
                    _View_.RowFilter = "(Year<>0 or Month<>0 or Day<>0 ) and Type_Calc_PadashPaianKhedmat=" & 3
                    If _View_.Count <> 1 Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 2
                        _Row("Msg") = "در جدول نمی توان بیش از یک ردیف برای سابقه بر حسب تنظیمات تعیین شده در نرم افزار تعریف نمود"
                        _Row("Field") = "جدول محاسباتی سوابق خدمت"
                        _table.Rows.Add(_Row)
                    Else
                        _Year_kol_options = IIf(IsDBNull(_View_(0)(_Year)) = True, 0, _View_(0)(_Year))
                        _Month_kol_options = IIf(IsDBNull(_View_(0)(_Month)) = True, 0, _View_(0)(_Month))
                        _day_Kol_options = IIf(IsDBNull(_View_(0)(_Day)) = True, 0, _View_(0)(_Day))
                        If _Year_kol_options = 0 And _Month_kol_options = 0 And _day_Kol_options = 0 Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 2
                            _Row("Msg") = "با توجه به محاسبه پاداش پایان خدمت بر حسب تنظیمات تعیین شده در نرم افزار مقدار سال و ماه و روز ردیف مورد نظر نمی تواند همزمان صفر باشد"
                            _Row("Field") = "جدول محاسباتی سوابق خدمت"
                            _table.Rows.Add(_Row)
                        End If
                    End If
                End If

                ' Totals are compared as day counts, using 360-day years and 30-day months. For
                ' example, 2 years, 3 months and 5 days gives 720 + 90 + 5 = 815, the same as 2
                ' years, 2 months and 35 days. A mismatch is only a Type 1 warning.
                If _Year_kol_user * 360 + _Month_kol_user * 30 + _day_Kol_User <> _Year_kol_options * 360 + _Month_kol_options * 30 + _day_Kol_options Then
                    _Row = _table.NewRow
                    _Row("Type") = 1
                    _Row("Msg") = "مقدار سوابق مورد تایید کارگزین با سوابق مورد تایید در تنظیمات نرم افزار متفاوت است"
                    _Row("Field") = "جدول محاسباتی سوابق خدمت"
                    _table.Rows.Add(_Row)
                End If
                ' This is the same day-count comparison against the type 2 totals. If either
                ' side's check failed above, its total is 0 here.
                If _Year_kol_user * 360 + _Month_kol_user * 30 + _day_Kol_User <> _Year_kol_rule * 360 + _Month_kol_rule * 30 + _day_Kol_rule Then
                    _Row = _table.NewRow
                    _Row("Type") = 1
                    _Row("Msg") = "مقدار سوابق مورد تایید کارگزین با سوابق مورد تایید قانون متفاوت است"
                    _Row("Field") = "جدول محاسباتی سوابق خدمت"
                    _table.Rows.Add(_Row)
                End If
            End If
        End If
        ' Bank, account, final totals, the last-decree grid and the calculation grid are checked
        ' when this tab page is visible or the form is in the _OK state.
        If TbpPadashPaianKhedmat.TabVisible = True Or _Form_State = _state._OK Then
            ' SelectedIndex -1 means nothing is selected. Otherwise the selected value must be
            ' present, numeric and non-zero, and only the first failing test adds a row.
            If CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedIndex = -1 Then
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "نام بانک را وارد نمایید"
                _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                _table.Rows.Add(_Row)
                _bool = False
            Else
                If IsNothing(CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedValue) Then
                    _Row = _table.NewRow
                    _Row("Type") = 2
                    _Row("Msg") = "نام بانک را وارد نمایید"
                    _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                    _table.Rows.Add(_Row)
                    _bool = False
                ElseIf IsNumeric(CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedValue) = False Then
                    _Row = _table.NewRow
                    _Row("Type") = 2
                    _Row("Msg") = "نام بانک نا معتبر می باشد"
                    _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                    _table.Rows.Add(_Row)
                    _bool = False
                ElseIf CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedValue = 0 Then
                    _Row = _table.NewRow
                    _Row("Type") = 2
                    _Row("Msg") = "نام بانک را وارد نمایید"
                    _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                    _table.Rows.Add(_Row)
                    _bool = False
                End If
            End If
            ' The trimmed account text must be non-empty, pass IsNumeric and be exactly 13
            ' characters long. Only the first failing test adds a row.
            If TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text.Trim = String.Empty Then
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "شماره حساب را وارد نمایید"
                _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                _table.Rows.Add(_Row)
                _bool = False
            ElseIf IsNumeric(TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text.Trim) = False Then
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "شماره حساب  وارد شده نامعتبر می باشد"
                _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                _table.Rows.Add(_Row)
                _bool = False
            ElseIf TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text.Trim.Length <> 13 Then
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "شماره حساب را 13 رقم وارد نمایید"
                _Row("Field") = "صفحه اطلاعات محاسبه پاداش"
                _table.Rows.Add(_Row)
                _bool = False
            End If

            ' Final years, months and days may not all be zero at once; one non-zero value is
            ' enough to pass.
            If (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0 And NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0 And NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0) Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = " سال و ماه و روز در بخش سنوات نهایی جهت محاسبه پاداش پایان خدمت نمی تواند همزمان صفر باشند"
                _Row("Field") = "سال و ماه و روز در بخش سنوات نهایی"
                _table.Rows.Add(_Row)
            End If
            ' Final leave days and hours may both be zero only when the misarel-approved leave
            ' days and hours are also both zero.
            If (NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) And (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0 And NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0) Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = " روز و ساعت در بخش ذخیره مرخصی نهایی جهت محاسبه مبلغ ذخیره مرخصی نمی تواند همزمان صفر باشند"
                _Row("Field") = "روز و ساعت در بخش ذخیره مرخصی نهایی"
                _table.Rows.Add(_Row)
            End If
            ' GrdInfo_Hokm is checked only for a bound DataSource, not for its row count.
            If IsNothing(GrdInfo_Hokm.DataSource) = True Then
                _bool = False
                _Row = _table.NewRow
                _Row("Type") = 2
                _Row("Msg") = "جدول اطلاعات آخرین حکم نمی تواند فاقد ردیف باشد"
                _Row("Field") = "جدول اطلاعات آخرین حکم"
                _table.Rows.Add(_Row)
            End If

            ' The calculation-grid checks run only in the insert and edit states, so the _OK state
            ' skips this group.
            If _Form_State = _state._insert Or _Form_State = _state._Edit Then

                ' OrElse keeps GetRow(0) from being called when there is no DataSource. Only the
                ' grid's first row is examined below.
                If IsNothing(GrdInfoCalcPadash.DataSource) = True OrElse IsNothing(GrdInfoCalcPadash.GetRow(0)) Then
                    _bool = False
                    _Row = _table.NewRow
                    _Row("Type") = 2
                    _Row("Msg") = "جدول محاسباتی پاداش و ذخیره مرخصی نمی تواند فاقد ردیف باشد"
                    _Row("Field") = "جدول محاسباتی پاداش و ذخیره مرخصی"
                    _table.Rows.Add(_Row)
                Else
                    ' Each result cell is reported if it is DBNull. A zero is reported only when
                    ' the final service totals are non-zero, so zero is accepted when final years,
                    ' months and days are all zero.
                    If IsDBNull(GrdInfoCalcPadash.GetRow(0).Cells(_Fi_Padash_By_Zarib_User).Value) Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 2
                        _Row("Msg") = "پاداش پایان خدمت  مورد تایید کارگزین در جدول محاسبات لحاظ نشده است"
                        _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                        _table.Rows.Add(_Row)
                    ElseIf GrdInfoCalcPadash.GetRow(0).Cells(_Fi_Padash_By_Zarib_User).Value = 0 And (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 2
                        _Row("Msg") = "پاداش پایان خدمت  مورد تایید کارگزین با توجه به سنوات نهایی در جدول محاسبات نمی تواند صفر باشد"
                        _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                        _table.Rows.Add(_Row)
                    End If

                    ' This group and the next add Type 1 rows yet still clear _bool. When no Type
                    ' 2 row exists, the dialog result at the end replaces _bool either way.
                    If IsDBNull(GrdInfoCalcPadash.GetRow(0).Cells(_Fi_Padash_By_Zarib_Options).Value) Then

                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 1
                        _Row("Msg") = "پاداش پایان خدمت مطابق تنظیمات نرم افزار در جدول محاسبات لحاظ نشده است"
                        _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                        _table.Rows.Add(_Row)
                    ElseIf GrdInfoCalcPadash.GetRow(0).Cells(_Fi_Padash_By_Zarib_Options).Value = 0 And (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 1
                        _Row("Msg") = "پاداش پایان خدمت  مطابق تنظیمات نرم افزار با توجه به سنوات نهایی در جدول محاسبات نمی تواند صفر باشد"
                        _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                        _table.Rows.Add(_Row)
                    End If


                    If IsDBNull(GrdInfoCalcPadash.GetRow(0).Cells(_Fi_Padash_By_Zarib_Ghanon).Value) Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 1
                        _Row("Msg") = "پاداش پایان خدمت مطابق پیش فرض نرم افزار در جدول محاسبات لحاظ نشده است"
                        _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                        _table.Rows.Add(_Row)
                    ElseIf GrdInfoCalcPadash.GetRow(0).Cells(_Fi_Padash_By_Zarib_Ghanon).Value = 0 And (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Then
                        _bool = False
                        _Row = _table.NewRow
                        _Row("Type") = 1
                        _Row("Msg") = "پاداش پایان خدمت  مطابق پیش فرض نرم افزار با توجه به سنوات نهایی در جدول محاسبات نمی تواند صفر باشد"
                        _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                        _table.Rows.Add(_Row)
                    End If
                    ' The three leave-reserve cells are checked only when the final leave days or
                    ' hours are non-zero. Unlike the bonus cells above, a zero value here is
                    ' reported without any further condition.
                    If (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Or NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Then

                        If IsDBNull(GrdInfoCalcPadash.GetRow(0).Cells(_Fi_ZakhireMorkhasi_User).Value) Then

                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 2
                            _Row("Msg") = "ذخیره مرخصی مورد تایید کارگزین در جدول محاسبات لحاظ نشده است"
                            _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                            _table.Rows.Add(_Row)

                        ElseIf GrdInfoCalcPadash.GetRow(0).Cells(_Fi_ZakhireMorkhasi_User).Value = 0 Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 2
                            _Row("Msg") = "ذخیره مرخصی مورد تایید کارگزین با توجه به مرخصی ذخیره نهایی در جدول محاسبات نمی تواند صفر باشد"
                            _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                            _table.Rows.Add(_Row)

                        End If
                        If IsDBNull(GrdInfoCalcPadash.GetRow(0).Cells(_Fi_ZakhireMorkhasi_Options).Value) Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 1
                            _Row("Msg") = "ذخیره مرخصی مطابق تنظیمات نرم افزار در جدول محاسبات لحاظ نشده است"
                            _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                            _table.Rows.Add(_Row)

                        ElseIf GrdInfoCalcPadash.GetRow(0).Cells(_Fi_ZakhireMorkhasi_Options).Value = 0 Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 1
                            _Row("Msg") = "ذخیره مرخصی مطابق تنظیمات نرم افزار با توجه به مرخصی ذخیره نهایی در جدول محاسبات نمی تواند صفر باشد"
                            _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                            _table.Rows.Add(_Row)
                        End If

                        If IsDBNull(GrdInfoCalcPadash.GetRow(0).Cells(_Fi_ZakhireMorkhasi_Ghanon).Value) Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 1
                            _Row("Msg") = "ذخیره مرخصی مطابق پیش فرض نرم افزار در جدول محاسبات لحاظ نشده است"
                            _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                            _table.Rows.Add(_Row)

                        ElseIf GrdInfoCalcPadash.GetRow(0).Cells(_Fi_ZakhireMorkhasi_Ghanon).Value = 0 Then
                            _bool = False
                            _Row = _table.NewRow
                            _Row("Type") = 1
                            _Row("Msg") = "ذخیره مرخصی مطابق پیش فرض نرم افزار با توجه به مرخصی ذخیره نهایی در جدول محاسبات نمی تواند صفر باشد"
                            _Row("Field") = "جدول محاسباتی پاداش پایان خدمت و ذخیره مرخصی"
                            _table.Rows.Add(_Row)
                        End If
                    End If
                End If
            End If

        End If

        ' The report grid is bound only after all checks have run. Its Code, _Name, Family and
        ' CMeli columns are hidden so that only the message columns show.
        _frm.StartPosition = FormStartPosition.CenterScreen
        _frm.Grdinfo.DataSource = _table
        _frm.BtnCancel.Text = "بستن"
        _frm.Grdinfo.RootTable.Columns("Code").Visible = False
        _frm.Grdinfo.RootTable.Columns(_Name).Visible = False
        _frm.Grdinfo.RootTable.Columns("Family").Visible = False
        _frm.Grdinfo.RootTable.Columns("CMeli").Visible = False
        ' The first column set is rebuilt with four columns, added in the order Radif, Field, Msg,
        ' Type. Each spans two rows, and Msg gets the widest width.
        _frm.Grdinfo.RootTable.ColumnSets(0).Clear()
        _frm.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 4
        _frm.Grdinfo.RootTable.ColumnSets(0).Add(_frm.Grdinfo.RootTable.Columns("Radif"), 0, 0)
        _frm.Grdinfo.RootTable.ColumnSets(0).Add(_frm.Grdinfo.RootTable.Columns("Field"), 0, 1)
        _frm.Grdinfo.RootTable.ColumnSets(0).Add(_frm.Grdinfo.RootTable.Columns("Msg"), 0, 2)
        _frm.Grdinfo.RootTable.ColumnSets(0).Add(_frm.Grdinfo.RootTable.Columns("Type"), 0, 3)
        _frm.Grdinfo.RootTable.Columns("Radif").RowSpan = 2
        _frm.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
        _frm.Grdinfo.RootTable.Columns("Field").RowSpan = 2
        _frm.Grdinfo.RootTable.Columns("Type").RowSpan = 2
        _frm.Grdinfo.RootTable.Columns("Radif").Width = 200
        _frm.Grdinfo.RootTable.Columns("Msg").Width = 1000
        _frm.Grdinfo.RootTable.Columns("Field").Width = 200
        _frm.Grdinfo.RootTable.Columns("Type").Width = 200
        Dim _view As New DataView
        ' A view over the same table lets blocking rows be counted without changing what the grid
        ' shows.
        _table.TableName = "ObjTable"
        _view.Table = _table
        ' The filter "Type=2" selects the blocking rows.
        _view.RowFilter = "Type=" & 2

        ' With any blocking row the continue button is hidden, so the dialog can only be closed,
        ' and the method returns False.
        If _view.Count <> 0 Then
            _frm.BtnContinue.Visible = False
            _frm.BtnCancel.Text = "بستن"
            _bool = False
            _frm.ShowDialog()
        Else

            ' Clearing the filter counts all rows. Reaching this branch means every row present is
            ' a Type 1 warning.
            _view.RowFilter = String.Empty
            If _view.Count <> 0 Then
                _frm.Text = "نمایش هشدار"
                ' Setting BtnContinue's DialogResult to OK makes that button close the modal
                ' dialog with OK, which becomes True. Any other way of closing returns False.
                _frm.BtnContinue.DialogResult = DialogResult.OK
                If _frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    _bool = True
                Else
                    _bool = False
                End If
            End If
        End If
        ' The dialog created at the top is released whether or not it was shown.
        _frm.Dispose()
        Return _bool
    End Function

End Class
