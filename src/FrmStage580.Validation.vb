' Validates one record on the form before it is saved and returns True when it may be kept. Which
' checks run depends on the form state and on the grid that has focus. The checks cover the main
' record's start and end dates, a 720-day total, a rank rule, and the year/month/day, date-range
' and overlap rules of four grids, each compared against rows loaded with _Nserial,
' _Nserial_TbH580 and header selection. Every failure adds a row to a local message table and
' clears the shared flag X, which also stops later overlap loops. Messages are then shown in
' FrmKhata, and the TxtDt and TxtSn checks run last.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX.EditControls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data

Partial Public Class FrmStage580
    Inherits Form




    ''' <summary>
    ''' _DtS and _DtE must be "yyyy/mm/dd"-shaped text, because years, months and days are read at
    ''' fixed positions 0, 5 and 8. _Var_DataRow is the row being validated and must expose every
    ''' column read below. _Var_TypeHokm_Bazneshastehi decides whether the new range's days count
    ''' toward the 720-day total. _Str is searched for the word "ارفاقی" to switch off the
    ''' date-range checks of the first service grid. The result is X after all sections, the message
    ''' dialog and the TxtDt/TxtSn checks.
    ''' </summary>
    Function _Validation(ByVal _DtS As String, ByVal _DtE As String, ByVal _Var_DataRow As DataRow, Optional ByVal _Var_TypeHokm_Bazneshastehi As ClsGlobal._TypeHokm_Bazneshastehi580 = ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, Optional ByVal _Str As String = "") As Boolean

        Dim Dt_Str As String

        ' The message form is created before any check so every section can add rows to Dt. It is
        ' only shown if X ends up False, and it is disposed just before returning.
        Dim F_Khata As New FrmKhata

        Dim Count As Integer


        ' The identity columns of the message grid are hidden because every message refers to the
        ' single record being validated.
        F_Khata.Grdinfo.RootTable.Columns("Code").Visible = False
        F_Khata.Grdinfo.RootTable.Columns("Name").Visible = False
        F_Khata.Grdinfo.RootTable.Columns("Family").Visible = False
        F_Khata.Grdinfo.RootTable.Columns("CMeli").Visible = False

        Dim _DataRow As DataRow
        ' Dt collects one row per problem. "Type" 2 marks a blocking error and 1 a warning; the
        ' end of the method tells them apart with a RowFilter. "Field" is filled only by some
        ' checks to name the field at fault.
        Dim Dt As New DataTable
        Dt.Columns.Add("Radif")
        Dt.Columns.Add("Msg")
        Dt.Columns.Add("Type")
        Dt.Columns.Add("Field")
        Dt_Str = String.Empty
        ' X is both the result and a gate: once False, every later loop whose While condition
        ' includes X = True stops or never starts. Checks without that guard still add their rows.
        Dim X As Boolean = True



        ' An empty start or end clears X at once. That skips the stored-record loop and the whole
        ' day-total block, which are both guarded by X = True.
        If _DtS = String.Empty Or _DtE = String.Empty Then
            X = False
        End If

        Dim ValueStart As Long
        Dim ValueEnd As Long

        ' ValueStartJadid and ValueEnd stay 0 when their text fails Validate_Date. For example,
        ' ValueEnd = 0 is never greater than a positive stored start, so the "end inside" tests
        ' below cannot fire for an invalid end.
        Dim ValueStartJadid As Long = 0


        ValueEnd = 0

        If ClsGlobal.Validate_Date(_DtS, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            ' The date text becomes a sortable number year*10000 + month*100 + day. A year part of
            ' 1234, month 05 and day 06 gives 12340506, so plain numeric comparison orders dates
            ' correctly.
            ValueStartJadid = CDbl(_DtS.Substring(0, 4)) * 10000 + CDbl(_DtS.Substring(5, 2)) * 100 + CDbl(_DtS.Substring(8, 2))
        End If

        If ClsGlobal.Validate_Date(_DtE, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            ValueEnd = CDbl(_DtE.Substring(0, 4)) * 10000 + CDbl(_DtE.Substring(5, 2)) * 100 + CDbl(_DtE.Substring(8, 2))
        End If


        ' These hold the encoded range of the stored row under test and are overwritten in each
        ' loop of every section.
        Dim ValueStartQadim As Long = 0
        Dim ValueEndQadim As Long = 0


        Count = 0
        ' This section runs on full validation (_OK state) or when TbpOne has focus. It compares
        ' the new range with stored records and then totals their "Per" values.
        If _Form_State = ClsGlobal._state._OK Or ActiveControl.Name = TbpOne.Name Then
            ' The search key uses _Nserial, _Nserial_TbH580, header selection and the form type,
            ' so only rows under the same header are compared. _Update_Show_None_Calc is set to
            ' _Yes.
            Dim _Info As New ClsHokm.InfoTable
            _Info._Id_TbPrs = _Nserial
            _Info._ID_TbH580 = _Nserial_TbH580
            _Info._selected = ClsGlobal._Selection._By_Header
            _Info._Update_Show_None_Calc = ClsGlobal._Updated._Yes
            _Info._Type_For_Form_Hokm = _Var_Type_For_Form

            Dim H_DataTable As ClsHokm
            Dim _Hokm As New ClsHokmAccess
            H_DataTable = _Hokm._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")

            ' The loop walks stored rows until the first conflict. Because of X = True, at most
            ' one overlap message is added in this section.
            While Count < H_DataTable.Rows.Count And X = True
                ' Stored rows with a null start or end are skipped entirely. The rest are encoded
                ' the same way as the new dates.
                If IsDBNull(H_DataTable.Rows(Count)("Dtstart")) = False And IsDBNull(H_DataTable.Rows(Count)("DtEnd")) = False Then
                    ValueStartQadim = CDbl(H_DataTable.Rows(Count)("Dtstart").ToString.Substring(0, 4)) * 10000 + CDbl(H_DataTable.Rows(Count)("Dtstart").ToString.Substring(5, 2)) * 100 + CDbl(H_DataTable.Rows(Count)("Dtstart").ToString.Substring(8, 2))
                    ValueEndQadim = CDbl(H_DataTable.Rows(Count)("DtEnd").ToString.Substring(0, 4)) * 10000 + CDbl(H_DataTable.Rows(Count)("DtEnd").ToString.Substring(5, 2)) * 100 + CDbl(H_DataTable.Rows(Count)("DtEnd").ToString.Substring(8, 2))

                    ' VB's And binds tighter than Or, so a row is compared either when it is
                    ' another record in Edit state or for any row in insert state. In Edit state
                    ' the record's own stored copy is left out.
                    If H_DataTable.Rows(Count)("Id_TbHokm") <> _Var_DataRow("Id_TbHokm") And _Form_State = ClsGlobal._state._Edit Or _Form_State = ClsGlobal._state._insert Then
                        ' Strict comparisons: a new start equal to a stored start or end is not
                        ' caught by this test. With stored 12340101..12340601, a new start of
                        ' 12340301 fails and 12340101 passes here.
                        If (ValueStartJadid > ValueStartQadim And ValueStartJadid < ValueEndQadim) And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ شروع حكم مورد نظر در جدول قبلا ثبت گردیده است.تاریخ شروع را تغییر دهید"
                            Dt.Rows.Add(_DataRow)

                        End If


                        ' The same strict test for the new end: it fails only when it falls
                        ' strictly between a stored start and end.
                        If (ValueEnd > ValueStartQadim And ValueEnd < ValueEndQadim) And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ پایان حكم مورد نظر در جدول قبلا ثبت گردیده است.تاریخ پایان را تغییر دهید"
                            Dt.Rows.Add(_DataRow)

                        End If
                        ' Only in insert state are identical ranges rejected. This catches the
                        ' case the strict tests above let through when both bounds match exactly.
                        If ValueStartQadim = ValueStartJadid And ValueEndQadim = ValueEnd And X = True And _Form_State = ClsGlobal._state._insert Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ شروع حكم مورد نظر در جدول قبلا ثبت گردیده است.تاریخ شروع را تغییر دهید"
                            Dt.Rows.Add(_DataRow)
                        End If

                        ' This catches a stored range lying wholly inside the new range, which
                        ' neither endpoint test detects. New 12340101..12341201 against stored
                        ' 12340301..12340601 fails here.
                        If (ValueStartQadim > ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim < ValueEnd) And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "از تاریخ شروع تا تاریخ پایان وارد شده با یكی از ردیف جدول حقوق همپوشانی داردتاریخ پایان را تغییر دهید"
                            Dt.Rows.Add(_DataRow)

                        End If



                    End If

                End If
                Count = Count + 1
            End While


            ' The day total and the rank rule run only when no earlier problem was found,
            ' including the empty-date case.
            If X = True Then

                Dim Per_Total As Integer

                Count = 0
                Per_Total = 0

                ' This sums the "Per" column over the same rows the overlap loop compared, using
                ' the same And/Or grouping. In Edit state the record's own stored Per is left out,
                ' so the new value below replaces it rather than adding to it.
                While Count < H_DataTable.Rows.Count
                    If H_DataTable.Rows(Count)("Id_TbHokm") <> _Var_DataRow("Id_TbHokm") And _Form_State = ClsGlobal._state._Edit Or _Form_State = ClsGlobal._state._insert Then
                        Per_Total = Per_Total + CInt(H_DataTable.Rows(Count)("Per"))
                    End If
                    Count = Count + 1
                End While

                ' These start with the end date's parts and are handed to Calc_Per_Bazneshastegi.
                ' The sum below uses whatever values they hold after that call.
                Dim Y_Per As Integer = CInt(_DtE.Substring(0, 4))
                Dim M_Per As Integer = CInt(_DtE.Substring(5, 2))
                Dim D_Per As Integer = CInt(_DtE.Substring(8, 2))

                ' Each comparison is evaluated first and then compared to False. The new range's
                ' days are therefore added unless the type is _BedoneHoghogh_Variz_No or _Ghebat.
                If _Var_TypeHokm_Bazneshastehi = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No = False And _Var_TypeHokm_Bazneshastehi = ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat = False Then
                    ClsGlobal.Calc_Per_Bazneshastegi(_DtS, _DtE, Y_Per, M_Per, D_Per, False)
                    ' Years count as 360 days and months as 30. Stored totals of 500 plus a new 0
                    ' years 7 months 25 days gives 500 + 210 + 25 = 735, which exceeds 720 and is
                    ' rejected below.
                    Per_Total = Per_Total + Y_Per * 360 + M_Per * 30 + D_Per
                End If

                ' The limit is inclusive: exactly 720 days passes. The message shows the computed
                ' total.
                If Per_Total > 720 Then
                    X = False
                    _DataRow = Dt.NewRow
                    _DataRow("Type") = 2
                    _DataRow("Msg") = " مجموع روزهای ثبت شده برابر " & Per_Total & " می باشد مجموع مدت حكم های ثبت شده نباید بیش از 720 روز شود.تاریخ شروع یا پایان حكم را تغییر دهید"
                    Dt.Rows.Add(_DataRow)

                End If



                ' The rank rule needs a non-null start and Course. It applies to starts after
                ' month 6 of year 1398 and to any later year, read from the same fixed text
                ' positions.
                If (IsDBNull(_Var_DataRow("Dtstart")) = False And IsDBNull(_Var_DataRow("Course")) = False) Then
                    If (CDbl(_Var_DataRow("Dtstart").ToString.Substring(0, 4)) = 1398 And CDbl(_Var_DataRow("Dtstart").ToString.Substring(5, 2)) > 6) Or CDbl(_Var_DataRow("Dtstart").ToString.Substring(0, 4)) > 1398 Then
                        If _Var_DataRow("Course") <> ClsGlobal._Course._Edari And IsDBNull(_Var_DataRow("RotbeHerfei")) = False And IsDBNull(_Var_DataRow("GradeRotbe")) = False Then
                            ' For non-_Edari courses with both ranks set and nonzero, GradeRotbe
                            ' must be exactly RotbeHerfei + 1. RotbeHerfei 2 requires GradeRotbe
                            ' 3. This message is added without clearing X, but X is already False
                            ' only if something else failed.
                            If _Var_DataRow("RotbeHerfei") <> 0 And _Var_DataRow("GradeRotbe") <> 0 And _Var_DataRow("RotbeHerfei") + 1 <> _Var_DataRow("GradeRotbe") Then
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = " رتبه شغلی حرفه ای با رتبه همخوانی ندارد "
                                Dt.Rows.Add(_DataRow)
                            End If

                        End If
                    End If
                End If

            End If

        End If

        ' This section validates the first service grid's row. It runs on full validation, or when
        ' TbpTwo has focus and its focused control is grdInfoOne.
        Dim _Info_TbOne As ClsTbOne.InfoTable
        Dim Tb_one_DataTable As ClsTbOne
        ' IIf evaluates both arguments, so TbpTwo.ActiveControl is read even when the name test
        ' would not need it.
        If _Form_State = ClsGlobal._state._OK Or (ActiveControl.Name = TbpTwo.Name AndAlso IIf(IsNothing(TbpTwo.ActiveControl.Name), "", TbpTwo.ActiveControl.Name) = grdInfoOne.Name) Then


            ' All three service parts null or zero is rejected. When the global
            ' _Form580_Calc_Sanavat_InForm2_By_Bime_36 flag is on, a description containing the
            ' normalized word "ارفاقی" exempts the row. Both sides go through _FixFarsi_Hokm so
            ' character variants still match.
            If IIf(IsDBNull(_Var_DataRow("Years_TbOne")), 0, _Var_DataRow("Years_TbOne")) = 0 And IIf(IsDBNull(_Var_DataRow("Month_TbOne")), 0, _Var_DataRow("Month_TbOne")) = 0 And IIf(IsDBNull(_Var_DataRow("Days_TbOne")), 0, _Var_DataRow("Days_TbOne")) = 0 And (ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36 = False Or (ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36 = True And ClsGlobal._FixFarsi_Hokm(IIf(IsDBNull(_Var_DataRow("Sharhe_TbOne")), String.Empty, _Var_DataRow("Sharhe_TbOne"))).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی")) = False)) Then


                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز سابقه خدمت قابل قبول نمی تواند همزمان صفر باشد "
                _DataRow("Field") = "سابقه خدمت قابل قبول"
                Dt.Rows.Add(_DataRow)

            End If



            ' The paid-insurance duration has no exemption: all three parts null or zero is always
            ' an error.
            If IIf(IsDBNull(_Var_DataRow("YearsBime_TbOne")), 0, _Var_DataRow("YearsBime_TbOne")) = 0 And IIf(IsDBNull(_Var_DataRow("MonthsBime_TbOne")), 0, _Var_DataRow("MonthsBime_TbOne")) = 0 And IIf(IsDBNull(_Var_DataRow("DaysBime_TbOne")), 0, _Var_DataRow("DaysBime_TbOne")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز سابقه بیمه پرداخت شده سابقه خدمت قابل قبول نمی تواند همزمان صفر باشد "
                _DataRow("Field") = "سابقه بیمه پرداخت شده"
                Dt.Rows.Add(_DataRow)

            End If





            ' The service duration in days must not be less than the paid-insurance duration, with
            ' the same exemption as above. Service 1 year 0 months 0 days (360) against insurance
            ' 1 year 1 month (390) is rejected.
            If IIf(IsDBNull(_Var_DataRow("Years_TbOne")), 0, _Var_DataRow("Years_TbOne")) * 360 + IIf(IsDBNull(_Var_DataRow("Month_TbOne")), 0, _Var_DataRow("Month_TbOne")) * 30 + IIf(IsDBNull(_Var_DataRow("Days_TbOne")), 0, _Var_DataRow("Days_TbOne")) < IIf(IsDBNull(_Var_DataRow("YearsBime_TbOne")), 0, _Var_DataRow("YearsBime_TbOne")) * 360 + _
                                   IIf(IsDBNull(_Var_DataRow("MonthsBime_TbOne")), 0, _Var_DataRow("MonthsBime_TbOne")) * 30 + _
                                   IIf(IsDBNull(_Var_DataRow("DaysBime_TbOne")), 0, _Var_DataRow("DaysBime_TbOne")) And (ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36 = False Or (ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36 = True And ClsGlobal._FixFarsi_Hokm(IIf(IsDBNull(_Var_DataRow("Sharhe_TbOne")), String.Empty, _Var_DataRow("Sharhe_TbOne"))).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی")) = False)) Then


                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز سابقه بیمه پرداخت شده نمی تواند بیشتر از مقدار سال و ماه و روز سابقه خدمت قابل قبول باشد "
                _DataRow("Field") = "سابقه بیمه پرداخت شده"
                Dt.Rows.Add(_DataRow)

            End If


            ' The date-range checks of this grid run only when _Str lacks the normalized word
            ' "ارفاقی" and nothing has failed yet.
            If ClsGlobal._FixFarsi_Hokm(_Str).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی")) = False And X = True Then

                ' The two duration-against-range checks are skipped when the raw description
                ' contains any of three normalized words. The description itself is not normalized
                ' before the search.
                If _Var_DataRow("Sharhe_TbOne").ToString.Contains(ClsGlobal._FixFarsi_Hokm("پرچم")) = False And _Var_DataRow("Sharhe_TbOne").ToString.Contains(ClsGlobal._FixFarsi_Hokm("نظام")) = False And _Var_DataRow("Sharhe_TbOne").ToString.Contains(ClsGlobal._FixFarsi_Hokm("وظیفه")) = False Then
                    Dim _Sel_Dt As String = _Var_DataRow("StartDate_TbOne")
                    Dim _sel_Dte As String = _Var_DataRow("EndDate_TbOne")

                    Dim _DtY As Integer = 0
                    Dim _DtM As Integer = 0
                    Dim _DtD As Integer = 0

                    ' The value returned by Calc_Per_Bazneshastegi for the row's own start and end
                    ' is compared with the entered service days. Entering more days than the range
                    ' spans is an error.
                    If ClsGlobal.Calc_Per_Bazneshastegi(_Sel_Dt, _sel_Dte, _DtY, _DtM, _DtD, False) < IIf(IsDBNull(_Var_DataRow("Years_TbOne")), 0, _Var_DataRow("Years_TbOne")) * 360 + IIf(IsDBNull(_Var_DataRow("Month_TbOne")), 0, _Var_DataRow("Month_TbOne")) * 30 + IIf(IsDBNull(_Var_DataRow("Days_TbOne")), 0, _Var_DataRow("Days_TbOne")) Then
                        X = False
                        _DataRow = Dt.NewRow
                        _DataRow("Type") = 2
                        _DataRow("Msg") = " تعداد سال و ماه و روز سابقه خدمت قابل قبول بیشتر از مدت بین دو تاریخ می باشد "
                        _DataRow("Field") = "سابقه بیمه پرداخت شده"
                        Dt.Rows.Add(_DataRow)
                    End If

                    ' The dates and the three counters are reloaded before the second call so it
                    ' starts from the same inputs as the first.
                    _Sel_Dt = _Var_DataRow("StartDate_TbOne")
                    _sel_Dte = _Var_DataRow("EndDate_TbOne")
                    _DtD = 0
                    _DtM = 0
                    _DtY = 0

                    ' The same range length is compared with the paid-insurance days, so insurance
                    ' time cannot exceed the row's own date span either.
                    If ClsGlobal.Calc_Per_Bazneshastegi(_Sel_Dt, _sel_Dte, _DtD, _DtM, _DtY, False) < IIf(IsDBNull(_Var_DataRow("YearsBime_TbOne")), 0, _Var_DataRow("YearsBime_TbOne")) * 360 + _
                             IIf(IsDBNull(_Var_DataRow("MonthsBime_TbOne")), 0, _Var_DataRow("MonthsBime_TbOne")) * 30 + _
                              IIf(IsDBNull(_Var_DataRow("DaysBime_TbOne")), 0, _Var_DataRow("DaysBime_TbOne")) Then

                        X = False
                        _DataRow = Dt.NewRow
                        _DataRow("Type") = 2
                        _DataRow("Msg") = " تعداد سال و ماه و روز بیمه پرداخت شده سابقه خدمت قابل قبول ، بیشتر از مدت بین دو تاریخ می باشد "
                        _DataRow("Field") = "سابقه بیمه پرداخت شده"
                        Dt.Rows.Add(_DataRow)
                    End If
                End If

                ' The stored rows of this grid are loaded with the same person, header and
                ' form-type key used for the other grids.
                _Info_TbOne = New ClsTbOne.InfoTable


                _Info_TbOne._Id_TbPrs = _Nserial
                _Info_TbOne._ID_TbH580 = _Nserial_TbH580
                _Info_TbOne._Selection = ClsGlobal._Selection._By_Header
                _Info_TbOne._Type_For_Form_TbOne = _Var_Type_For_Form

                Dim Tb_one_Access As New ClsTbOneAccess
                Tb_one_DataTable = Tb_one_Access._Search(_Info_TbOne, Nothing, ClsGlobal._TypeDataBase.None, "")

                Count = 0
                ' This compares the main start/end values (ValueStartJadid and ValueEnd), not this
                ' row's own dates, with each stored row. It stops at the first conflict.
                While Count < Tb_one_DataTable.Rows.Count And X = True
                    ' In Edit state the row being edited is excluded by ID_TabOne. In insert state
                    ' every stored row is compared.
                    If (Tb_one_DataTable.Rows(Count)("ID_TabOne") <> _Var_DataRow("ID_TabOne") And _Form_State = ClsGlobal._state._Edit) Or _Form_State = ClsGlobal._state._insert Then

                        ' Stored rows with a null description, or one containing the normalized
                        ' word "ارفاقی", are not compared at all.
                        If IsDBNull(Tb_one_DataTable(Count)("Sharhe_TbOne")) = False And IsNothing(Tb_one_DataTable(Count)("Sharhe_TbOne")) = False Then
                            If ClsGlobal._FixFarsi_Hokm(Tb_one_DataTable(Count)("Sharhe_TbOne").ToString).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی")) = False Then

                                If IsDBNull(Tb_one_DataTable(Count)("StartDate_TbOne")) = False And IsDBNull(Tb_one_DataTable(Count)("EndDate_TbOne")) = False And IIf(IsDBNull(Tb_one_DataTable(Count)("ID_TabOne")), 0, Tb_one_DataTable(Count)("ID_TabOne")) <> _Info_TbOne._ID_TabOne Then
                                    If Tb_one_DataTable(Count)("StartDate_TbOne") <> String.Empty And Tb_one_DataTable(Count)("EndDate_TbOne") <> String.Empty Then
                                        ValueStartQadim = CDbl(Tb_one_DataTable(Count)("StartDate_TbOne").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_one_DataTable(Count)("StartDate_TbOne").ToString.Substring(5, 2)) * 100 + CDbl(Tb_one_DataTable(Count)("StartDate_TbOne").ToString.Substring(8, 2))
                                        ValueEndQadim = CDbl(Tb_one_DataTable(Count)("EndDate_TbOne").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_one_DataTable(Count)("EndDate_TbOne").ToString.Substring(5, 2)) * 100 + CDbl(Tb_one_DataTable(Count)("EndDate_TbOne").ToString.Substring(8, 2))


                                        ' The comparisons are strict as in the first section, so
                                        ' shared boundary days do not conflict. The message quotes
                                        ' both stored dates.
                                        If ValueStartJadid > ValueStartQadim And ValueStartJadid < ValueEndQadim And X = True Then
                                            X = False
                                            _DataRow = Dt.NewRow
                                            _DataRow("Type") = 2
                                            ' GetString_Numeric(Count + 1) gives the 1-based row
                                            ' position in the loaded table, so the first stored
                                            ' row is reported as row 1.
                                            _DataRow("Msg") = "تاریخ شروع  " & _DtS & " سابقه مورد نظر بین " & Tb_one_DataTable(Count)("StartDate_TbOne") & " و " & Tb_one_DataTable(Count)("EndDate_TbOne") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 36 سوابق خدمت رسمی و غیررسمی  قرار دارد ."
                                            Dt.Rows.Add(_DataRow)

                                        End If
                                        If ValueEnd > ValueStartQadim And ValueEnd < ValueEndQadim And X = True Then
                                            X = False
                                            _DataRow = Dt.NewRow
                                            _DataRow("Type") = 2
                                            _DataRow("Msg") = "تاریخ پایان " & _DtE & " سابقه مورد نظر بین " & Tb_one_DataTable(Count)("StartDate_TbOne") & " و " & Tb_one_DataTable(Count)("EndDate_TbOne") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 36 سوابق رسمی و غیررسمی قرار دارد ."
                                            Dt.Rows.Add(_DataRow)

                                        End If

                                        ' A stored range lying strictly inside the new range is
                                        ' rejected here, since neither endpoint test catches it.
                                        If (ValueStartQadim > ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim < ValueEnd) And X = True Then
                                            X = False
                                            _DataRow = Dt.NewRow
                                            _DataRow("Type") = 2
                                            _DataRow("Msg") = "تاریخ شروع  " & _DtS & "و تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_one_DataTable(Count)("StartDate_TbOne") & " و " & Tb_one_DataTable(Count)("EndDate_TbOne") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 36 سوابق رسمی و غیررسمی قرار دارد ."
                                            Dt.Rows.Add(_DataRow)

                                        End If

                                    End If
                                End If

                            End If

                        End If



                    End If

                    Count = Count + 1
                End While


            End If

        End If

        Dim _Info_TbTwo As ClsTbTwo.InfoTable
        Dim Tb_Two_DataTable As ClsTbTwo
        ' This section validates the part-time grid's row. It runs on full validation or when
        ' GrdinfoTwo has focus inside TbpTwo.
        If _Form_State = ClsGlobal._state._OK Or (ActiveControl.Name = TbpTwo.Name AndAlso IIf(IsNothing(TbpTwo.ActiveControl.Name), "", TbpTwo.ActiveControl.Name) = GrdinfoTwo.Name) Then


            ' A part-time row with null or zero years, months and days is rejected. There is no
            ' exemption here.
            If IIf(IsDBNull(_Var_DataRow("Years_TbTwo")), 0, _Var_DataRow("Years_TbTwo")) = 0 And IIf(IsDBNull(_Var_DataRow("Months_TbTwo")), 0, _Var_DataRow("Months_TbTwo")) = 0 And IIf(IsDBNull(_Var_DataRow("Days_TbTwo")), 0, _Var_DataRow("Days_TbTwo")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز نمی تواند همزمان صفر باشد "
                _DataRow("Field") = "سال و ماه و روز"
                Dt.Rows.Add(_DataRow)

            End If


            ' The entered duration, at 360 days per year and 30 per month, must not exceed the
            ' value Calc_Per_Bazneshastegi returns for the row's own start and end.
            Dim _Sel_Dt As String = _Var_DataRow("StartDate_TbTwo")
            Dim _sel_Dte As String = _Var_DataRow("EndDate_TbTwo")
            Dim _DtY As Integer = 0
            Dim _DtM As Integer = 0
            Dim _DtD As Integer = 0

            If ClsGlobal.Calc_Per_Bazneshastegi(_Sel_Dt, _sel_Dte, _DtY, _DtM, _DtD, False) < IIf(IsDBNull(_Var_DataRow("Years_TbTwo")), 0, _Var_DataRow("Years_TbTwo")) * 360 + IIf(IsDBNull(_Var_DataRow("Months_TbTwo")), 0, _Var_DataRow("Months_TbTwo")) * 30 + IIf(IsDBNull(_Var_DataRow("Days_TbTwo")), 0, _Var_DataRow("Days_TbTwo")) Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد "
                _DataRow("Field") = "سال و ماه و روز"
                Dt.Rows.Add(_DataRow)
            End If

            _Info_TbTwo = New ClsTbTwo.InfoTable


            _Info_TbTwo._Id_TbPrs = _Nserial
            _Info_TbTwo._ID_TbH580 = _Nserial_TbH580
            _Info_TbTwo._selection = ClsGlobal._Selection._By_Header
            _Info_TbTwo._Type_For_Form_TbTwo = _Var_Type_For_Form

            Dim Tb_Two_Access As New ClsTbTwoAccess
            ' The stored part-time rows are loaded with the same key as the other grids.
            Tb_Two_DataTable = Tb_Two_Access._Search(_Info_TbTwo, Nothing, ClsGlobal._TypeDataBase.None, "")

            Count = 0
            While Count < Tb_Two_DataTable.Rows.Count And X = True
                If (Tb_Two_DataTable.Rows(Count)("ID_TbTwo") <> _Var_DataRow("ID_TbTwo") And _Form_State = ClsGlobal._state._Edit) Or _Form_State = ClsGlobal._state._insert Then
                    If IsDBNull(Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo")) = False And IsDBNull(Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo")) = False Then
                        If Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo") <> String.Empty And Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo") <> String.Empty Then
                            ValueStartQadim = CDbl(Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo").ToString.Substring(8, 2))
                            ValueEndQadim = CDbl(Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo").ToString.Substring(8, 2))

                            ' Unlike the first two sections, the start test is inclusive: a new
                            ' start equal to a stored start conflicts. With stored
                            ' 12340101..12340601, a new start of 12340101 fails here.
                            If ValueStartJadid >= ValueStartQadim And ValueStartJadid < ValueEndQadim And X = True Then
                                X = False
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = "تاریخ شروع  " & _DtS & " سابقه مورد نظر بین " & Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo") & " و " & Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق پاره وقت قرار دارد ."
                                Dt.Rows.Add(_DataRow)
                            End If
                            ' The end test is inclusive at the stored end, so a new end equal to a
                            ' stored end conflicts.
                            If ValueEnd > ValueStartQadim And ValueEnd <= ValueEndQadim And X = True Then
                                X = False
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = "تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo") & " و " & Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق پاره وقت قرار دارد ."
                                Dt.Rows.Add(_DataRow)

                            End If

                            ' The enclosure test is also inclusive at both new bounds. In
                            ' particular, an exactly equal range is caught here in Edit state too.
                            If (ValueStartQadim >= ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim <= ValueEnd) And X = True Then
                                X = False
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = "تاریخ شروع  " & _DtS & "و تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_Two_DataTable.Rows(Count)("StartDate_TbTwo") & " و " & Tb_Two_DataTable.Rows(Count)("EndDate_TbTwo") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق پاره وقت قرار دارد ."
                                Dt.Rows.Add(_DataRow)

                            End If

                        End If


                    End If
                End If

                Count = Count + 1
            End While

            ' Part-time ranges are also checked against every stored leave/gap row. No
            ' self-exclusion is needed because those rows belong to another table.
            Dim _Info_TbThree As ClsTbThree.InfoTable
            Dim Tb_Three_DataTable As ClsTbThree

            _Info_TbThree = New ClsTbThree.InfoTable

            _Info_TbThree._Id_TbPrs = _Nserial
            _Info_TbThree._ID_TbH580 = _Nserial_TbH580
            _Info_TbThree._selection = ClsGlobal._Selection._By_Header
            _Info_TbThree._Type_For_Form_TbThree = _Var_Type_For_Form

            Dim Tb_Three_Access As New ClsTbThreeAccess
            Tb_Three_DataTable = Tb_Three_Access._Search(_Info_TbThree, Nothing, ClsGlobal._TypeDataBase.None, "")

            Count = 0

            ' This uses the same inclusive start, end and enclosure tests as the part-time loop,
            ' stopping at the first conflict.
            While Count < Tb_Three_DataTable.Rows.Count And X = True
                If IsDBNull(Tb_Three_DataTable.Rows(Count)("StartDate_TbThree")) = False And IsDBNull(Tb_Three_DataTable.Rows(Count)("EndDate_TbThree")) = False Then
                    If Tb_Three_DataTable.Rows(Count)("StartDate_TbThree") <> String.Empty And Tb_Three_DataTable.Rows(Count)("EndDate_TbThree") <> String.Empty Then
                        ValueStartQadim = CDbl(Tb_Three_DataTable.Rows(Count)("StartDate_TbThree").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Three_DataTable.Rows(Count)("StartDate_TbThree").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Three_DataTable.Rows(Count)("StartDate_TbThree").ToString.Substring(8, 2))
                        ValueEndQadim = CDbl(Tb_Three_DataTable.Rows(Count)("EndDate_TbThree").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Three_DataTable.Rows(Count)("EndDate_TbThree").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Three_DataTable.Rows(Count)("EndDate_TbThree").ToString.Substring(8, 2))

                        If ValueStartJadid >= ValueStartQadim And ValueStartJadid < ValueEndQadim And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ شروع  " & _DtS & " سابقه مورد نظر بین " & Tb_Three_DataTable.Rows(Count)("StartDate_TbThree") & " و " & Tb_Three_DataTable.Rows(Count)("EndDate_TbThree") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 38 سوابق مرخصی بدون حقوق و فواصل خدمتی قرار دارد ."
                            Dt.Rows.Add(_DataRow)
                        End If
                        If ValueEnd > ValueStartQadim And ValueEnd <= ValueEndQadim And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ پایان " & _DtE & " سابقه مورد نظر بین " & Tb_Three_DataTable.Rows(Count)("StartDate_TbThree") & " و " & Tb_Three_DataTable.Rows(Count)("EndDate_TbThree") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 38 سوابق مرخصی بدون حقوق و فواصل خدمتی قرار دارد ."
                            Dt.Rows.Add(_DataRow)

                        End If

                        If (ValueStartQadim >= ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim <= ValueEnd) And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ شروع  " & _DtS & "و تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_Three_DataTable.Rows(Count)("StartDate_TbThree") & " و " & Tb_Three_DataTable.Rows(Count)("EndDate_TbThree") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 38 سوابق مرخصی بدون حقوق و فواصل خدمتی قرار دارد ."
                            Dt.Rows.Add(_DataRow)

                        End If

                    End If


                End If

                Count = Count + 1
            End While

        End If


        ' This section validates the leave/gap grid's row. It runs on full validation or when
        ' GrdinfoThree has focus inside TbpTwo.
        If _Form_State = ClsGlobal._state._OK Or (ActiveControl.Name = TbpTwo.Name AndAlso IIf(IsNothing(TbpTwo.ActiveControl.Name), "", TbpTwo.ActiveControl.Name) = GrdinfoThree.Name) Then


            ' A leave/gap row whose years, months and days are all null or zero is rejected.
            If IIf(IsDBNull(_Var_DataRow("Years_TbThree")), 0, _Var_DataRow("Years_TbThree")) = 0 And IIf(IsDBNull(_Var_DataRow("Months_TbThree")), 0, _Var_DataRow("Months_TbThree")) = 0 And IIf(IsDBNull(_Var_DataRow("Days_TbThree")), 0, _Var_DataRow("Days_TbThree")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز نمی تواند همزمان صفر باشد "
                _DataRow("Field") = "سال و ماه و روز"
                Dt.Rows.Add(_DataRow)

            End If


            ' The entered duration must fit within the span Calc_Per_Bazneshastegi returns for the
            ' row's own dates, as in the part-time section.
            Dim _Sel_Dt As String = _Var_DataRow("StartDate_TbThree")
            Dim _sel_Dte As String = _Var_DataRow("EndDate_TbThree")
            Dim _DtY As Integer = 0
            Dim _DtM As Integer = 0
            Dim _DtD As Integer = 0

            If ClsGlobal.Calc_Per_Bazneshastegi(_Sel_Dt, _sel_Dte, _DtY, _DtM, _DtD, False) < IIf(IsDBNull(_Var_DataRow("Years_TbThree")), 0, _Var_DataRow("Years_TbThree")) * 360 + IIf(IsDBNull(_Var_DataRow("Months_TbThree")), 0, _Var_DataRow("Months_TbThree")) * 30 + IIf(IsDBNull(_Var_DataRow("Days_TbThree")), 0, _Var_DataRow("Days_TbThree")) Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد "
                _DataRow("Field") = "سال و ماه و روز"
                Dt.Rows.Add(_DataRow)
            End If

            ' The stored leave/gap rows are loaded first so the row is compared with its own table
            ' before the part-time table.
            Dim _Info_TbThree_S As New ClsTbThree.InfoTable
            _Info_TbThree_S._Id_TbPrs = _Nserial
            _Info_TbThree_S._ID_TbH580 = _Nserial_TbH580
            _Info_TbThree_S._selection = ClsGlobal._Selection._By_Header
            _Info_TbThree_S._Type_For_Form_TbThree = _Var_Type_For_Form

            Dim Tb_Three_Access_S As New ClsTbThreeAccess
            Dim Tb_Three_Datable_S As ClsTbThree
            Tb_Three_Datable_S = Tb_Three_Access_S._Search(_Info_TbThree_S, Nothing, ClsGlobal._TypeDataBase.None, "")

            Count = 0
            While Count < Tb_Three_Datable_S.Rows.Count And X = True
                ' In Edit state the edited row is excluded by ID_TbThree. In insert state all
                ' stored rows are compared.
                If (Tb_Three_Datable_S.Rows(Count)("ID_TbThree") <> _Var_DataRow("ID_TbThree") And _Form_State = ClsGlobal._state._Edit) Or _Form_State = ClsGlobal._state._insert Then
                    If IsDBNull(Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree")) = False And IsDBNull(Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree")) = False Then
                        If Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree") <> String.Empty And Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree") <> String.Empty Then
                            ValueStartQadim = CDbl(Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree").ToString.Substring(8, 2))
                            ValueEndQadim = CDbl(Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree").ToString.Substring(8, 2))

                            ' These are inclusive tests, the same as the part-time loop, and stop
                            ' at the first conflict.
                            If ValueStartJadid >= ValueStartQadim And ValueStartJadid < ValueEndQadim And X = True Then
                                X = False
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = "تاریخ شروع  " & _DtS & " سابقه مورد نظر بین " & Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree") & " و " & Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 38 سوابق مرخصی بدون حقوق و فواصل خدمتی قرار دارد ."
                                Dt.Rows.Add(_DataRow)
                            End If
                            If ValueEnd > ValueStartQadim And ValueEnd <= ValueEndQadim And X = True Then
                                X = False
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = "تاریخ پایان " & _DtE & " سابقه مورد نظر بین " & Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree") & " و " & Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق مرخصی بدون حقوق و فواصل خدمتی قرار دارد ."
                                Dt.Rows.Add(_DataRow)

                            End If

                            If (ValueStartQadim >= ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim <= ValueEnd) And X = True Then
                                X = False
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 2
                                _DataRow("Msg") = "تاریخ شروع  " & _DtS & "و تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_Three_Datable_S.Rows(Count)("StartDate_TbThree") & " و " & Tb_Three_Datable_S.Rows(Count)("EndDate_TbThree") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق مرخصی بدون حقوق و فواصل خدمتی قرار دارد ."
                                Dt.Rows.Add(_DataRow)

                            End If

                        End If


                    End If

                End If


                Count = Count + 1
            End While


            ' The leave/gap range is then cross-checked against every stored part-time row,
            ' without self-exclusion since those rows live in another table.
            Dim _Info_TbTwo_S As New ClsTbTwo.InfoTable
            _Info_TbTwo_S._Id_TbPrs = _Nserial
            _Info_TbTwo_S._ID_TbH580 = _Nserial_TbH580
            _Info_TbTwo_S._selection = ClsGlobal._Selection._By_Header
            _Info_TbTwo_S._Type_For_Form_TbTwo = _Var_Type_For_Form

            Dim Tb_Two_Access_S As New ClsTbTwoAccess
            Dim Tb_Two_Datable_S As ClsTbTwo
            Tb_Two_Datable_S = Tb_Two_Access_S._Search(_Info_TbTwo_S, Nothing, ClsGlobal._TypeDataBase.None, "")

            Count = 0
            While Count < Tb_Two_Datable_S.Rows.Count And X = True
                If IsDBNull(Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo")) = False And IsDBNull(Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo")) = False Then
                    If Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo") <> String.Empty And Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo") <> String.Empty Then
                        ValueStartQadim = CDbl(Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo").ToString.Substring(8, 2))
                        ValueEndQadim = CDbl(Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo").ToString.Substring(8, 2))

                        If ValueStartJadid >= ValueStartQadim And ValueStartJadid < ValueEndQadim And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ شروع " & _DtS & " سابقه مورد نظر بین " & Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo") & " و " & Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق پاره وقت قرار دارد ."
                            Dt.Rows.Add(_DataRow)
                        End If
                        ' In this loop the end test is strict at the stored end: a new end equal
                        ' to a stored part-time end does not conflict here.
                        If ValueEnd > ValueStartQadim And ValueEnd < ValueEndQadim And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 2
                            _DataRow("Msg") = "تاریخ پایان " & _DtE & " سابقه مورد نظر بین " & Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo") & " و " & Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق پاره وقت قرار دارد ."
                            Dt.Rows.Add(_DataRow)
                        End If

                        ' This enclosure conflict is recorded as Type 1, a warning. If it is the
                        ' only row, the end of the method offers the user a continue button
                        ' instead of blocking.
                        If (ValueStartQadim >= ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim <= ValueEnd) And X = True Then
                            X = False
                            _DataRow = Dt.NewRow
                            _DataRow("Type") = 1
                            _DataRow("Msg") = "تاریخ شروع  " & _DtS & "و تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_Two_Datable_S.Rows(Count)("StartDate_TbTwo") & " و " & Tb_Two_Datable_S.Rows(Count)("EndDate_TbTwo") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 37 سوابق پاره وقت قرار دارد ."
                            Dt.Rows.Add(_DataRow)

                        End If

                    End If


                End If

                Count = Count + 1
            End While


        End If


        ' This section validates the debt-payment grid's row. It runs on full validation or when
        ' GrdinfoFour has focus inside TbpTwo.
        If _Form_State = ClsGlobal._state._OK Or (ActiveControl.Name = TbpTwo.Name AndAlso IIf(IsNothing(TbpTwo.ActiveControl.Name), "", TbpTwo.ActiveControl.Name) = GrdinfoFour.Name) Then


            ' A row whose years, months and days are all null or zero is rejected.
            If IIf(IsDBNull(_Var_DataRow("Year_TbFour")), 0, _Var_DataRow("Year_TbFour")) = 0 And IIf(IsDBNull(_Var_DataRow("Month_TbFour")), 0, _Var_DataRow("Month_TbFour")) = 0 And IIf(IsDBNull(_Var_DataRow("Day_TbFour")), 0, _Var_DataRow("Day_TbFour")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز نمی تواند همزمان صفر باشد "
                _DataRow("Field") = "سال و ماه و روز"
                Dt.Rows.Add(_DataRow)

            End If


            Dim _Sel_Dt As String = _Var_DataRow("DtStart_TbFour")
            Dim _sel_Dte As String = _Var_DataRow("DtEnd_TbFour")
            Dim _DtY As Integer = 0
            Dim _DtM As Integer = 0
            Dim _DtD As Integer = 0

            ' The entered duration must not exceed the value Calc_Per_Bazneshastegi returns for
            ' DtStart_TbFour to DtEnd_TbFour.
            If ClsGlobal.Calc_Per_Bazneshastegi(_Sel_Dt, _sel_Dte, _DtY, _DtM, _DtD, False) < IIf(IsDBNull(_Var_DataRow("Year_TbFour")), 0, _Var_DataRow("Year_TbFour")) * 360 + IIf(IsDBNull(_Var_DataRow("Month_TbFour")), 0, _Var_DataRow("Month_TbFour")) * 30 + IIf(IsDBNull(_Var_DataRow("Day_TbFour")), 0, _Var_DataRow("Day_TbFour")) Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد "
                _DataRow("Field") = "سال و ماه و روز"
                Dt.Rows.Add(_DataRow)
            End If

            ' DayToDay_TbFour must equal the entered duration in days. For example, 0 years, 2
            ' months and 5 days requires 65.
            If IIf(IsDBNull(_Var_DataRow("DayToDay_TbFour")), 0, _Var_DataRow("DayToDay_TbFour")) <> IIf(IsDBNull(_Var_DataRow("Year_TbFour")), 0, _Var_DataRow("Year_TbFour")) * 360 + IIf(IsDBNull(_Var_DataRow("Month_TbFour")), 0, _Var_DataRow("Month_TbFour")) * 30 + IIf(IsDBNull(_Var_DataRow("Day_TbFour")), 0, _Var_DataRow("Day_TbFour")) Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = " مقدار سال و ماه و روز با تعداد روزها  همخوانی ندارد "
                _DataRow("Field") = "تعداد روزها"
                Dt.Rows.Add(_DataRow)
            End If

            ' These messages embed GetString_Numeric(Count + 1), so Count is whatever the previous
            ' loop left behind.
            If IIf(IsDBNull(_Var_DataRow("DayToDay_TbFour")), 0, _Var_DataRow("DayToDay_TbFour")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = "مقدار تعداد روزها   " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نمی تواند صفر باشد "
                Dt.Rows.Add(_DataRow)
            End If
            ' The base amount must be non-null and nonzero, and only then is it tested with
            ' IsNumeric. At most one of the two messages is added.
            If IIf(IsDBNull(_Var_DataRow("MabKsr_TbFour")), 0, _Var_DataRow("MabKsr_TbFour")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = "مقدار مبنای کسور  " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نمی تواند صفر باشد "
                Dt.Rows.Add(_DataRow)

            Else
                If Not IsNumeric(_Var_DataRow("MabKsr_TbFour")) Then
                    X = False
                    _DataRow = Dt.NewRow
                    _DataRow("Type") = 2
                    _DataRow("Msg") = "مقدار مبنای کسور  " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، فقط مقدار عددی می تواند باشد "
                    Dt.Rows.Add(_DataRow)
                End If
            End If
            ' The debt amount follows the same two-step rule: nonzero first, then numeric.
            If IIf(IsDBNull(_Var_DataRow("bedhi_TbFour")), 0, _Var_DataRow("bedhi_TbFour")) = 0 Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = "مقدار مبلغ بدهی " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نمی تواند صفر باشد "
                Dt.Rows.Add(_DataRow)
            Else
                If Not IsNumeric(_Var_DataRow("bedhi_TbFour")) Then
                    X = False
                    _DataRow = Dt.NewRow
                    _DataRow("Type") = 2
                    _DataRow("Msg") = "مقدار مبلغ بدهی " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، فقط مقدار عددی می تواند باشد "
                    Dt.Rows.Add(_DataRow)
                End If
            End If
            ' The document number is checked in three tiers: present, then not the text "0", then
            ' numeric. The first failing tier adds the only message.
            If IIf(IsDBNull(_Var_DataRow("SnMadrak_TbFour")), String.Empty, _Var_DataRow("SnMadrak_TbFour")) = String.Empty Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = "مقدار شماره اندیکاتور مدرک " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نمی تواند بدون مقدار باشد "
                Dt.Rows.Add(_DataRow)
            Else
                If IIf(IsDBNull(_Var_DataRow("SnMadrak_TbFour")), "0", _Var_DataRow("SnMadrak_TbFour")) = "0" Then
                    X = False
                    _DataRow = Dt.NewRow
                    _DataRow("Type") = 2
                    _DataRow("Msg") = "مقدار شماره اندیکاتور مدرک " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نمی تواند صفر باشد "
                    Dt.Rows.Add(_DataRow)
                Else
                    If Not IsNumeric(_Var_DataRow("SnMadrak_TbFour")) Then
                        X = False
                        _DataRow = Dt.NewRow
                        _DataRow("Type") = 2
                        _DataRow("Msg") = "مقدار شماره اندیکاتور مدرک " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، باید فقط شامل عدد باشد "
                        Dt.Rows.Add(_DataRow)
                    End If
                End If
            End If
            ' When the document date is empty, that is reported. Otherwise the DtVariz_TbFour
            ' value goes through Validate_Date and any result other than Valid is reported.
            If IIf(IsDBNull(_Var_DataRow("DtMadrak_TbFour")), String.Empty, _Var_DataRow("DtMadrak_TbFour")) = String.Empty Then
                X = False
                _DataRow = Dt.NewRow
                _DataRow("Type") = 2
                _DataRow("Msg") = "مقدار تاریخ مدرک " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نمی تواند بدون مقدار باشد "
                Dt.Rows.Add(_DataRow)
            Else
                If ClsGlobal.Validate_Date(_Var_DataRow("DtVariz_TbFour"), "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                    X = False
                    _DataRow = Dt.NewRow
                    _DataRow("Type") = 2
                    _DataRow("Msg") = "مقدار تاریخ واریز " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 ، نامعتبر است "
                    Dt.Rows.Add(_DataRow)
                End If
            End If


            ' Only the person, header and selection are set on this search.
            Dim _Info_TbFour As New ClsTbFour.InfoTable


            _Info_TbFour._Id_TbPrs = _Nserial
            _Info_TbFour._ID_TbH580 = _Nserial_TbH580
            _Info_TbFour._Selection = ClsGlobal._Selection._By_Header


            Dim Tb_Four_Access As New ClsTbFourAccess
            Dim Tb_Four_DataTable As ClsTbFour
            Tb_Four_DataTable = Tb_Four_Access._Search(_Info_TbFour, Nothing, ClsGlobal._TypeDataBase.None, "")

            Count = 0
            While Count < Tb_Four_DataTable.Rows.Count And X = True
                If IsDBNull(Tb_Four_DataTable.Rows(Count)("DtStart_TbFour")) = False And IsDBNull(Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour")) = False Then
                    If Tb_Four_DataTable.Rows(Count)("DtStart_TbFour") <> String.Empty And Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour") <> String.Empty Then
                        ' Empty or null stored dates are filtered before the self-exclusion test.
                        ' In Edit state the edited row is skipped by ID_TbFour.
                        If (Tb_Four_DataTable.Rows(Count)("ID_TbFour") <> _Var_DataRow("ID_TbFour") And _Form_State = ClsGlobal._state._Edit) Or _Form_State = ClsGlobal._state._insert Then

                            ValueStartQadim = CDbl(Tb_Four_DataTable.Rows(Count)("DtStart_TbFour").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Four_DataTable.Rows(Count)("DtStart_TbFour").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Four_DataTable.Rows(Count)("DtStart_TbFour").ToString.Substring(8, 2))
                            ValueEndQadim = CDbl(Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour").ToString.Substring(0, 4)) * 10000 + CDbl(Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour").ToString.Substring(5, 2)) * 100 + CDbl(Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour").ToString.Substring(8, 2))

                            ' Overlaps here are Type 1 warnings. When
                            ' _View_Validation_Tadakhol_Four is False they clear X like the other
                            ' sections. When it is True, X stays True: the row is recorded and the
                            ' loop continues, but the dialog at the end appears only if another
                            ' check cleared X.
                            If ValueStartJadid > ValueStartQadim And ValueStartJadid < ValueEndQadim And X = True Then
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 1
                                If _View_Validation_Tadakhol_Four = False Then
                                    X = False


                                Else
                                    _View_Validation_Tadakhol_Four = True

                                End If
                                _DataRow("Msg") = "تاریخ شروع  " & _DtS & " سابقه مورد نظر بین " & Tb_Four_DataTable.Rows(Count)("DtStart_TbFour") & " و " & Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 سوابق پرداخت بدهی کسور سوابق غیررسمی قرار دارد ."
                                Dt.Rows.Add(_DataRow)
                            End If

                            ' The end-inside test is strict at both stored bounds, like the first
                            ' two sections.
                            If ValueEnd > ValueStartQadim And ValueEnd < ValueEndQadim And X = True Then
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 1
                                If _View_Validation_Tadakhol_Four = False Then
                                    X = False


                                Else
                                    _View_Validation_Tadakhol_Four = True

                                End If
                                _DataRow("Msg") = "تاریخ پایان " & _DtE & " سابقه مورد نظر بین " & Tb_Four_DataTable.Rows(Count)("DtStart_TbFour") & " و " & Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 سوابق پرداخت بدهی کسور سوابق غیررسمی قرار دارد ."
                                Dt.Rows.Add(_DataRow)
                            End If

                            ' A stored range strictly inside the new range is reported the same
                            ' way, as a Type 1 row governed by _View_Validation_Tadakhol_Four.
                            If (ValueStartQadim > ValueStartJadid And ValueStartQadim < ValueEnd And ValueEndQadim > ValueStartJadid And ValueEndQadim < ValueEnd) And X = True Then
                                _DataRow = Dt.NewRow
                                _DataRow("Type") = 1
                                If _View_Validation_Tadakhol_Four = False Then
                                    X = False


                                Else
                                    _View_Validation_Tadakhol_Four = True

                                End If
                                _DataRow("Msg") = "تاریخ شروع  " & _DtS & "و تاریخ پایان  " & _DtE & " سابقه مورد نظر بین " & Tb_Four_DataTable.Rows(Count)("DtStart_TbFour") & " و " & Tb_Four_DataTable.Rows(Count)("DtEnd_TbFour") & " ردیف " & ClsGlobal.GetString_Numeric(Count + 1) & " جدول 39 سوابق پرداخت بدهی کسور سوابق غیررسمی قرار دارد ."
                                Dt.Rows.Add(_DataRow)

                            End If

                        End If

                    End If
                End If

                Count = Count + 1
            End While

        End If


        ' Messages are shown only when X is False. Rows added while X remained True, such as the
        ' rank message or the flagged debt warnings, are not displayed on their own.
        If X = False Then
            F_Khata.StartPosition = FormStartPosition.Manual
            F_Khata.Grdinfo.DataSource = Dt
            Dim DV As New DataView
            Dt.TableName = "ObjTable"
            DV.Table = Dt
            ' The view counts blocking rows. The grid itself is bound to the whole table, so
            ' warnings are listed too.
            DV.RowFilter = "Type=" & 2
            ' With any Type 2 row, the continue button is hidden and the dialog has only a close
            ' button. X stays False whatever the user does.
            If DV.Count <> 0 Then
                F_Khata.BtnContinue.Visible = False
                F_Khata.BtnCancel.Text = "بستن"
                F_Khata.ShowDialog()
            Else

                F_Khata.Text = "نمایش هشدار"
                F_Khata.BtnContinue.DialogResult = Windows.Forms.DialogResult.OK

                ' With warnings only, the continue button returns OK and turns X back to True.
                ' Closing any other way keeps X False.
                If F_Khata.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    X = True
                Else
                    X = False

                End If

            End If


        End If

        ' The date and number text boxes are checked only when the global _Form580_Show_Sn_Dt_Form
        ' flag is on and TxtDt is visible. Because this runs after the dialog, it can turn a
        ' result the user accepted back into False.
        If ClsGlobal._Form580_Show_Sn_Dt_Form = True And TxtDt.Visible = True Then

            ' An empty date sets an error marker on TxtDt through Err.SetError. A non-empty date
            ' that fails Validate_Date gets the same IsNull message.
            If TxtDt.Text = String.Empty Then
                Err.SetError(TxtDt, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))

                X = False

            Else
                If ClsGlobal.Validate_Date(TxtDt.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then

                    Err.SetError(TxtDt, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
                    X = False

                End If

            End If

            ' An empty number marks TxtSn through Err.SetError. No format check is made on its
            ' content.
            If TxtSn.Text = String.Empty Then

                Err.SetError(TxtSn, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
                X = False

            End If


        End If


        ' The message form is disposed whether or not it was shown, so every call releases the
        ' instance it created.
        F_Khata.Dispose()
        Return X

    End Function


End Class
