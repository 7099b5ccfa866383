' Checks the Hokm, RizKosor and form 5/1 grids of FrmStageFormFiveOne by recomputing or re-reading
' the expected data and comparing it with what each grid holds. The single function _Validation
' records each problem as a row in a local table with Msg, Type and Field columns, where Type 2 is
' a blocking error and Type 1 a warning, and also marks the grid concerned through ErrMain. Each
' of the three sections runs only when its tab is selected while inserting or editing, or
' unconditionally when the form state is _OK. The RizKosor and form 5/1 sections call
' _Calc_Bedehi_Kosor and _Calc_FormFiveOne_Detail to fill fresh tables, then walk the sorted grid
' view and the sorted recomputed view in step. When any check fails, the collected rows are shown
' in a FrmKhata dialog and the function returns False.
Imports classes.ClsTbDetailFormFiveOneAccess
Imports classes.ClsTbDetailFormFiveOneView
Imports classes.ClsTbDetailFormFiveOneView.InfoTable
Imports classes.ClsTbRecordsAccess
Imports classes.ClsTbRecordsView
Imports classes.ClsTbRecordsView.InfoTable
Imports classes.ClsTbCoeficientView
Imports classes.ClsTbHokmsAccess
Imports classes.ClsTbHokmsView
Imports classes.ClsTbHokmsView.InfoTable
Imports classes.ClsTbRizKosorView
Imports classes.ClsTbRizKosorView.InfoTable
Imports classes.ClsTbRizKosorView.ArrayRow
Imports classes.ClsTbRizKosorAccess
Imports System.Math
Imports classes.ClsTbCalcFormFiveOneView
Imports classes.ClsTbCalcFormFiveOneView.InfoTable
Imports classes.ClsTbCalcFormFiveOneAccess
Imports classes.clsDB
Imports classes.ClsTbInsRightsAccess


Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True when every section that ran found no blocking problem. It has side effects: it
    ''' clears and sets ErrMain marks, may ask the user a Yes/No question, sorts the RizKosor and
    ''' form 5/1 grid views, and may show a modal dialog.
    ''' </summary>
    Function _Validation() As Boolean
        Dim IsValid As Boolean = True
        ' Marks from an earlier call are removed first, so only problems found by this call stay
        ' flagged on the grids.
        ErrMain.Clear()
        ' The dialog is created on every call, even when nothing fails, and is disposed at the end
        ' of the function. Its identity columns are hidden because the message table added to its
        ' grid has none of them.
        Dim FrmObj As New FrmKhata
        FrmObj.Grdinfo.RootTable.Columns("Code").Visible = False
        FrmObj.Grdinfo.RootTable.Columns("Name").Visible = False
        FrmObj.Grdinfo.RootTable.Columns("Family").Visible = False
        FrmObj.Grdinfo.RootTable.Columns("CMeli").Visible = False

        Dim row As DataRow
        ' Collects all messages: Msg is the text, Field names the table the message refers to, and
        ' Type is 2 for an error or 1 for a warning. The dialog later sorts and filters on Type.
        Dim objTable As New DataTable
        objTable.Columns.Add("Msg")
        objTable.Columns.Add("Type")
        objTable.Columns.Add("Field")
        ' This same gating condition is repeated for the RizKosor and form 5/1 sections, so while
        ' editing only the visible tab is checked, but in state _OK all three are checked.
        If (TbMain.SelectedTab.Name = TbpHokm.Name And (_Form_State = _state._insert Or _Form_State = _state._Edit)) Or _Form_State = _state._OK Then
            Dim objHokmView As New DataView ''''''برای واکشی اطلاعات گرید
            objHokmView.Table = GrdInfoHokm.DataSource
            ' An empty Hokm grid is reported and the comparison against stored data is skipped.
            If objHokmView.Count = 0 Then
                row = objTable.NewRow
                row("Type") = 2
                row("Msg") = "جدول احکام ، حداقل باید دارای یک ردیف باشد"
                row("Field") = "احکام"
                objTable.Rows.Add(row)
                ErrMain.SetError(GrdInfoHokm, "جدول احکام ، حداقل باید دارای یک ردیف باشد")
                IsValid = False
            Else
                Dim objHokmDataView As New DataView
                objHokmDataView.Table = GrdInfoHokm.DataSource
                ' Search criteria: the current person, the TxtDtStart to TxtDtEnd range and the
                ' _New state, with the _For_Current_Vaghfe_Holm selection. The result is what the
                ' form's calculation would see now.
                Dim InfoTbHokmsFormFiveOneView As New ClsTbHokmsFormFiveOneView.InfoTable
                InfoTbHokmsFormFiveOneView._DtStart = TxtDtStart.Text
                InfoTbHokmsFormFiveOneView._DtEnd = TxtDtEnd.Text
                InfoTbHokmsFormFiveOneView._Id_TbPrs = _Nserial_TbPrs
                InfoTbHokmsFormFiveOneView._State = _StateHokm._New
                InfoTbHokmsFormFiveOneView._Selection = ClsTbHokmsFormFiveOneView.Selection._For_Current_Vaghfe_Holm
                Dim ObjClsTbHokms As New ClsTbHokmsAccess
                Dim ObjTbHokmsFormFiveOneView As ClsTbHokmsFormFiveOneView = ObjClsTbHokms._Search_ClsTbHokmsFormFiveOneView(InfoTbHokmsFormFiveOneView, Nothing, True)
                ' These checks form an ElseIf chain, so at most one Hokm mismatch is reported.
                ' Because the grid is non-empty here, equal counts guarantee the search returned
                ' at least one row, which makes Rows(0) and Rows(Count - 1) below valid. With 4
                ' grid rows and 4 found rows, the check moves on to compare the first and then the
                ' last DtEjra.
                If (GrdInfoHokm.RecordCount <> ObjTbHokmsFormFiveOneView.Rows.Count) Then
                    row = objTable.NewRow
                    row("Type") = 2
                    row("Msg") = "احکام جدیدی را ثبت نموده اید که در محاسبه این فرم لحاظ نگریده است ، باید فرم را بر حسب اجکام جدید مجدد تنظیم فرمایید."
                    row("Field") = "احکام"
                    objTable.Rows.Add(row)
                    ErrMain.SetError(GrdInfoHokm, "احکام جدیدی را ثبت نموده اید که در محاسبه این فرم لحاظ نگریده است ، باید فرم را بر حسب اجکام جدید مجدد تنظیم فرمایید.")
                    IsValid = False
                ElseIf (GrdInfoHokm.GetRow(0).Cells("DtEjra").Value <> ObjTbHokmsFormFiveOneView.Rows(0)("DtEjra")) Then
                    row = objTable.NewRow
                    row("Type") = 2
                    row("Msg") = "تاریخ شروع حکمی که در محاسبه این فرم لحاظ گردیده با تاریخ شروع اولین حکم جدول احکام متفاوت است ، باید فرم را بر حسب اجکام جدید مجدد تنظیم فرمایید."
                    row("Field") = "احکام"
                    objTable.Rows.Add(row)
                    ErrMain.SetError(GrdInfoHokm, "تاریخ شروع حکمی که در محاسبه این فرم لحاظ گردیده با تاریخ شروع اولین حکم جدول احکام متفاوت است ، باید فرم را بر حسب اجکام جدید مجدد تنظیم فرمایید.")
                    IsValid = False
                ElseIf (GrdInfoHokm.GetRow(GrdInfoHokm.RecordCount - 1).Cells("DtEjra").Value <> ObjTbHokmsFormFiveOneView.Rows(ObjTbHokmsFormFiveOneView.Rows.Count - 1)("DtEjra")) Then
                    row = objTable.NewRow
                    row("Type") = 2
                    row("Msg") = "تاریخ پایان حکمی که در محاسبه این فرم لحاظ گردیده با تاریخ پایان اولین حکم جدول احکام متفاوت است ، باید فرم را بر حسب اجکام جدید مجدد تنظیم فرمایید."
                    row("Field") = "احکام"
                    objTable.Rows.Add(row)
                    ErrMain.SetError(GrdInfoHokm, "تاریخ پایان حکمی که در محاسبه این فرم لحاظ گردیده با تاریخ پایان اولین حکم جدول احکام متفاوت است ، باید فرم را بر حسب اجکام جدید مجدد تنظیم فرمایید.")
                    IsValid = False
                End If
            End If
            ' The Goroh_Past check runs only when the Hokm checks above all passed.
            If IsValid Then
                Dim objHokmDataView2 As New DataView
                objHokmDataView2.Table = GrdInfoHokm.DataSource
                ' Rows with a non-zero Goroh_Past are counted. The event type then decides whether
                ' such rows are required or only tolerated.
                objHokmDataView2.RowFilter = "Goroh_Past<>0"
                ' For the _For_VaghfehKhedmati type, at least one such row must exist, otherwise
                ' an error is reported.
                If _Type_FormFiveOne = _Type_FormFiveOne._For_VaghfehKhedmati Then
                    If objHokmDataView2.Count = 0 Then
                        row = objTable.NewRow
                        row("Type") = 2
                        row("Msg") = "جدول احکام ، فاقد حکم وقفه خدمتی می باشد ، لذا استفاده از این نوع رویداد صحیح به نظر نمی رسد."
                        row("Field") = "احکام"
                        objTable.Rows.Add(row)
                        ErrMain.SetError(GrdInfoHokm, "جدول احکام ، فاقد حکم وقفه خدمتی می باشد ، لذا استفاده از این نوع رویداد صحیح به نظر نمی رسد.")
                        IsValid = False
                    End If
                ElseIf objHokmDataView2.Count > 0 Then
                    ' Answering Yes records only a Type 1 warning and leaves IsValid unchanged, so
                    ' this warning reaches the dialog only if some other check fails. Answering No
                    ' records a Type 2 error.
                    If MsgBox("جدول احکام ، دارای حکم وقفه خدمتی می باشد ، آیا مطمئن هستید که می خواهید از این رویداد استفاده نمایید?", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                        row = objTable.NewRow
                        row("Type") = 1
                        row("Msg") = "جدول احکام ، دارای حکم وقفه خدمتی می باشد ، آیا مطمئن هستید که می خواهید از این رویداد استفاده نمایید?"
                        row("Field") = "احکام"
                        objTable.Rows.Add(row)
                        ErrMain.SetError(GrdInfoHokm, "جدول احکام ، دارای حکم وقفه خدمتی می باشد ، آیا مطمئن هستید که می خواهید از این رویداد استفاده نمایید?")
                    Else
                        row = objTable.NewRow
                        row("Type") = 2
                        row("Msg") = "جدول احکام ، دارای حکم وقفه خدمتی می باشد ، لذا استفاده از این نوع رویداد صحیح به نظر نمی رسد."
                        row("Field") = "احکام"
                        objTable.Rows.Add(row)
                        ErrMain.SetError(GrdInfoHokm, "جدول احکام ، دارای حکم وقفه خدمتی می باشد ، لذا استفاده از این نوع رویداد صحیح به نظر نمی رسد.")
                        IsValid = False
                    End If
                End If
            End If
        End If
        If (TbMain.SelectedTab.Name = TbpRizKosor.Name And (_Form_State = _state._insert Or _Form_State = _state._Edit)) Or _Form_State = _state._OK Then
            ' An empty RizKosor grid is reported and the row-by-row comparison is skipped.
            If GrdInfoRizKosor.RecordCount = 0 Then
                row = objTable.NewRow
                row("Type") = 2
                row("Msg") = "جدول ریزکسور ، حداقل باید دارای یک ردیف باشد"
                row("Field") = "جدول ریزکسور"
                objTable.Rows.Add(row)
                ErrMain.SetError(GrdInfoRizKosor, "جدول ریزکسور ، حداقل باید دارای یک ردیف باشد")
                IsValid = False
            Else
                Dim DataViewRizKosor As New DataView
                ' The grid's own data source is used as the view, and the new DataView created
                ' above is discarded. The sort set next therefore applies to the view the grid is
                ' bound to.
                DataViewRizKosor = GrdInfoRizKosor.DataSource
                DataViewRizKosor.Sort = "Year_TbRizKosor,Month_TbRizKosor"
                Dim InfoTbRizKosorView As New ClsTbRizKosorView
                ' Fills a fresh table with the RizKosor rows as calculated now. Both views are
                ' sorted by year and month so that row i of one lines up with row i of the other.
                _Calc_Bedehi_Kosor(InfoTbRizKosorView)
                Dim DataViewRizKosor2 As New DataView
                DataViewRizKosor2.Table = InfoTbRizKosorView
                DataViewRizKosor2.Sort = "Year_TbRizKosor,Month_TbRizKosor"
                ' A different row count means the saved breakdown no longer matches the
                ' calculation, so one error is reported instead of per-row messages.
                If DataViewRizKosor.Count <> DataViewRizKosor2.Count Then
                    row = objTable.NewRow
                    row("Type") = 2
                    row("Msg") = "محاسبه ریز کسور به درستی صورت نپذیرفته است . مجدداً محاسبات را انجام دهید"
                    row("Field") = "جدول ریزکسور"
                    objTable.Rows.Add(row)
                    ErrMain.SetError(GrdInfoRizKosor, "محاسبه ریز کسور به درستی صورت نپذیرفته است . مجدداً محاسبات را انجام دهید")
                    IsValid = False
                Else
                    ' RowIndex tracks the position in the grid view while For Each walks the
                    ' recomputed view. The message shows it one-based, so the third sorted row is
                    ' reported as row 3.
                    Dim RowIndex As Integer = 0
                    For Each DataRView As DataRowView In DataViewRizKosor2
                        ' The year and month are compared first, and the amount columns are
                        ' compared only in the Else branch.
                        If DataViewRizKosor(RowIndex)("Year_TbRizKosor") <> DataRView("Year_TbRizKosor") And DataViewRizKosor(RowIndex)("Month_TbRizKosor") <> DataRView("Month_TbRizKosor") Then
                            row = objTable.NewRow
                            row("Type") = 2
                            ' The expected month and year come from the recomputed row, and
                            ' GetString_Month_Shamsi turns the month number into its name for the
                            ' message.
                            row("Msg") = "ماه و سال در ردیف " & RowIndex + 1 & " باید " & GetString_Month_Shamsi(DataRView("Month_TbRizKosor")) & " سال " & DataRView("Year_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                            row("Field") = "جدول ریزکسور"
                            objTable.Rows.Add(row)
                            IsValid = False
                        Else
                            ' Each amount column is checked on its own, so one row can add several
                            ' error rows. Every message quotes the recomputed value as the
                            ' expected one. These rows do not call ErrMain.SetError.
                            If DataViewRizKosor(RowIndex)("SumAllRow_TbRizKosor") <> DataRView("SumAllRow_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مجموع در ردیف " & RowIndex + 1 & " باید " & DataRView("SumAllRow_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("SumMashmolKosor_TbRizKosor") <> DataRView("SumMashmolKosor_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مجموع مشمول کسور در ردیف " & RowIndex + 1 & " باید " & DataRView("SumMashmolKosor_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("SumRowHoghoghMazaya_TbRizKosor") <> DataRView("SumRowHoghoghMazaya_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مجموع حقوق و مزایا در ردیف " & RowIndex + 1 & " باید " & DataRView("SumRowHoghoghMazaya_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("TOneM72Current_TbRizKosor") <> DataRView("TOneM72Current_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "تبصره یک ماده 72 در ردیف " & RowIndex + 1 & " باید " & DataRView("TOneM72Current_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("TOneM72Current_TbRizKosor") <> DataRView("TOneM72Current_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "تبصره یک ماده 72 جاری در ردیف " & RowIndex + 1 & " باید " & DataRView("TOneM72Current_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("TOneM72KosorLast_TbRizKosor") <> DataRView("TOneM72KosorLast_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "تبصره یک ماده 72 گذشته در ردیف " & RowIndex + 1 & " باید " & DataRView("TOneM72KosorLast_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("FirstMogharari_TbRizKosor") <> DataRView("FirstMogharari_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مقرری ماه اول در ردیف " & RowIndex + 1 & " باید " & DataRView("FirstMogharari_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("Hoghogh_TbRizKosor") <> DataRView("Hoghogh_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "حقوق در ردیف " & RowIndex + 1 & " باید " & DataRView("Hoghogh_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("KarfarmaKosorCurrent_TbRizKosor") <> DataRView("KarfarmaKosorCurrent_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "سهم جاری کارفرما در ردیف " & RowIndex + 1 & " باید " & DataRView("KarfarmaKosorCurrent_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("KarfarmaKosorLast_TbRizKosor") <> DataRView("KarfarmaKosorLast_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "سهم گذشته کارفرما در ردیف " & RowIndex + 1 & " باید " & DataRView("KarfarmaKosorLast_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("Mazaya_TbRizKosor") <> DataRView("Mazaya_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مزایا در ردیف " & RowIndex + 1 & " باید " & DataRView("Mazaya_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("MostakhdemKosorCurrent_TbRizKosor") <> DataRView("MostakhdemKosorCurrent_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "سهم جاری مستخدم در ردیف " & RowIndex + 1 & " باید " & DataRView("MostakhdemKosorCurrent_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataViewRizKosor(RowIndex)("MostakhdemKosorLast_TbRizKosor") <> DataRView("MostakhdemKosorLast_TbRizKosor") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "سهم گذشته مستخدم در ردیف " & RowIndex + 1 & " باید " & DataRView("MostakhdemKosorLast_TbRizKosor") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول ریزکسور"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                        End If
                        ' Advances the grid-view position in step with the For Each over the
                        ' recomputed view.
                        RowIndex += 1
                    Next
                End If
            End If
        End If
        If (TbMain.SelectedTab.Name = TbpFormFiveOne.Name And (_Form_State = _state._insert Or _Form_State = _state._Edit)) Or _Form_State = _state._OK Then
            ' An empty form 5/1 grid is reported and the comparison is skipped.
            If GrdinfoFormFiveOne.RecordCount = 0 Then
                row = objTable.NewRow
                row("Type") = 2
                row("Msg") = "محاسبه جدول فرم 5/1 به درستی صورت نپذیرفته است . مجدداً محاسبات را انجام دهید"
                row("Field") = "جدول فرم 5/1"
                objTable.Rows.Add(row)
                ErrMain.SetError(GrdinfoFormFiveOne, "جدول فرم 5/1 ، حداقل باید دارای یک ردیف باشد")
                IsValid = False
            Else
                Dim DataView_FormFiveOne As New DataView
                ' As on the RizKosor tab, this is the grid's own view, so the filter and sort
                ' below act on what the grid displays until the filter is cleared after the
                ' comparison.
                DataView_FormFiveOne = GrdinfoFormFiveOne.DataSource
                ' Only rows with a positive SumCurrentRow are compared, on both sides. For
                ' example, a grid of 12 rows with 3 zero-sum rows is compared as 9 rows against
                ' the recomputed rows that also pass the filter.
                DataView_FormFiveOne.RowFilter = "SumCurrentRow_TbDetailFormFiveOne>0"
                ' Sorting by year, month and Code puts both views in the same order for the
                ' index-by-index walk.
                DataView_FormFiveOne.Sort = "Year_TbDetailFormFiveOne,Month_TbDetailFormFiveOne,Code_TbDetailFormFiveOne"
                Dim INfoTables As New ClsTbDetailFormFiveOneView
                ' Fills a fresh detail table with the form 5/1 rows as calculated now, for
                ' comparison with the grid.
                _Calc_FormFiveOne_Detail(INfoTables)
                Dim DataView_FormFiveOne2 As New DataView
                DataView_FormFiveOne2.Table = INfoTables
                DataView_FormFiveOne2.RowFilter = "SumCurrentRow_TbDetailFormFiveOne>0"
                DataView_FormFiveOne2.Sort = "Year_TbDetailFormFiveOne,Month_TbDetailFormFiveOne,Code_TbDetailFormFiveOne"
                ' A different count of non-zero rows reports a single recalculation error instead
                ' of per-row messages.
                If DataView_FormFiveOne.Count <> DataView_FormFiveOne2.Count Then
                    row = objTable.NewRow
                    row("Type") = 2
                    row("Msg") = "محاسبه جدول فرم 5/1 به درستی صورت نپذیرفته است . مجدداً محاسبات را انجام دهید"
                    row("Field") = "جدول فرم 5/1"
                    objTable.Rows.Add(row)
                    ErrMain.SetError(GrdinfoFormFiveOne, "محاسبه جدول فرم 5/1 به درستی صورت نپذیرفته است . مجدداً محاسبات را انجام دهید")
                    IsValid = False
                Else
                    Dim RowIndex As Integer = 0
                    For Each DataRView As DataRowView In DataView_FormFiveOne2
                        ' A DBNull year or month in the grid row is read as 0 before comparing, so
                        ' a blank grid value is compared as 0 against the recomputed one.
                        If IIf(IsDBNull(DataView_FormFiveOne(RowIndex)("Year_TbDetailFormFiveOne")), 0, DataView_FormFiveOne(RowIndex)("Year_TbDetailFormFiveOne")) <> DataRView("Year_TbDetailFormFiveOne") And IIf(IsDBNull(DataView_FormFiveOne(RowIndex)("Month_TbDetailFormFiveOne")), 0, DataView_FormFiveOne(RowIndex)("Month_TbDetailFormFiveOne")) <> DataRView("Month_TbDetailFormFiveOne") Then
                            row = objTable.NewRow
                            row("Type") = 2
                            ' Form 5/1 messages identify a row by its Code value rather than by
                            ' its position.
                            row("Msg") = "ماه و سال در ردیف " & DataRView("Code_TbDetailFormFiveOne") & " باید " & GetString_Month_Shamsi(DataRView("Month_TbDetailFormFiveOne")) & " سال " & DataRView("Year_TbDetailFormFiveOne") & "بر حسب احکام ثبت شده باشد "
                            row("Field") = "جدول فرم 5/1"
                            objTable.Rows.Add(row)
                            IsValid = False
                        Else
                            ' Each of the four amount columns is checked on its own and can add
                            ' its own error row quoting the recomputed amount.
                            If DataView_FormFiveOne(RowIndex)("SumCurrentRow_TbDetailFormFiveOne") <> DataRView("SumCurrentRow_TbDetailFormFiveOne") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مجموع در ردیف " & DataRView("Code_TbDetailFormFiveOne") & " باید " & DataRView("SumCurrentRow_TbDetailFormFiveOne") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول فرم 5/1"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataView_FormFiveOne(RowIndex)("FiCurrentMonth_TbDetailFormFiveOne") <> DataRView("FiCurrentMonth_TbDetailFormFiveOne") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مبلغ ماه جاری در ردیف " & DataRView("Code_TbDetailFormFiveOne") & " باید " & DataRView("FiCurrentMonth_TbDetailFormFiveOne") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول فرم 5/1"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataView_FormFiveOne(RowIndex)("FiLastMonth_TbDetailFormFiveOne") <> DataRView("FiLastMonth_TbDetailFormFiveOne") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مبلغ ماه گذشته در ردیف " & DataRView("Code_TbDetailFormFiveOne") & " باید " & DataRView("FiLastMonth_TbDetailFormFiveOne") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول فرم 5/1"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                            If DataView_FormFiveOne(RowIndex)("FiLastYear_TbDetailFormFiveOne") <> DataRView("FiLastYear_TbDetailFormFiveOne") Then
                                row = objTable.NewRow
                                row("Type") = 2
                                row("Msg") = "مبلغ سال گذشته در ردیف " & DataRView("Code_TbDetailFormFiveOne") & " باید " & DataRView("FiLastYear_TbDetailFormFiveOne") & "بر حسب احکام ثبت شده باشد "
                                row("Field") = "جدول فرم 5/1"
                                objTable.Rows.Add(row)
                                IsValid = False
                            End If
                        End If
                        RowIndex += 1
                    Next
                End If
                ' Removes the positive-sum filter so the grid shows all rows again. The sort set
                ' above stays in place.
                DataView_FormFiveOne.RowFilter = ""
            End If
        End If
        ' The dialog appears only when a blocking problem was found.
        If Not IsValid Then
            FrmObj.StartPosition = FormStartPosition.WindowsDefaultLocation
            ' Errors (Type 2) are listed before warnings (Type 1), and messages are grouped by
            ' Field within each type.
            objTable.DefaultView.Sort = "Type Desc , Field"
            FrmObj.Grdinfo.DataSource = objTable
            Dim objdataview As New DataView
            objTable.TableName = "ObjTable"
            objdataview.Table = objTable
            ' This filtered view counts only the blocking errors. Whether any exist decides which
            ' kind of dialog is shown.
            objdataview.RowFilter = "Type=" & 2
            ' In these states the dialog grid is laid out as one column set with Field, Msg and
            ' Type side by side in a single row.
            If _Form_State = _state._OK Or _Form_State = _state._insert Or _Form_State = _state._Edit Then

                FrmObj.Grdinfo.RootTable.ColumnSets(0).Clear()
                FrmObj.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 3
                FrmObj.Grdinfo.RootTable.ColumnSets(0).Add(FrmObj.Grdinfo.RootTable.Columns("Field"), 0, 0)
                FrmObj.Grdinfo.RootTable.ColumnSets(0).Add(FrmObj.Grdinfo.RootTable.Columns("Msg"), 0, 1)
                FrmObj.Grdinfo.RootTable.ColumnSets(0).Add(FrmObj.Grdinfo.RootTable.Columns("Type"), 0, 2)

                ' Each column spans two rows, and Msg gets most of the width.
                FrmObj.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
                FrmObj.Grdinfo.RootTable.Columns("Field").RowSpan = 2
                FrmObj.Grdinfo.RootTable.Columns("Type").RowSpan = 2
                FrmObj.Grdinfo.RootTable.Columns("Msg").Width = 1000
                FrmObj.Grdinfo.RootTable.Columns("Field").Width = 200
                FrmObj.Grdinfo.RootTable.Columns("Type").Width = 200
            End If
            ' Manual placement replaces the WindowsDefaultLocation set earlier in this block.
            FrmObj.StartPosition = FormStartPosition.Manual

            ' With at least one error, the dialog offers only Close, and IsValid stays False
            ' whatever the user does.
            If Not (objdataview.Count = 0) Then
                FrmObj.BtnContinue.Visible = False
                FrmObj.BtnCancel.Text = "بستن"
                FrmObj.ShowDialog()
            ElseIf objTable.Rows.Count > 0 Then
                FrmObj.Text = "نمایش هشدار"
                FrmObj.BtnContinue.DialogResult = Windows.Forms.DialogResult.OK
                If FrmObj.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    IsValid = True
                Else
                    IsValid = False
                End If
            End If
        End If
        ' The dialog is disposed on every path, whether or not it was shown.
        FrmObj.Dispose()

        ' False means at least one Type 2 row was recorded and not overridden through the warning
        ' dialog.
        Return IsValid
    End Function

End Class
