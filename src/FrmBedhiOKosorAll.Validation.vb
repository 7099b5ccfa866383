' Validates the form's service-history grid, hokm grid and debt grid, plus the issue-date box, and
' gathers every problem found as a row of a four-column table. Each grid section runs when the
' form state is _OK, or when that grid's tab is selected and the state is not _None. The sections
' call the per-row validators of FrmInsertDBedehiKosor and FrmInsertHokmBedehiKosor, which append
' to the same table. At the end, rows of Type "2" block the result, and rows of Type "1" are shown
' in a FrmKhata dialog whose Continue button can still accept.
Imports ClsGlobal
Imports System.Math

Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns whether the form may proceed. Each check that fails adds a row with Radif (1-based
    ''' grid row), Field, Msg and Type, and also flags a control through Err. The final dialog, not
    ''' the checks alone, settles the value whenever the table has any rows.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim _Result As Boolean = True
        ' Clears the marks left by an earlier run, so that only the controls failing in this pass
        ' carry an error icon.
        Err.Clear()
        ' Used only by the issue-date check near the end. Every grid check reports through
        ' TbOutErrors instead.
        Dim _ValRes As ClsGlobal.ValidationResult = ValidationResult.Valid
        ' The dialog is built now but filled and shown only after every check has run. It is
        ' disposed before returning.
        Dim _Validation_Form As New FrmKhata
        _Validation_Form.StartPosition = FormStartPosition.Manual
        Dim TbOutErrors As New DataTable
        ' The four columns are added by name only, so they hold strings. Type "2" means a blocking
        ' error and "1" a warning, and the RowFilter at the end depends on these exact values.
        TbOutErrors = New System.Data.DataTable("TbError")
        TbOutErrors.Columns.Add("Radif")
        TbOutErrors.Columns.Add("Field")
        TbOutErrors.Columns.Add("Msg")
        TbOutErrors.Columns.Add("Type")
        ' Sums roz_TbDBedehiKosor over the history rows whose Type is _Erfaghi_Estesnaii. It is
        ' checked after the loop, where a total of zero is an error.
        Dim Mah_Sodor_bedehi_Bazneshastegi As Integer = 0
        ' Becomes True at the first exceptional row and never resets. This turns on the start and
        ' end date bounds for that row and for every later row in the loop.
        Dim Val_Sodor_bedehi_Bazneshastegi As Boolean = False

        ' And binds tighter than Or, so this reads as state _OK, or (detail tab selected And state
        ' not _None). In the _OK state the history checks run whatever tab is showing. The same
        ' pattern guards the hokm and debt sections.
        If _Form_State = _state._OK Or TbMain.SelectedTab.Name = TbpDetail.Name And Not _Form_State = _state._None Then
            Dim _Dr As DataRow
            ' An empty history grid gets one blocking row with no Radif. The loop below then runs
            ' zero times.
            If GrdInfo_History.RecordCount = 0 Then
                _Dr = TbOutErrors.NewRow
                _Dr("Msg") = "جدول سوابق خدمت حداقل باید یک ردیف داشته باشد"
                _Dr("Type") = "2"
                _Dr("Field") = " جدول سوابق "

                TbOutErrors.Rows.Add(_Dr)
                Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                _Result = False
            Else
                Dim _Dv_history As New DataView
                _Dv_history.Table = GrdInfo_History.DataSource
            End If

            Dim _DtEnd As String
            Dim _Esarat As Integer = 0
            ' Each history row goes through the shared row validator, then the exceptional-record
            ' bookkeeping, then the date bounds, and finally a pairwise overlap check against
            ' every later row.
            For _RowIndexHistory As Integer = 0 To GrdInfo_History.RecordCount - 1
                Dim _GRowHistory As Janus.Windows.GridEX.GridEXRow = GrdInfo_History.GetRow(_RowIndexHistory)

                ' Passes the row's 1-based Position and the form's execution date. The callee
                ' appends its own findings to TbOutErrors, and _Result takes the Boolean it
                ' returns.
                _Result = FrmInsertDBedehiKosor._Validation(_Fill_infoClsTbDBedehiKosorData(_GRowHistory), TbOutErrors, _GRowHistory.Position, Nothing, Nothing, Nothing, Me._DtEjra)

                ' A null Type counts as 0, so such a row is never treated as exceptional. IIf
                ' evaluates both branches, which is harmless here because reading Value has no
                ' side effect.
                If IIf(IsDBNull(_GRowHistory.Cells("Type").Value), 0, _GRowHistory.Cells("Type").Value) = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then     'بررسی سوابق استثنائی
                    Val_Sodor_bedehi_Bazneshastegi = True
                    _Esarat += 1
                    Mah_Sodor_bedehi_Bazneshastegi += IIf(IsDBNull(_GRowHistory.Cells("roz_TbDBedehiKosor").Value), 0, _GRowHistory.Cells("roz_TbDBedehiKosor").Value)
                End If
                ' A null start becomes the number 13000101, which is stored as the string
                ' "13000101". When Validate_Date accepts the value, characters 0–3, 5–6 and 8–9
                ' are kept, which assumes a slash-separated layout: "1390/01/15" becomes
                ' "13900115".
                Dim _DtStart1 As String = IIf(IsDBNull(_GRowHistory.Cells("DtStart").Value), 13000101, _GRowHistory.Cells("DtStart").Value)
                If Validate_Date(_DtStart1, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                    _DtStart1 = _DtStart1.Substring(0, 4) & _DtStart1.Substring(5, 2) & _DtStart1.Substring(8, 2)
                End If
                ' The end date goes through the same defaulting and compaction as the start date.
                ' _DtEnd is declared outside the loop but is reassigned for every row.
                _DtEnd = IIf(IsDBNull(_GRowHistory.Cells("DtEnd").Value), 13000101, _GRowHistory.Cells("DtEnd").Value)
                If Validate_Date(_DtEnd, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                    _DtEnd = _DtEnd.Substring(0, 4) & _DtEnd.Substring(5, 2) & _DtEnd.Substring(8, 2)
                End If
                ' The right side turns the form field _DtStart into a yyyymmdd number, for example
                ' "1385/07/01" to 13850701. The String on the left is then compared numerically.
                ' Once any exceptional row has been seen, a start before that date is a blocking
                ' error.
                If Val_Sodor_bedehi_Bazneshastegi And _DtStart1 < _DtStart.Substring(0, 4) * 10000 + _DtStart.Substring(5, 2) * 100 + _DtStart.Substring(8, 2) Then
                    _Dr = TbOutErrors.NewRow
                    _Dr("Radif") = _RowIndexHistory + 1
                    _Dr("Msg") = "تاریخ شروع  " & IIf(IsDBNull(_GRowHistory.Cells("DtStart").Value), 13000101, _GRowHistory.Cells("DtStart").Value) & " در ردیف " & _RowIndexHistory + 1 & " ، نمی تواند قبل از تاریخ " & _DtStart & " باشد. جهت رفع خطا تاریخ استخدام را اصلاح نمایید"
                    _Dr("Type") = "2"
                    _Dr("Field") = "تاریخ شروع  " & IIf(IsDBNull(_GRowHistory.Cells("DtStart").Value), 13000101, _GRowHistory.Cells("DtStart").Value) & " در ردیف " & _RowIndexHistory + 1 & " ، نمی تواند قبل از تاریخ " & _DtStart & " باشد. جهت رفع خطا تاریخ استخدام را اصلاح نمایید"

                    TbOutErrors.Rows.Add(_Dr)
                    Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                    _Result = False
                End If
                ' Upper bound: once the flag is set, a row ending after the form's execution date
                ' is blocked. For example, with _DtEjra "1395/12/29", an end of "13960105" exceeds
                ' 13951229.
                If Val_Sodor_bedehi_Bazneshastegi And _DtEnd > _DtEjra.Substring(0, 4) * 10000 + _DtEjra.Substring(5, 2) * 100 + _DtEjra.Substring(8, 2) Then
                    _Dr = TbOutErrors.NewRow
                    _Dr("Radif") = _RowIndexHistory + 1
                    _Dr("Msg") = "تاریخ پایان  " & IIf(IsDBNull(_GRowHistory.Cells("DtEnd").Value), 13000101, _GRowHistory.Cells("DtEnd").Value) & " در ردیف " & _RowIndexHistory + 1 & " ، نمی تواند بعد از تاریخ " & _DtEjra & " باشد."
                    _Dr("Type") = "2"
                    _Dr("Field") = "تاریخ پایان  " & IIf(IsDBNull(_GRowHistory.Cells("DtEnd").Value), 13000101, _GRowHistory.Cells("DtEnd").Value) & " در ردیف " & _RowIndexHistory + 1 & " ، نمی تواند بعد از تاریخ " & _DtEjra & " باشد."

                    TbOutErrors.Rows.Add(_Dr)
                    Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                    _Result = False
                ElseIf Val_Sodor_bedehi_Bazneshastegi And _Esarat = 3 And Not _DtEnd = _DtEjra.Substring(0, 4) * 10000 + _DtEjra.Substring(5, 2) * 100 + _DtEjra.Substring(8, 2) Then
                    _Dr = TbOutErrors.NewRow
                    _Dr("Radif") = _RowIndexHistory + 1
                    _Dr("Msg") = "تاریخ پایان  " & IIf(IsDBNull(_GRowHistory.Cells("DtEnd").Value), 13000101, _GRowHistory.Cells("DtEnd").Value) & " در ردیف " & _RowIndexHistory + 1 & " نمی تواند با تاریخ اجرای فرم به تاریخ  " & _DtEjra & " متفاوت باشد."
                    _Dr("Type") = "2"
                    _Dr("Field") = "تاریخ پایان  " & IIf(IsDBNull(_GRowHistory.Cells("DtEnd").Value), 13000101, _GRowHistory.Cells("DtEnd").Value) & " در ردیف " & _RowIndexHistory + 1 & " نمی تواند با تاریخ اجرای فرم به تاریخ " & _DtEjra & " متفاوت باشد."

                    TbOutErrors.Rows.Add(_Dr)
                    Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                    _Result = False

                End If

                ' Starts at the next row, so each unordered pair of history rows is compared once.
                ' With 4 rows that gives 3+2+1 = 6 comparisons.
                For _RowIndexHistory2 As Integer = _RowIndexHistory + 1 To GrdInfo_History.RecordCount - 1
                    Dim _GRowHistory2 As Janus.Windows.GridEX.GridEXRow = GrdInfo_History.GetRow(_RowIndexHistory2)
                    Dim _DtStart2 As String = IIf(IsDBNull(_GRowHistory2.Cells("DtStart").Value), 13000101, _GRowHistory2.Cells("DtStart").Value)
                    If Validate_Date(_DtStart2, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                        _DtStart2 = _DtStart2.Substring(0, 4) & _DtStart2.Substring(5, 2) & _DtStart2.Substring(8, 2)
                    End If
                    Dim _DtEnd2 As String = IIf(IsDBNull(_GRowHistory2.Cells("DtEnd").Value), 13000101, _GRowHistory2.Cells("DtEnd").Value)
                    If Validate_Date(_DtEnd2, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                        _DtEnd2 = _DtEnd2.Substring(0, 4) & _DtEnd2.Substring(5, 2) & _DtEnd2.Substring(8, 2)
                    End If
                    ' Every compacted date must differ from its raw cell. That happens only when
                    ' the validator accepted it and the slashes were removed, so rows whose dates
                    ' stayed raw or defaulted are left out of the overlap test. Pairs are also
                    ' skipped when the later row is _Erfaghi_Esarat or the earlier row is _Esarat.
                    If _DtStart1 <> IIf(IsDBNull(_GRowHistory.Cells("DtStart").Value), 13000101, _GRowHistory.Cells("DtStart").Value) And _DtEnd <> IIf(IsDBNull(_GRowHistory.Cells("DtEnd").Value), 13000101, _GRowHistory.Cells("DtEnd").Value) And _DtStart2 <> IIf(IsDBNull(_GRowHistory2.Cells("DtStart").Value), 13000101, _GRowHistory2.Cells("DtStart").Value) And _DtEnd2 <> IIf(IsDBNull(_GRowHistory2.Cells("DtEnd").Value), 13000101, _GRowHistory2.Cells("DtEnd").Value) And Not IIf(IsDBNull(_GRowHistory2.Cells("Type").Value), 0, _GRowHistory2.Cells("Type").Value) = _TypeGovahiBedehiKosor._Erfaghi_Esarat And Not IIf(IsDBNull(_GRowHistory.Cells("Type").Value), 0, _GRowHistory.Cells("Type").Value) = _TypeGovahiBedehiKosor._Esarat Then
                        ' Overlap rule on the eight-digit strings: row 2 overlaps row 1 when its
                        ' start lies in [start1, end1), its end lies in (start1, end1], or it
                        ' starts before start1 and ends after end1. And
                        ' binds tighter than Or, so each pair of bounds groups together. Example:
                        ' row 1 13900101–13901229 and row 2 13901201–13911229 overlap because
                        ' 13901201 falls inside row 1; a row 2 starting exactly on 13901229 does
                        ' not count by its start. Both sides are Strings here, so the order is
                        ' textual and follows date order only while both hold eight digits.
                        If _DtStart2 >= _DtStart1 And _DtStart2 < _DtEnd Or _DtEnd2 > _DtStart1 And _DtEnd2 <= _DtEnd Or _DtStart2 < _DtStart1 And _DtEnd2 > _DtEnd Then
                            ' One blocking row per overlapping pair. Radif points at the earlier
                            ' row, and the message names both rows.
                            _Dr = TbOutErrors.NewRow
                            _Dr("Radif") = _RowIndexHistory + 1
                            _Dr("Msg") = "ردیف " & _RowIndexHistory + 1 & " با ردیف " & _RowIndexHistory2 + 1 & " جدول سابقه های خدمت تداخل دارد "
                            _Dr("Type") = "2"
                            _Dr("Field") = " ردیف " & _RowIndexHistory + 1 & " و " & _RowIndexHistory2 + 1 & " جدول سوابق "
                            TbOutErrors.Rows.Add(_Dr)
                            Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                            _Result = False
                        End If

                    End If

                Next



            Next

            ' After all rows are processed: exceptional records exist but their roz values add up
            ' to 0. This row has no Radif and no Field.
            If Val_Sodor_bedehi_Bazneshastegi And Mah_Sodor_bedehi_Bazneshastegi = 0 Then
                _Dr = TbOutErrors.NewRow
                _Dr("Msg") = "با توجه به ثبت سابقه سنوات استثنائی ، حداقل مدت یکی از ردیف ها باید مقداری غیر از صفر داشته باشد"
                _Dr("Type") = "2"
                TbOutErrors.Rows.Add(_Dr)
                Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                _Result = False
            End If
        End If
        ' Same precedence as the history section. In state _OK this runs on any tab, and otherwise
        ' only on the hokm tab while the state is not _None.
        If _Form_State = _state._OK Or TbMain.SelectedTab.Name = TbpHokm.Name And Not _Form_State = _state._None Then
            Dim _Dr As DataRow
            ' An empty hokm grid only flags the control and sets False. It adds no row to
            ' TbOutErrors, so the dialog at the end does not list it.
            If Grdinfo_Hokm.RecordCount = 0 Then
                Err.SetError(Grdinfo_Hokm, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                _Result = False
            Else

                ' One view over the grid's bound table is reused. Each loop step replaces
                ' RowFilter, so Count always reflects the current history row alone.
                Dim _DvHokmHistory As New DataView
                _DvHokmHistory.Table = Grdinfo_Hokm.DataSource
                For I As Integer = 0 To GrdInfo_History.RowCount - 1
                    ' The fallback applies only when the execution year equals the current year.
                    ' There, a history row whose own For_TypeBedehi has no hokm may use a
                    ' For_TypeBedehi=3 hokm, and that is reported as a warning. With no type-3
                    ' hokm either, it is a blocking error.
                    If _DtEjra.Substring(0, 4) = _CurrentDate.Substring(0, 4) Then
                        ' A null For_TypeBedehi_TbDBedehiKosor builds the filter
                        ' "For_TypeBedehi=0".
                        _DvHokmHistory.RowFilter = "For_TypeBedehi=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value)

                        If _DvHokmHistory.Count = 0 Then
                            _DvHokmHistory.RowFilter = "For_TypeBedehi=3"

                            If _DvHokmHistory.Count = 0 Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = "برای محاسبه بدهی ردیف " & I + 1 & "جدول سوابق غیررسمی حکم متناسب با آن با نوع " & GetString_Selected_Hokm_For_Bedehi(IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value)) & " تعریف نشده است "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                                _Result = False
                            Else
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = "برای محاسبه بدهی ردیف " & I + 1 & "جدول سوابق غیررسمی حکم متناسب با آن با نوع " & GetString_Selected_Hokm_For_Bedehi(IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value)) & " تعریف نشده است "
                                _Dr("Type") = "1"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                            End If
                        End If
                    Else
                        ' In any other execution year there is no fallback. A missing hokm of the
                        ' matching type always adds a blocking row.
                        _DvHokmHistory.RowFilter = "For_TypeBedehi=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value)

                        If _DvHokmHistory.Count = 0 Then
                            _Dr = TbOutErrors.NewRow
                            _Dr("Radif") = I + 1
                            _Dr("Msg") = "برای محاسبه بدهی ردیف " & I + 1 & "جدول سوابق غیررسمی حکم متناسب با آن با نوع " & GetString_Selected_Hokm_For_Bedehi(IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("For_TypeBedehi_TbDBedehiKosor").Value)) & " تعریف نشده است "
                            _Dr("Type") = "2"
                            _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                            TbOutErrors.Rows.Add(_Dr)
                            Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                            _Result = False
                        End If

                    End If
                Next


                Dim _DvHokm As New DataView
                _DvHokm.Table = Grdinfo_Hokm.DataSource
                Dim _DtEjraHokm As String
                ' Each hokm row goes through the shared validator, a year-consistency warning, and
                ' the coefficient checks. Which coefficient check applies is chosen by the hokm's
                ' execution year.
                For I As Integer = 0 To Grdinfo_Hokm.RowCount - 1
                    Dim _GRowHokm As Janus.Windows.GridEX.GridEXRow = Grdinfo_Hokm.GetRow(I)
                    _DtEjraHokm = IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), 0, _GRowHokm.Cells("DtEjra").Value)
                    ' Defaults for null cells: Id_TbHokms becomes -1 and DtEjra becomes
                    ' "1300/01/01". The callee appends to TbOutErrors, and its Boolean becomes
                    ' _Result.
                    _Result = FrmInsertHokmBedehiKosor._Validation(_Fill_infoClsTbHokms(_GRowHokm), TbOutErrors, _GRowHokm.Position, Nothing, _Fill_ClsTbItemHokm(_GRowHokm), Nothing, IIf(IsDBNull(_GRowHokm.Cells("Id_TbHokms").Value), -1, _GRowHokm.Cells("Id_TbHokms").Value), IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value), Nothing)


                    ' A _Last_Hokm row whose execution year, the first four characters of DtEjra,
                    ' differs from the form's year gets a warning only (Type "1"). _Result is left
                    ' unchanged.
                    If IIf(IsDBNull(_GRowHokm.Cells("For_TypeBedehi").Value), 0, _GRowHokm.Cells("For_TypeBedehi").Value) = _Selected_Hokm_For_Bedehi._Last_Hokm And Not IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _DtEjra.Substring(0, 4) Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "سال اجرای حکم ردیف " & I + 1 & " با سال بدهی کسور انجام شده متفاوت است"
                        _Dr("Type") = "1"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                    End If

                    ' The year string is compared with a number, so VB converts it. Years from
                    ' 1370 through 1387 use the Goroh-based score divisor, and years from 1388 on
                    ' use Score_Shoghl.
                    If IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) >= 1370 Then
                        If IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) < 1388 Then
                            ' The implied coefficient is Floor(Fi_Shoghl /
                            ' _Set_Score_Mabna(Goroh)). It fails when it differs from Calc_Zarib
                            ' of the form's year by more than 1. For example, 250000 / 1000 gives
                            ' 250: against 248 it fails (difference 2), and against 249 it passes.
                            If IIf(IsDBNull(_GRowHokm.Cells("For_TypeBedehi").Value), 0, _GRowHokm.Cells("For_TypeBedehi").Value) = _Selected_Hokm_For_Bedehi._Last_Hokm And Abs(Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / _Set_Score_Mabna(IIf(IsDBNull(_GRowHokm.Cells("Goroh").Value), 0, _GRowHokm.Cells("Goroh").Value))) - Calc_Zarib(_DtEjra.Substring(0, 4), 0)) > 1 And IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _DtEjra.Substring(0, 4) Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = " حقوق مبنا حکم ردیف " & I + 1 & " با ضریب " & Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / _Set_Score_Mabna(IIf(IsDBNull(_GRowHokm.Cells("Goroh").Value), 0, _GRowHokm.Cells("Goroh").Value))) & " اعمال شده است در حالی با توجه به اینکه بدهی باید بر حسب سال " & _DtEjra.Substring(0, 4) & " محاسبه شود مبالغ نیز مجدد بر حسب ضریب سال " & _DtEjra.Substring(0, 4) & " اصلاح گردند  "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                                _Result = False

                            ElseIf IIf(IsDBNull(_GRowHokm.Cells("For_TypeBedehi").Value), 0, _GRowHokm.Cells("For_TypeBedehi").Value) = _Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request And Abs(Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / _Set_Score_Mabna(IIf(IsDBNull(_GRowHokm.Cells("Goroh").Value), 0, _GRowHokm.Cells("Goroh").Value))) - Calc_Zarib(_DtEjra.Substring(0, 4), 0)) > 1 And IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _DtEjra.Substring(0, 4) Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = " حقوق مبنا حکم ردیف " & I + 1 & " با ضریب " & Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / _Set_Score_Mabna(IIf(IsDBNull(_GRowHokm.Cells("Goroh").Value), 0, _GRowHokm.Cells("Goroh").Value))) & " اعمال شده است در حالی با توجه به اینکه بدهی باید بر حسب سال " & _DtEjra.Substring(0, 4) & " محاسبه شود مبالغ نیز مجدد بر حسب ضریب سال " & _DtEjra.Substring(0, 4) & " اصلاح گردند  "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                                _Result = False

                            End If
                            ' This one applies to every hokm type, measured against Calc_Zarib of
                            ' the hokm's own year. When that year equals the form year, a row that
                            ' failed either test above fails this one too and adds a second row.
                            If Abs(Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / _Set_Score_Mabna(IIf(IsDBNull(_GRowHokm.Cells("Goroh").Value), 0, _GRowHokm.Cells("Goroh").Value))) - Calc_Zarib(IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4), 0)) > 1 Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = " حقوق مبنا حکم ردیف " & I + 1 & " با ضریب " & Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / _Set_Score_Mabna(IIf(IsDBNull(_GRowHokm.Cells("Goroh").Value), 0, _GRowHokm.Cells("Goroh").Value))) & " اعمال شده است در حالی با توجه به اینکه بدهی باید بر حسب سال " & IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) & " محاسبه شود مبالغ نیز مجدد بر حسب ضریب سال " & IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) & " اصلاح گردند  "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                                _Result = False

                            End If
                        Else
                            ' From 1388 on, the divisor is Score_Shoghl. When that is null the
                            ' divisor is Fi_Shoghl itself, giving a ratio of 1, or 1 when
                            ' Fi_Shoghl is also null, giving 0. Hokms dated 1397 skip every check
                            ' in this branch.
                            If IIf(IsDBNull(_GRowHokm.Cells("For_TypeBedehi").Value), 0, _GRowHokm.Cells("For_TypeBedehi").Value) = _Selected_Hokm_For_Bedehi._Last_Hokm And IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) <> 1397 And Abs(Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / IIf(IsDBNull(_GRowHokm.Cells("Score_Shoghl").Value), IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 1, _GRowHokm.Cells("Fi_Shoghl").Value), _GRowHokm.Cells("Score_Shoghl").Value)) - Calc_Zarib(_DtEjra.Substring(0, 4), 0)) > 1 And IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _DtEjra.Substring(0, 4) Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = " حق شغل حکم ردیف " & I + 1 & " با ضریب " & Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / IIf(IsDBNull(_GRowHokm.Cells("Score_Shoghl").Value), IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 1, _GRowHokm.Cells("Fi_Shoghl").Value), _GRowHokm.Cells("Score_Shoghl").Value)) & " اعمال شده است در حالی با توجه به اینکه بدهی باید بر حسب سال " & _DtEjra.Substring(0, 4) & " محاسبه شود مبالغ نیز مجدد بر حسب ضریب سال " & _DtEjra.Substring(0, 4) & " اصلاح گردند  "
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                                ' Type is set after the row has been added. Because _Dr is the
                                ' same object that now sits in the table, the value still takes
                                ' effect.
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                                _Result = False
                                ' The enclosing condition already requires the hokm year to equal
                                ' the form year, so this test is False here and the row gets Type
                                ' "1".
                                If Not IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _DtEjra.Substring(0, 4) And Not IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _CurrentDate.Substring(0, 4) Then
                                    _Dr("Type") = "2"
                                Else
                                    _Dr("Type") = "1"
                                End If
                            ElseIf IIf(IsDBNull(_GRowHokm.Cells("For_TypeBedehi").Value), 0, _GRowHokm.Cells("For_TypeBedehi").Value) = _Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request And Not IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = 1397 And Abs(Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / IIf(IsDBNull(_GRowHokm.Cells("Score_Shoghl").Value), IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 1, _GRowHokm.Cells("Fi_Shoghl").Value), _GRowHokm.Cells("Score_Shoghl").Value)) - Calc_Zarib(_DtEjra.Substring(0, 4), 0)) > 1 And IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = _DtEjra.Substring(0, 4) Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = " حق شغل حکم ردیف " & I + 1 & " با ضریب " & Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / IIf(IsDBNull(_GRowHokm.Cells("Score_Shoghl").Value), IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 1, _GRowHokm.Cells("Fi_Shoghl").Value), _GRowHokm.Cells("Score_Shoghl").Value)) & " اعمال شده است در حالی با توجه به اینکه بدهی باید بر حسب سال " & _DtEjra.Substring(0, 4) & " محاسبه شود مبالغ نیز مجدد بر حسب ضریب سال " & _DtEjra.Substring(0, 4) & " اصلاح گردند  "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                                _Result = False
                            End If
                            ' The same own-year check as the earlier year branch, using the
                            ' Score_Shoghl ratio. A row can again add a second entry next to one
                            ' from the tests above.
                            If Not IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) = 1397 And Abs(Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / IIf(IsDBNull(_GRowHokm.Cells("Score_Shoghl").Value), IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 1, _GRowHokm.Cells("Fi_Shoghl").Value), _GRowHokm.Cells("Score_Shoghl").Value)) - Calc_Zarib(IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4), 0)) > 1 Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = " حق شغل حکم ردیف " & I + 1 & " با ضریب " & Floor(IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 0, _GRowHokm.Cells("Fi_Shoghl").Value) / IIf(IsDBNull(_GRowHokm.Cells("Score_Shoghl").Value), IIf(IsDBNull(_GRowHokm.Cells("Fi_Shoghl").Value), 1, _GRowHokm.Cells("Fi_Shoghl").Value), _GRowHokm.Cells("Score_Shoghl").Value)) & " اعمال شده است در حالی با توجه به اینکه بدهی باید بر حسب سال " & IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) & " محاسبه شود مبالغ نیز مجدد بر حسب ضریب سال " & IIf(IsDBNull(_GRowHokm.Cells("DtEjra").Value), "1300/01/01", _GRowHokm.Cells("DtEjra").Value).ToString.Substring(0, 4) & " اصلاح گردند  "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم ها "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(Grdinfo_Hokm, _Dr("Msg"))
                                _Result = False
                            End If
                        End If
                    End If

                Next
            End If
        End If


        ' Same precedence as the other sections. The debt checks run in state _OK, or on the debt
        ' tab when the state is not _None.
        If _Form_State = _state._OK Or TbMain.SelectedTab.Name = TbpBedehi.Name And Not _Form_State = _state._None Then
            Dim _Dr As DataRow
            If GrdInfo_Bedhi.RecordCount = 0 Then
                Err.SetError(GrdInfo_Bedhi, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                _Result = False
            Else

                Dim _Dv_bedehi As New DataView
                _Dv_bedehi.Table = GrdInfo_Bedhi.DataSource
                ' Each history row must have a debt row with the same ID_TbDBedehiKosor. None is a
                ' blocking error. Exactly one with a different ID_TbHokms is a warning. Two or
                ' more matches are not checked further.
                For I As Integer = 0 To GrdInfo_History.RowCount - 1
                    _Dv_bedehi.RowFilter = "ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                    If _Dv_bedehi.Count = 0 Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "برای ردیف " & I + 1 & "جدول سوابق غیررسمی بدهی متناسب با آن  محاسبه نشده است "
                        _Dr("Type") = "2"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                        _Result = False
                    ElseIf _Dv_bedehi.Count = 1 AndAlso IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbHokms").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbHokms").Value) <> IIf(IsDBNull(_Dv_bedehi(0).Item("ID_TbHokms")), 0, _Dv_bedehi(0).Item("ID_TbHokms")) Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "برای محاسبه بدهی ردیف " & I + 1 & " جدول سوابق حکم دیگری لحاظ شده است . آن را اصلاح نمایید"
                        _Dr("Type") = "1"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                        _Result = False


                    End If
                Next
                ' The hokms are fetched from ClsTbHokmsAccess for this header serial and type
                ' BedehiBazneshastegi, not read from Grdinfo_Hokm. Unsaved edits in the hokm grid
                ' therefore do not count in the checks below.
                Dim _DvHokm As New DataView
                Dim _SearchHokm As New ClsTbHokms.InfoTable
                _SearchHokm._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                _SearchHokm._TypeHokm = _TypeHokm.BedehiBazneshastegi

                _DvHokm.Table = New ClsTbHokmsAccess()._Search_ClsTbHokms_For_BedehiKosor(_SearchHokm, ClsGlobal._TypeDataBase.None, "", Nothing)

                For I As Integer = 0 To GrdInfo_Bedhi.RowCount - 1
                    Dim _GrowBedehi As Janus.Windows.GridEX.GridEXRow = GrdInfo_Bedhi.GetRow(I)

                    ' Warns only when both shares are zero while sal, mah and roz are all nonzero.
                    ' A row with zero shares and any zero period part passes.
                    If IIf(IsDBNull(_GrowBedehi.Cells("Sahm_Mostakhdem").Value), 0, _GrowBedehi.Cells("Sahm_Mostakhdem").Value) = 0 And IIf(IsDBNull(_GrowBedehi.Cells("Sahm_Karfarma").Value), 0, _GrowBedehi.Cells("Sahm_Karfarma").Value) = 0 And IIf(IsDBNull(_GrowBedehi.Cells("sal_TbDBedehiKosor").Value), 0, _GrowBedehi.Cells("sal_TbDBedehiKosor").Value) <> 0 And IIf(IsDBNull(_GrowBedehi.Cells("mah_TbDBedehiKosor").Value), 0, _GrowBedehi.Cells("mah_TbDBedehiKosor").Value) <> 0 And IIf(IsDBNull(_GrowBedehi.Cells("roz_TbDBedehiKosor").Value), 0, _GrowBedehi.Cells("roz_TbDBedehiKosor").Value) <> 0 Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "وارد کردن مقدار ستون سهم مستخدم یا کارفرما الزامی می باشد."
                        _Dr("Type") = "1"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(GrdInfo_Bedhi, "وارد کردن مقدار ستون سهم مستخدم یا کارفرما  الزامی می باشد.")
                        _Result = False

                    End If
                    ' A null ID_TbFiBedehiKosor maps to -1 and is reported in the same way as a
                    ' stored -1.
                    If IIf(IsDBNull(_GrowBedehi.Cells("ID_TbFiBedehiKosor").Value), -1, _GrowBedehi.Cells("ID_TbFiBedehiKosor").Value) = -1 Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "بدهی کسور ردیف " & I + 1 & " نا معتبر است"
                        _Dr("Type") = "1"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول بدهی "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))

                        _Result = False

                    End If

                    ' The debt row's hokm must match exactly one fetched hokm. A null ID filters
                    ' on "Id_TbHokms = 0". The checks that read _DvHokm(0) run only in the Else
                    ' branch, where Count is 1.
                    _DvHokm.RowFilter = "Id_TbHokms = " & IIf(IsDBNull(_GrowBedehi.Cells("ID_TbHokms").Value), 0, _GrowBedehi.Cells("ID_TbHokms").Value).ToString()
                    If _DvHokm.Count <> 1 Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "حکم معتبری جهت محاسبه بدهی کسور برای این ردیف در جدول حکم ها تعریف نشده است"
                        _Dr("Type") = "1"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                        _Result = False
                    Else
                        ' Debt rows whose For_TypeBedehi is "3" warn when the matched hokm's year
                        ' differs from the form's execution year.
                        If IIf(IsDBNull(_GrowBedehi.Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, _GrowBedehi.Cells("For_TypeBedehi_TbDBedehiKosor").Value) = "3" AndAlso IIf(IsDBNull(_DvHokm(0)("DtEjra")), "1300/01/01", _DvHokm(0)("DtEjra")).ToString.Substring(0, 4) <> _DtEjra.Substring(0, 4) Then
                            _Dr = TbOutErrors.NewRow
                            _Dr("Radif") = I + 1
                            _Dr("Msg") = "با توجه به تاریخ اجرای فرم بدهی کسور بازنشستگی به تاریخ " & (IIf(IsDBNull(_DvHokm(0)("DtEjra")), 0, _DvHokm(0)("DtEjra"))) & " با سال آخرین حکم اشتغال متفاوت است. آیا بهتر نیست که آخرین حکم قبل از درخواست مبنا قرار گیرد "
                            _Dr("Type") = "1"
                            _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                            TbOutErrors.Rows.Add(_Dr)
                            Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                            _Result = False
                        End If

                        ' Priority 0 and 1 both require Mabna to equal the hokm's
                        ' Sum_Fi_For_Bedehi exactly. A null on either side counts as 0.
                        If IIf(IsDBNull(_GrowBedehi.Cells("Priority").Value), 0, _GrowBedehi.Cells("Priority").Value) = 0 Then
                            If IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) <> IIf(IsDBNull(_DvHokm(0)("Sum_Fi_For_Bedehi")), 0, _DvHokm(0)("Sum_Fi_For_Bedehi")) Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = "مجموع بندهای مشمول کشور بازنشستگی حکم مبلغ " & IIf(IsDBNull(_DvHokm(0)("Sum_Fi_For_Bedehi")), 0, _DvHokm(0)("Sum_Fi_For_Bedehi")) & " می باشد در حالی که محاسبه بدهی کسور این ردیف با مبنای " & IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) & " محاسبه گردیده است "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                                _Result = False
                            End If
                        ElseIf IIf(IsDBNull(_GrowBedehi.Cells("Priority").Value), 0, _GrowBedehi.Cells("Priority").Value) = 1 Then
                            If IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) <> IIf(IsDBNull(_DvHokm(0)("Sum_Fi_For_Bedehi")), 0, _DvHokm(0)("Sum_Fi_For_Bedehi")) Then
                                _Dr = TbOutErrors.NewRow
                                _Dr("Radif") = I + 1
                                _Dr("Msg") = "مجموع بندهای مشمول کشور بازنشستگی حکم مبلغ " & IIf(IsDBNull(_DvHokm(0)("Sum_Fi_For_Bedehi")), 0, _DvHokm(0)("Sum_Fi_For_Bedehi")) & " می باشد در حالی که محاسبه بدهی کسور این ردیف با مبنای " & IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) & " محاسبه گردیده است "
                                _Dr("Type") = "2"
                                _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                                TbOutErrors.Rows.Add(_Dr)
                                Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                                _Result = False
                            End If
                        Else
                            ' Priority 2 requires Mabna to equal the base from
                            ' _Calc_Hadeaghal_Daryafti_Base for the execution year, with
                            ' _Taahol.mojarrad and the remaining arguments fixed.
                            If IIf(IsDBNull(_GrowBedehi.Cells("Priority").Value), 0, _GrowBedehi.Cells("Priority").Value) = 2 Then
                                Dim _deserveition As Long
                                _deserveition = _Calc_Hadeaghal_Daryafti_Base(_DtEjra.Substring(0, 4), 0, 0, _Taahol.mojarrad, "", True)
                                If IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) <> _deserveition Then
                                    _Dr = TbOutErrors.NewRow
                                    _Dr("Radif") = I + 1
                                    _Dr("Msg") = "مبنای قابل قبول جهت محاسبه بدهی کسور مبلغ " & CStr(_deserveition) & " می باشد در حالی که محاسبه بدهی کسور این ردیف با مبنای " & IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) & " محاسبه گردیده است "
                                    _Dr("Type") = "2"
                                    _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                                    TbOutErrors.Rows.Add(_Dr)
                                    Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                                    _Result = False
                                End If
                            ElseIf IIf(IsDBNull(_GrowBedehi.Cells("Priority").Value), 0, _GrowBedehi.Cells("Priority").Value) = 3 Then
                                If Not IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) = IIf(IsDBNull(_DvHokm(0)("Sum_Fi_For_Bedehi")), 0, _DvHokm(0)("Sum_Fi_For_Bedehi")) - _Calc_Hadeaghal_Daryafti_Base(_DtEjra.Substring(0, 4), 0, 0, _Taahol.mojarrad, "", True) Then
                                    _Dr = TbOutErrors.NewRow
                                    _Dr("Radif") = I + 1
                                    _Dr("Msg") = "مبنای قابل قبول جهت محاسبه بدهی کسور مبلغ " & CStr(IIf(IsDBNull(_DvHokm(0)("Sum_Fi_For_Bedehi")), 0, _DvHokm(0)("Sum_Fi_For_Bedehi")) - _Calc_Hadeaghal_Daryafti_Base(_DtEjra.Substring(0, 4), 0, 0, _Taahol.mojarrad, "", True)) & " می باشد در حالی که محاسبه بدهی کسور این ردیف با مبنای " & IIf(IsDBNull(_GrowBedehi.Cells("Mabna").Value), 0, _GrowBedehi.Cells("Mabna").Value) & " محاسبه گردیده است "
                                    _Dr("Type") = "2"
                                    _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                                    TbOutErrors.Rows.Add(_Dr)
                                    Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                                    _Result = False
                                End If
                            End If
                        End If
                    End If
                    ' Each debt row's ID must match exactly one detail record found through
                    ' ClsTbDBedehiKosorAccess under the same header serial. Zero or several
                    ' matches add a warning. A null ID searches with 0.
                    Dim _DvBedehi As New DataView
                    Dim _SearchBedehi As New ClsTbDBedehiKosorData.infoTable
                    _SearchBedehi._ID_TbDBedehiKosor = IIf(IsDBNull(_GrowBedehi.Cells("ID_TbDBedehiKosor").Value), 0, _GrowBedehi.Cells("ID_TbDBedehiKosor").Value)
                    _SearchBedehi._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                    _DvBedehi.Table = New ClsTbDBedehiKosorAccess()._Search(_SearchBedehi, Nothing, ClsGlobal._TypeDataBase.None, "")
                    If _DvBedehi.Count <> 1 Then
                        _Dr = TbOutErrors.NewRow
                        _Dr("Radif") = I + 1
                        _Dr("Msg") = "حکم معتبری جهت محاسبه بدهی کسور برای این ردیف در جدول حکم ها تعریف نشده است"
                        _Dr("Type") = "1"
                        _Dr("Field") = " ردیف " & I + 1 & " جدول حکم "
                        TbOutErrors.Rows.Add(_Dr)
                        Err.SetError(GrdInfo_Bedhi, _Dr("Msg"))
                        _Result = False
                    End If
                Next
            End If
        End If


        ' The issue date is checked only while its box is visible and the state is not _None. An
        ' empty box gets the IsNull message, and otherwise the code for the validator's result.
        If TxtDtSodor.Visible And Not _Form_State = _state._None Then
            If TxtDtSodor.Text = String.Empty Then
                Err.SetError(TxtDtSodor, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                _Result = False
            Else
                _ValRes = Validate_Date(TxtDtSodor.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
                If _ValRes <> ValidationResult.Valid Then
                    Err.SetError(TxtDtSodor, Get_Msg_Validation(_ValRes, "", ""))
                    _Result = False
                End If
            End If
        End If

        ' Every check is finished at this point. The error table becomes the dialog grid's source,
        ' and the layout below is set on that grid.
        _Validation_Form.StartPosition = FormStartPosition.CenterScreen
        _Validation_Form.Grdinfo.DataSource = TbOutErrors

        _Validation_Form.BtnCancel.Text = "بستن"

        ' These four columns belong to the dialog grid's own layout and have no data in
        ' TbOutErrors, so they are hidden.
        _Validation_Form.Grdinfo.RootTable.Columns("Code").Visible = False
        _Validation_Form.Grdinfo.RootTable.Columns("Name").Visible = False
        _Validation_Form.Grdinfo.RootTable.Columns("Family").Visible = False
        _Validation_Form.Grdinfo.RootTable.Columns("CMeli").Visible = False

        ' Rebuilds the first column set as one row of four cells in order: Radif, Field, Msg and
        ' Type, each spanning two rows. Msg is widest at 1000.
        _Validation_Form.Grdinfo.RootTable.ColumnSets(0).Clear()
        _Validation_Form.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 4

        _Validation_Form.Grdinfo.RootTable.ColumnSets(0).Add(_Validation_Form.Grdinfo.RootTable.Columns("Radif"), 0, 0)
        _Validation_Form.Grdinfo.RootTable.ColumnSets(0).Add(_Validation_Form.Grdinfo.RootTable.Columns("Field"), 0, 1)
        _Validation_Form.Grdinfo.RootTable.ColumnSets(0).Add(_Validation_Form.Grdinfo.RootTable.Columns("Msg"), 0, 2)
        _Validation_Form.Grdinfo.RootTable.ColumnSets(0).Add(_Validation_Form.Grdinfo.RootTable.Columns("Type"), 0, 3)

        _Validation_Form.Grdinfo.RootTable.Columns("Radif").RowSpan = 2
        _Validation_Form.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
        _Validation_Form.Grdinfo.RootTable.Columns("Field").RowSpan = 2
        _Validation_Form.Grdinfo.RootTable.Columns("Type").RowSpan = 2

        _Validation_Form.Grdinfo.RootTable.Columns("Radif").Width = 200
        _Validation_Form.Grdinfo.RootTable.Columns("Msg").Width = 1000
        _Validation_Form.Grdinfo.RootTable.Columns("Field").Width = 200
        _Validation_Form.Grdinfo.RootTable.Columns("Type").Width = 200

        Dim _DV As New DataView
        TbOutErrors.TableName = "ObjTable"
        _DV.Table = TbOutErrors
        ' Any Type "2" row forces False. Continue is hidden, so the dialog can only be closed.
        _DV.RowFilter = "Type=2"
        If _DV.Count <> 0 Then
            _Validation_Form.BtnContinue.Visible = False
            _Validation_Form.BtnCancel.Text = "بستن"
            _Result = False
            _Validation_Form.ShowDialog()
        Else
            ' Clearing the filter counts all rows, which are now warnings only. Continue returns
            ' OK, and the user's choice becomes _Result, replacing whatever the checks had set.
            ' With no rows at all, no dialog appears and _Result stays as computed.
            _DV.RowFilter = String.Empty
            If _DV.Count <> 0 Then
                _Validation_Form.Text = "نمایش هشدار"
                _Validation_Form.BtnContinue.DialogResult = Windows.Forms.DialogResult.OK
                If _Validation_Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    _Result = True
                Else
                    _Result = False
                End If
            End If

        End If

        ' A form shown with ShowDialog is not disposed when it closes, so the dialog created at
        ' the start is released here on every path.
        _Validation_Form.Dispose()
        Return _Result
    End Function

End Class
