' Checks a proposed date range, given as text, against the date ranges already entered in two
' Janus GridEX grids on the form, GrdinfoTwo and GrdinfoThree. The grid that TbpTwo reports as its
' active control decides which grid is scanned first, and both grids are then scanned. If neither
' grid is active, nothing is checked. Each filled row's dates are turned into yyyymmdd text and
' compared with the new range as strings by four tests in a fixed order. The first row that fails
' any test shows one error message and stops every further scan, and the Boolean result reports
' whether a conflict was found.
Imports Janus.Windows.GridEX
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when no stored row conflicts with _New_Start to _New_End, and False after
    ''' showing a message for the first conflict. The string comparisons below follow date order
    ''' only if both arguments are eight-digit yyyymmdd text.
    ''' </summary>
    Public Function _HamPoshani(ByVal _New_Start As String, ByVal _New_End As String, ByRef _Str As String) As Boolean
        'دریافت تاریخ شروع و خاتمه سابقه جدید
        'برسی ثبت تاریخ دربازه های دیگر
        'در صورت عدم همپوشانی مقدار ترو بر می گرداند
        'در صورت همپوشانی اخطار می دهد و مقدار فالس بر می گرداند
        Dim Result As Boolean = True
        ' These two are reused for every row of both grids, and each checked row overwrites both
        ' before any comparison.
        Dim _Row_Start As String = String.Empty
        Dim _Row_End As String = String.Empty
        ' One counter serves every loop, which is why it is reset to 0 between the two scans of a
        ' branch.
        Dim index As Integer = 0
        ' When GrdinfoTwo is active, GrdinfoThree is scanned first and then GrdinfoTwo itself, so
        ' rows of both grids count as stored ranges.
        If Me.TbpTwo.ActiveControl.Name = GrdinfoTwo.Name Then
            ' Rows are read by position through GetRow, and the scan ends at the last record or at
            ' the first conflict.
            While index < GrdinfoThree.RecordCount And Result = True
                ' A row is checked only when both its dates are present. DBNull values are passed
                ' over here and empty text on the next test, so a half-entered row never blocks
                ' the new range.
                If IsDBNull(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value) = False And IsDBNull(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value) = False Then
                    If (GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value <> String.Empty And GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value <> String.Empty) Then
                        ' Turns a yyyy?mm?dd cell into the number yyyymmdd and keeps it as text.
                        ' For example, "1399/05/12" gives 13990000 + 500 + 12 = 13990512, so _Row_Start =
                        ' "13990512". Only characters 0-3, 5-6 and 8-9 are read, so any
                        ' one-character separator works. A cell shorter than ten characters, or
                        ' with non-digits in those places, throws.
                        _Row_Start = CDbl(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value.ToString.Substring(8, 2))
                        ' Worked example for the tests below: a row from 1399/05/12 to 1399/08/01
                        ' gives "13990512" and "13990801". A new range "13990301" to "13990601"
                        ' passes test one, because 13990301 is not after 13990512. It fails test
                        ' two, because 13990601 lies strictly between the two, so the end-date
                        ' message is shown and Result becomes False.
                        _Row_End = CDbl(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value.ToString.Substring(8, 2))
                        ' _Row_Start, _Row_End, _New_Start and _New_End are all Strings, so these are text comparisons.
                        ' They follow date order only when _New_Start and _New_End are also eight-digit
                        ' yyyymmdd text with no separators. This test fires when the new start
                        ' lies strictly inside the row's range.
                        If _New_Start > _Row_Start And _New_Start < _Row_End And Result = True Then
                            Result = False
                            MessageBox.Show("تاریخ شروع سابقه مورد نظر در جدول شماره38 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        ' Test two fires when the new end lies strictly inside the row's range.
                        ' Both row ends are excluded, as in test one.
                        If _New_End > _Row_Start And _New_End < _Row_End And Result = True Then
                            Result = False
                            MessageBox.Show("تاریخ پایان سابقه مورد نظر در جدول شماره38 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        ' Test three catches a row that starts anywhere within the new range, ends
                        ' included. Together with the strict tests above, a new range that starts
                        ' on a row's end date passes, while one that ends on a row's start date is
                        ' rejected.
                        If _Row_Start >= _New_Start And _Row_Start <= _New_End And Result = True Then
                            Result = False
                            MsgBox("تاریخ شروع حكم مورد نظر در جدول قبلا ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                        End If
                        ' Test four needs the whole row range, both ends included, to lie inside
                        ' the new range.
                        If _Row_Start >= _New_Start And _Row_Start <= _New_End And _Row_End >= _New_Start And _Row_End <= _New_End And Result = True Then
                            Result = False
                            MessageBox.Show("از تاریخ شروع تا تاریخ پایان سابقه مورد نظر با یكی از ردیف های  جدول شماره38 فرم دو همپوشانی دارد." + ChrW(13).ToString + "تاریخ شروع یا پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
                ' The counter advances whether or not the row was checked, so rows with missing
                ' dates are simply passed over.
                index += 1
            End While
            ' Without this reset the second scan would start at the first grid's record count and
            ' miss rows.
            index = 0
            ' This scan runs only if the first grid raised no conflict, because Result is part of
            ' the loop condition.
            While index < GrdinfoTwo.RecordCount And Result = True
                If IsDBNull(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value) = False And IsDBNull(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value) = False Then
                    If (GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value <> String.Empty And GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value <> String.Empty) Then
                        ' The same yyyymmdd conversion is applied to the StartDate_TbTwo and
                        ' EndDate_TbTwo columns, with the same length and digit rules.
                        _Row_Start = CDbl(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value.ToString.Substring(8, 2))
                        _Row_End = CDbl(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value.ToString.Substring(8, 2))
                        ' The four tests repeat those of the first scan in the same order. Only
                        ' the table number named in the messages differs.
                        If _New_Start > _Row_Start And _New_Start < _Row_End And Result = True Then
                            Result = False
                            MessageBox.Show("تاریخ شروع سابقه مورد نظر در جدول شماره37 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        If _New_End > _Row_Start And _New_End < _Row_End And Result = True Then
                            Result = False
                            MessageBox.Show("تاریخ پایان سابقه مورد نظر در جدول شماره37 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        If _Row_Start >= _New_Start And _Row_Start <= _New_End And Result = True Then
                            Result = False
                            MsgBox("تاریخ شروع حكم مورد نظر در جدول قبلا ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                        End If
                        If _Row_Start >= _New_Start And _Row_Start <= _New_End And _Row_End >= _New_Start And _Row_End <= _New_End And Result = True Then
                            Result = False
                            MessageBox.Show("از تاریخ شروع تا تاریخ پایان سابقه مورد نظر با یكی از ردیف های  جدول شماره37 فرم دو همپوشانی دارد." + ChrW(13).ToString + "تاریخ شروع یا پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
                index += 1
            End While
        Else
            ' This branch mirrors the one above with the scan order reversed: GrdinfoTwo first,
            ' then GrdinfoThree. If the active control's name matches neither grid, no scan runs
            ' and True is returned.
            If Me.TbpTwo.ActiveControl.Name = GrdinfoThree.Name Then
                ' index is still 0 here, because the other branch did not run.
                While index < GrdinfoTwo.RecordCount And Result = True
                    If IsDBNull(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value) = False And IsDBNull(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value) = False Then
                        If (GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value <> String.Empty And GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value <> String.Empty) Then
                            ' The conversion works the same way as in the first branch, so a cell
                            ' shorter than ten characters throws here too.
                            _Row_Start = CDbl(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoTwo.GetRow(index).Cells("StartDate_TbTwo").Value.ToString.Substring(8, 2))
                            _Row_End = CDbl(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoTwo.GetRow(index).Cells("EndDate_TbTwo").Value.ToString.Substring(8, 2))
                            If _New_Start > _Row_Start And _New_Start < _Row_End And Result = True Then
                                Result = False
                                MessageBox.Show("تاریخ شروع سابقه مورد نظر در جدول شماره37 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            If _New_End > _Row_Start And _New_End < _Row_End And Result = True Then
                                Result = False
                                MessageBox.Show("تاریخ پایان سابقه مورد نظر در جدول شماره37 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            If _Row_Start >= _New_Start And _Row_Start <= _New_End And Result = True Then
                                Result = False
                                MsgBox("تاریخ شروع حكم مورد نظر در جدول قبلا ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                            End If
                            If _Row_Start >= _New_Start And _Row_Start <= _New_End And _Row_End >= _New_Start And _Row_End <= _New_End And Result = True Then
                                Result = False
                                MessageBox.Show("از تاریخ شروع تا تاریخ پایان سابقه مورد نظر با یكی از ردیف های  جدول شماره37 فرم دو همپوشانی دارد." + ChrW(13).ToString + "تاریخ شروع یا پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    End If
                    index += 1
                End While
                ' The reset is needed for the same reason as in the first branch, since the
                ' GrdinfoTwo scan left index at its record count or just past the conflicting row.
                index = 0
                ' GrdinfoThree is scanned only when no GrdinfoTwo row conflicted.
                While index < GrdinfoThree.RecordCount And Result = True
                    If IsDBNull(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value) = False And IsDBNull(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value) = False Then
                        If (GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value <> String.Empty And GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value <> String.Empty) Then
                            _Row_Start = CDbl(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoThree.GetRow(index).Cells("StartDate_TbThree").Value.ToString.Substring(8, 2))
                            _Row_End = CDbl(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value.ToString.Substring(0, 4)) * 10000D + CDbl(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value.ToString.Substring(5, 2)) * 100D + CDbl(GrdinfoThree.GetRow(index).Cells("EndDate_TbThree").Value.ToString.Substring(8, 2))
                            ' The same four tests in the same order, with the table number of the
                            ' GrdinfoThree messages.
                            If _New_Start > _Row_Start And _New_Start < _Row_End And Result = True Then
                                Result = False
                                MessageBox.Show("تاریخ شروع سابقه مورد نظر در جدول شماره38 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            If _New_End > _Row_Start And _New_End < _Row_End And Result = True Then
                                Result = False
                                MessageBox.Show("تاریخ پایان سابقه مورد نظر در جدول شماره38 فرم دو ثبت گردیده است." + ChrW(13).ToString + "تاریخ پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            If _Row_Start >= _New_Start And _Row_Start <= _New_End And Result = True Then
                                Result = False
                                MsgBox("تاریخ شروع حكم مورد نظر در جدول قبلا ثبت گردیده است." + ChrW(13).ToString + "تاریخ شروع را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                            End If
                            If _Row_Start >= _New_Start And _Row_Start <= _New_End And _Row_End >= _New_Start And _Row_End <= _New_End And Result = True Then
                                Result = False
                                MessageBox.Show("از تاریخ شروع تا تاریخ پایان سابقه مورد نظر با یكی از ردیف های  جدول شماره38 فرم دو همپوشانی دارد." + ChrW(13).ToString + "تاریخ شروع یا پایان را تغییر دهید", "خطا در ثبت اطلاعات", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    End If
                    index += 1
                End While
            End If
        End If
        ' True here means every filled row of both scanned grids passed all four tests, or that no
        ' scan ran at all.
        Return Result
    End Function

End Class
