' Checks one header's history periods (TbTwo rows) against its interruption periods (TbThree rows)
' for overlapping dates, then appends a total row to each set. _HamPoshani loads both sets for
' _Nserial_TbH580 and _Var_Type_For_Form and binds them to GrdinfoTwo and GrdinfoThree. It then
' compares each history row with each interruption row until the first conflict, which it writes
' as a Type 2 message row into the caller's objTable. After that it sums the year, month and day
' columns of each set, passes the sums through ClsGlobal.Sum_Sanavat and adds a total row to each
' bound table.
Imports System.Data.OleDb
Imports System.Data
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when no pair of rows conflicts. objTable must already have Type and Msg
    ''' columns. It receives at most one row, because once chkOK turns False both loops stop and
    ''' every later check is blocked.
    ''' </summary>
    Public Function _HamPoshani(ByVal objTable As DataTable) As Boolean
        Dim chkOK As Boolean = True
        Dim i As Integer = 0
        Dim R1 As DataRow
        Dim R2 As DataRow
        Dim _Two_Start As String = String.Empty
        Dim _Two_End As String = String.Empty
        Dim _Three_Start As String = String.Empty
        Dim _Three_End As String = String.Empty
        ' Both searches select by header, so each set holds only the rows for _Nserial_TbH580 and
        ' the current form type.
        Dim InfoTableTwo = New ClsTbTwo.InfoTable
        InfoTableTwo._ID_TbH580 = _Nserial_TbH580
        InfoTableTwo._selection = ClsGlobal._Selection._By_Header
        InfoTableTwo._Type_For_Form_TbTwo = _Var_Type_For_Form
        Dim DBTwo As ClsTbTwoAccess = New ClsTbTwoAccess
        Dim RSTwo As DataTable = DBTwo._Search(InfoTableTwo, Nothing, ClsGlobal._TypeDataBase.None, "")
        ' The grid is bound before the total row is added further down, so that row also appears
        ' in the grid.
        GrdinfoTwo.DataSource = RSTwo
        Dim InfoTableThree = New ClsTbThree.InfoTable
        InfoTableThree._ID_TbH580 = _Nserial_TbH580
        InfoTableThree._selection = ClsGlobal._Selection._By_Header
        InfoTableThree._Type_For_Form_TbThree = _Var_Type_For_Form
        Dim DBThree As ClsTbThreeAccess = New ClsTbThreeAccess
        Dim RSThree As DataTable = DBThree._Search(InfoTableThree, Nothing, ClsGlobal._TypeDataBase.None, "")
        GrdinfoThree.DataSource = RSThree
        While chkOK And i < RSTwo.Rows.Count
            ' A non-empty date needs at least ten characters, with digits at positions 0-3, 5-6
            ' and 8-9; otherwise Substring or CDbl throws.
            If Not RSTwo.Rows.Item(i).Item("StartDate_TbTwo").ToString = String.Empty Then
                ' A date such as "2001/05/12" becomes 20010512, so comparisons follow calendar
                ' order. _Two_Start to _Three_End are Strings, so the comparisons are textual and match numeric
                ' order only while every value has eight digits.
                _Two_Start = CDbl(RSTwo.Rows.Item(i).Item("StartDate_TbTwo").ToString.Substring(0, 4)) * 10000 + CDbl(RSTwo.Rows.Item(i).Item("StartDate_TbTwo").ToString.Substring(5, 2)) * 100 + CDbl(RSTwo.Rows.Item(i).Item("StartDate_TbTwo").ToString.Substring(8, 2))
            Else
                ' A missing start sorts before every real date, so the period is open at its
                ' beginning.
                _Two_Start = "00000000"
            End If
            If Not RSTwo.Rows.Item(i).Item("EndDate_TbTwo").ToString = String.Empty Then
                _Two_End = CDbl(RSTwo.Rows.Item(i).Item("EndDate_TbTwo").ToString.Substring(0, 4)) * 10000 + CDbl(RSTwo.Rows.Item(i).Item("EndDate_TbTwo").ToString.Substring(5, 2)) * 100 + CDbl(RSTwo.Rows.Item(i).Item("EndDate_TbTwo").ToString.Substring(8, 2))
            Else
                ' A missing end sorts after every real date, so the period is open at its end.
                _Two_End = "99999999"
            End If
            ' j restarts for each history row, so every history row is compared with every
            ' interruption row.
            Dim j As Integer = 0
            While chkOK And j < RSThree.Rows.Count
                If Not RSThree.Rows.Item(j).Item("StartDate_TbThree").ToString = String.Empty Then
                    _Three_Start = CDbl(RSThree.Rows.Item(j).Item("StartDate_TbThree").ToString.Substring(0, 4)) * 10000 + CDbl(RSThree.Rows.Item(j).Item("StartDate_TbThree").ToString.Substring(5, 2)) * 100 + CDbl(RSThree.Rows.Item(j).Item("StartDate_TbThree").ToString.Substring(8, 2))
                Else
                    _Three_Start = "00000000"
                End If
                If Not RSThree.Rows.Item(j).Item("EndDate_TbThree").ToString = String.Empty Then
                    _Three_End = RSThree.Rows.Item(j).Item("EndDate_TbThree").substring(0, 4) * 10000 + CDbl(RSThree.Rows.Item(j).Item("EndDate_TbThree").ToString.Substring(5, 2)) * 100 + RSThree.Rows.Item(j).Item("EndDate_TbThree").ToString.Substring(8, 2)
                Else
                    _Three_End = "99999999"
                End If

                ' Interruption start inside the half-open history period [_Two_Start, _Two_End); a start equal
                ' to _Two_End only touches the period and passes.
                If _Three_Start >= _Two_Start And _Three_Start < _Two_End And chkOK Then
                    chkOK = False

                    R1 = objTable.NewRow
                    R1.Item("Type") = 2
                    R1.Item("Msg") = " تاریخ شروع " + RSTwo.Rows.Item(i).Item("Sharhe_TbTwo") + " در ردیف " + CStr(i + 1) + " جدول سوابق خدمت (نیمه وقت و آماده به خدمت ..) با بازه زمانی " + RSThree.Rows.Item(j).Item("Sharhe_TbThree") + " در ردیف " + CStr(j + 1) + "جدول فواصل خدمتی  تداخل دارد" + Chr(13) + "تاریخ شروع را تغییر دهید"
                    objTable.Rows.Add(R1)
                End If
                ' Interruption end inside (_Two_Start, _Two_End]; an end equal to _Two_Start only touches the period and
                ' passes.
                If _Three_End > _Two_Start And _Three_End <= _Two_End And chkOK Then
                    chkOK = False

                    R2 = objTable.NewRow
                    R2.Item("Type") = 2
                    R2.Item("Msg") = " تاریخ پایان " + RSTwo.Rows.Item(i).Item("Sharhe_TbTwo") + " در ردیف " + CStr(i + 1) + " جدول سوابق خدمت (نیمه وقت و آماده به خدمت ..) با بازه زمانی " + RSThree.Rows.Item(j).Item("Sharhe_TbThree") + " در ردیف " + CStr(j + 1) + "جدول فواصل خدمتی  تداخل دارد" + Chr(13) + "تاریخ پایان را تغییر دهید"
                    objTable.Rows.Add(R2)
                End If

                ' Catches a history period lying wholly inside an interruption period, which the
                ' two checks above miss. For example, history 20010101–20011231 against
                ' interruption 20000101–20020101 fails the first check (20000101 < 20010101) and
                ' the second (20020101 > 20011231), but matches here.
                If _Two_Start >= _Three_Start And _Two_Start < _Three_End And _Two_End > _Three_Start And _Two_End <= _Three_End And chkOK Then
                    chkOK = False

                    R2 = objTable.NewRow
                    R2.Item("Type") = 2
                    R2.Item("Msg") = " تاریخ شروع و پایان " + RSTwo.Rows.Item(i).Item("Sharhe_TbTwo") + " در ردیف " + CStr(i + 1) + " جدول سوابق خدمت (نیمه وقت و آماده به خدمت ..) با بازه زمانی " + RSThree.Rows.Item(j).Item("Sharhe_TbThree") + " در ردیف " + CStr(j + 1) + "جدول فواصل خدمتی  تداخل دارد" + Chr(13) + "تاریخ شروع یا پایان را تغییر دهید"
                    objTable.Rows.Add(R2)
                End If
                j = j + 1
            End While
            i = i + 1
        End While
        ' Totals are computed whatever the overlap result, so the grids show them even when a
        ' conflict was reported.
        Dim Sumyear As Integer = 0
        Dim summonth As Integer = 0
        Dim sumday As Integer = 0
        For Each RowTwo In RSTwo.Rows
            ' DBNull cells are skipped, so a row missing one component still adds its other
            ' components.
            If Not IsDBNull(RowTwo("Years_TbTwo")) Then
                Sumyear = Sumyear + RowTwo("Years_TbTwo")
            End If
            If Not IsDBNull(RowTwo("Months_TbTwo")) Then
                summonth = summonth + RowTwo("Months_TbTwo")
            End If
            If Not IsDBNull(RowTwo("Days_TbTwo")) Then
                sumday = sumday + RowTwo("Days_TbTwo")
            End If
        Next
        ' The total row receives Sumyear, summonth and sumday as they stand after this call. The
        ' same final argument of 1 is used for both tables.
        ClsGlobal.Sum_Sanavat(Sumyear, summonth, sumday, 1)
        ' An empty set gets no total row, so its grid stays empty.
        If RSTwo.Rows.Count <> 0 Then
            Dim sumbaqimand As DataRow
            sumbaqimand = RSTwo.NewRow
            sumbaqimand.Item("Sharhe_TbTwo") = "جمع"
            sumbaqimand.Item("Days_TbTwo") = sumday
            sumbaqimand.Item("Months_TbTwo") = summonth
            sumbaqimand.Item("Years_TbTwo") = Sumyear
            RSTwo.Rows.Add(sumbaqimand)
        End If
        ' The counters are reset so the TbThree totals don't include any TbTwo values.
        Sumyear = 0
        summonth = 0
        sumday = 0
        For Each RowThree In RSThree.Rows
            If Not IsDBNull(RowThree("Years_TbThree")) Then
                Sumyear = Sumyear + RowThree("Years_TbThree")
            End If
            If Not IsDBNull(RowThree("Months_TbThree")) Then
                summonth = summonth + RowThree("Months_TbThree")
            End If
            If Not IsDBNull(RowThree("Days_TbThree")) Then
                sumday = sumday + RowThree("Days_TbThree")
            End If
        Next
        ClsGlobal.Sum_Sanavat(Sumyear, summonth, sumday, 1)
        If RSThree.Rows.Count <> 0 Then
            Dim sumbaqimand As DataRow
            sumbaqimand = RSThree.NewRow
            sumbaqimand.Item("Sharhe_TbThree") = "جمع"
            sumbaqimand.Item("Days_TbThree") = sumday
            sumbaqimand.Item("Months_TbThree") = summonth
            sumbaqimand.Item("Years_TbThree") = Sumyear
            RSThree.Rows.Add(sumbaqimand)
        End If
        ' This reflects only the overlap checks; the totals never change the result.
        Return chkOK
    End Function
End Class
