' Computes running and final totals of day, month and year counts in four related tables, once for
' each ID, and stores them in those tables. _Intialize_Two first collects the IDs, either from the
' main data's ID_TbH580 column or, when the optional view is passed, from that view's
' ID_TbHMoafiatAzKosor column. For each ID it filters TbFour, TbThree, TbTwo and then TbOne
' through one reused DataView. It writes cumulative sums into each matching row and pads each
' table to at least three rows for that ID. It then makes the TbTwo and TbThree row counts equal
' and writes the final TbOne totals into every TbOne row, changing all four tables in place.
Imports System.Environment
Imports Janus.Windows.GridEX
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "ThreadClass"
    ''' <summary>
    ''' The four tables are passed ByRef but never reassigned; only their columns and rows change,
    ''' so the caller sees the new column, the totals and the padding rows.
    ''' </summary>
    Sub _Intialize_Two(ByVal objClstbH580Data As ClsTbH580View,
                       ByRef objClsTbOne As ClsTbOne,
                       ByRef objClsTbTwo As ClsTbTwo,
                       ByRef objClsTbThree As ClsTbThree,
                       ByRef objClsTbFour As ClsTbFour,
                       Optional ByVal objClsTbHMoafiatAzKosorView As ClsTbHMoafiatAzKosorView = Nothing)

        Dim dataview As New DataView
        ' DataColumnCollection.Add throws if a column of that name already exists, and this runs
        ' before the Try, so the tables must not already hold ID_TbHMoafiatAzKosor.
        objClsTbOne.Columns.Add("ID_TbHMoafiatAzKosor")
        objClsTbTwo.Columns.Add("ID_TbHMoafiatAzKosor")
        objClsTbThree.Columns.Add("ID_TbHMoafiatAzKosor")
        objClsTbFour.Columns.Add("ID_TbHMoafiatAzKosor")

        Dim lid As New List(Of Long)
        ' Both sources yield IDs that are matched against the ID_TbH580 column of the four tables.
        ' The only difference is which list supplies them.
        If IsNothing(objClsTbHMoafiatAzKosorView) Then
            For i = 0 To objClstbH580Data.Rows.Count - 1
                ' Each value is converted to Long. This loop is outside the Try, so a value that
                ' cannot convert ends the whole call before any table is processed.
                lid.Add(objClstbH580Data.Rows(i)("ID_TbH580"))
            Next
        Else
            For i = 0 To objClsTbHMoafiatAzKosorView.Rows.Count - 1
                lid.Add(objClsTbHMoafiatAzKosorView.Rows(i)("ID_TbHMoafiatAzKosor"))
            Next
        End If

        For idd = 0 To lid.Count - 1
            Try

                Dim SumF, SumThree1, SumThree2, SumTwo1, SumTwo2, SumM, SumThree0, SumTwo0 As Long
                Dim objRowSum As DataRow
                Dim SumF_y, SumOne0, SumOne1, SumOne2, SumOne0_y, SumOne1_y, SumOne2_y As Long
                Dim SumDayToDay As Long
                Dim Sum_BedehiDayToDay As Long
                Dim Sum_MabKsr As Long
                ' In VB a local declared in a loop body without an initializer keeps its value
                ' between iterations. These resets are what start each ID's totals at zero.
                SumThree2 = 0
                SumThree1 = 0
                SumThree0 = 0
                SumTwo2 = 0
                SumTwo1 = 0
                SumTwo0 = 0
                SumOne2 = 0
                SumOne1 = 0
                SumOne0 = 0
                SumOne2_y = 0
                SumOne1_y = 0
                SumOne0_y = 0
                SumF_y = 0
                SumM = 0
                SumF = 0
                Sum_MabKsr = 0
                SumDayToDay = 0
                Sum_BedehiDayToDay = 0
                dataview.Table = objClsTbFour
                ' The filter is built by concatenation, so an ID of 42 gives "ID_TbH580=42". Each
                ' table section below resets it before reading.
                dataview.RowFilter = "ID_TbH580=" & lid(idd)
                ' Totals are running: each row receives the sum of itself and all earlier matching
                ' rows. For example, rows with Day_TbFour 10 and 25 get SumDays 10 and 35, unless
                ' _Calc_Sum_Sabeghe changes the totals.
                For i1 = 0 To dataview.Count - 1
                    If Not IsDBNull(dataview(i1)("Day_TbFour")) Then
                        ' A DBNull cell is skipped, and a cell holding non-numeric text adds 0, so
                        ' neither case stops the sum.
                        SumF += IIf(IsNumeric(dataview(i1)("Day_TbFour")), dataview(i1)("Day_TbFour"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Month_TbFour")) Then
                        SumM += IIf(IsNumeric(dataview(i1)("Month_TbFour")), dataview(i1)("Month_TbFour"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Year_TbFour")) Then
                        SumF_y += IIf(IsNumeric(dataview(i1)("Year_TbFour")), dataview(i1)("Year_TbFour"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("bedhi_TbFour")) Then
                        Sum_BedehiDayToDay += IIf(IsNumeric(dataview(i1)("bedhi_TbFour")), dataview(i1)("bedhi_TbFour"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("MabKsr_TbFour")) Then
                        Sum_MabKsr += IIf(IsNumeric(dataview(i1)("MabKsr_TbFour")), dataview(i1)("MabKsr_TbFour"), 0)
                    End If

                    ' SumDayToDay is both read here and overwritten at the end of this loop, so
                    ' each row's own value is replaced by the running total. Running the method
                    ' again over the same rows would accumulate those totals a second time.
                    If Not IsDBNull(dataview(i1)("SumDayToDay")) Then
                        SumDayToDay += IIf(IsNumeric(dataview(i1)("SumDayToDay")), dataview(i1)("SumDayToDay"), 0)
                    End If

                    If IsNumeric(dataview(i1)("Sharh_TbFour")) Then dataview(i1)("Sharh_TbFour") = dataview(i1)("Sharh_TbFour")
                    ' The added column simply mirrors ID_TbH580 for every existing row.
                    dataview(i1)("ID_TbHMoafiatAzKosor") = dataview(i1)("ID_TbH580")
                    ' The three totals go through ClsGlobal._Calc_Sum_Sabeghe after every row, and
                    ' the stored values are whatever that call leaves in them.
                    ClsGlobal._Calc_Sum_Sabeghe(SumF_y, SumM, SumF)
                    dataview(i1)("SumYears") = SumF_y
                    dataview(i1)("SumMonths") = SumM
                    dataview(i1)("SumDays") = SumF
                    dataview(i1)("SumBedehi") = Sum_BedehiDayToDay
                    dataview(i1)("SumDayToDay") = SumDayToDay
                    dataview(i1)("SumMabKsr") = Sum_MabKsr
                Next

                ' The For bounds are evaluated once and the loop runs while i1 <= 2. Zero matching
                ' rows gives 3 added rows, one gives 2, two gives 1, and three or more gives none.
                ' Each added row carries the ID's final totals.
                For i1 = dataview.Count To 2
                    objRowSum = objClsTbFour.NewRow
                    objRowSum("ID_TbH580") = lid(idd)
                    objRowSum("ID_TbHMoafiatAzKosor") = lid(idd)
                    objRowSum("SumDays") = SumF
                    objRowSum("SumMonths") = SumM
                    objRowSum("SumYears") = SumF_y
                    objRowSum("SumBedehi") = Sum_BedehiDayToDay
                    objRowSum("SumDayToDay") = SumDayToDay
                    objRowSum("SumMabKsr") = Sum_MabKsr
                    objClsTbFour.Rows.Add(objRowSum)
                Next

                ' TbThree follows the same pattern with only day, month and year columns. Its
                ' totals start from zero, separate from the TbFour ones.
                dataview.Table = objClsTbThree
                dataview.RowFilter = "ID_TbH580=" & lid(idd)
                For i1 = 0 To dataview.Count - 1
                    If Not IsDBNull(dataview(i1)("Days_TbThree")) Then
                        SumThree0 += IIf(IsNumeric(dataview(i1)("Days_TbThree")), dataview(i1)("Days_TbThree"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Months_TbThree")) Then
                        SumThree1 += IIf(IsNumeric(dataview(i1)("Months_TbThree")), dataview(i1)("Months_TbThree"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Years_TbThree")) Then
                        SumThree2 += IIf(IsNumeric(dataview(i1)("Years_TbThree")), dataview(i1)("Years_TbThree"), 0)
                    End If
                    dataview(i1)("ID_TbHMoafiatAzKosor") = dataview(i1)("ID_TbH580")

                    ClsGlobal._Calc_Sum_Sabeghe(SumThree2, SumThree1, SumThree0)
                    dataview(i1)("SumYears") = SumThree2
                    dataview(i1)("SumMonths") = SumThree1
                    dataview(i1)("SumDays") = SumThree0
                Next

                ' Pads TbThree to at least three rows for this ID, each holding its final totals.
                For i1 = dataview.Count To 2
                    objRowSum = objClsTbThree.NewRow
                    objRowSum("ID_TbH580") = lid(idd)
                    objRowSum("ID_TbHMoafiatAzKosor") = lid(idd)
                    objRowSum("SumDays") = SumThree0
                    objRowSum("SumMonths") = SumThree1
                    objRowSum("SumYears") = SumThree2
                    objClsTbThree.Rows.Add(objRowSum)
                Next


                ' TbTwo repeats the TbThree pattern with its own columns and totals.
                dataview.Table = objClsTbTwo
                dataview.RowFilter = "ID_TbH580=" & lid(idd)
                For i1 = 0 To dataview.Count - 1
                    If Not IsDBNull(dataview(i1)("Days_TbTwo")) Then
                        SumTwo0 += IIf(IsNumeric(dataview(i1)("Days_TbTwo")), dataview(i1)("Days_TbTwo"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Months_TbTwo")) Then
                        SumTwo1 += IIf(IsNumeric(dataview(i1)("Months_TbTwo")), dataview(i1)("Months_TbTwo"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Years_TbTwo")) Then
                        SumTwo2 += IIf(IsNumeric(dataview(i1)("Years_TbTwo")), dataview(i1)("Years_TbTwo"), 0)
                    End If
                    dataview(i1)("ID_TbHMoafiatAzKosor") = dataview(i1)("ID_TbH580")

                    ClsGlobal._Calc_Sum_Sabeghe(SumTwo2, SumTwo1, SumTwo0)
                    dataview(i1)("SumYears") = SumTwo2
                    dataview(i1)("SumMonths") = SumTwo1
                    dataview(i1)("SumDays") = SumTwo0
                Next

                For i1 = dataview.Count To 2
                    objRowSum = objClsTbTwo.NewRow
                    objRowSum("ID_TbH580") = lid(idd)
                    objRowSum("ID_TbHMoafiatAzKosor") = lid(idd)
                    objRowSum("SumYears") = SumTwo2
                    objRowSum("SumMonths") = SumTwo1
                    objRowSum("SumDays") = SumTwo0
                    objClsTbTwo.Rows.Add(objRowSum)
                Next


                ' TbOne keeps two independent sets of totals, the plain columns and the Bime
                ' columns, each passed through _Calc_Sum_Sabeghe separately.
                dataview.Table = objClsTbOne
                dataview.RowFilter = "ID_TbH580=" & lid(idd)
                For i1 = 0 To dataview.Count - 1
                    If Not IsDBNull(dataview(i1)("Days_TbOne")) Then
                        SumOne0 += IIf(IsNumeric(dataview(i1)("Days_TbOne")), dataview(i1)("Days_TbOne"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Month_TbOne")) Then
                        SumOne1 += IIf(IsNumeric(dataview(i1)("Month_TbOne")), dataview(i1)("Month_TbOne"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("Years_TbOne")) Then
                        SumOne2 += IIf(IsNumeric(dataview(i1)("Years_TbOne")), dataview(i1)("Years_TbOne"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("DaysBime_TbOne")) Then
                        SumOne0_y += IIf(IsNumeric(dataview(i1)("DaysBime_TbOne")), dataview(i1)("DaysBime_TbOne"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("MonthsBime_TbOne")) Then
                        SumOne1_y += IIf(IsNumeric(dataview(i1)("MonthsBime_TbOne")), dataview(i1)("MonthsBime_TbOne"), 0)
                    End If

                    If Not IsDBNull(dataview(i1)("YearsBime_TbOne")) Then
                        SumOne2_y += IIf(IsNumeric(dataview(i1)("YearsBime_TbOne")), dataview(i1)("YearsBime_TbOne"), 0)
                    End If

                    dataview(i1)("ID_TbHMoafiatAzKosor") = dataview(i1)("ID_TbH580")
                    If Not IsDBNull(dataview(i1)("Sharhe_TbOne")) Then
                        dataview(i1)("Sharhe_TbOne") = dataview(i1)("Sharhe_TbOne")
                    End If

                    ClsGlobal._Calc_Sum_Sabeghe(SumOne2, SumOne1, SumOne0)
                    ClsGlobal._Calc_Sum_Sabeghe(SumOne2_y, SumOne1_y, SumOne0_y)
                    dataview(i1)("SumYears") = SumOne2
                    dataview(i1)("SumMonths") = SumOne1
                    dataview(i1)("SumDays") = SumOne0
                    dataview(i1)("SumYearsBime") = SumOne2_y
                    dataview(i1)("SumMonthsBime") = SumOne1_y
                    dataview(i1)("SumDaysBime") = SumOne0_y
                Next

                ' Padding rows for TbOne carry both sets of final totals.
                For i1 = dataview.Count To 2
                    objRowSum = objClsTbOne.NewRow
                    objRowSum("ID_TbH580") = lid(idd)
                    objRowSum("ID_TbHMoafiatAzKosor") = lid(idd)
                    objRowSum("SumDays") = SumOne0
                    objRowSum("SumMonths") = SumOne1
                    objRowSum("SumYears") = SumOne2
                    objRowSum("SumDaysBime") = SumOne0_y
                    objRowSum("SumMonthsBime") = SumOne1_y
                    objRowSum("SumYearsBime") = SumOne2_y
                    objClsTbOne.Rows.Add(objRowSum)
                Next


                ' After the padding above, TbTwo and TbThree each hold at least three rows for
                ' this ID, so the Count - 1 indexes below always find a row.
                dataview.Table = objClsTbTwo
                dataview.RowFilter = "ID_TbH580=" & lid(idd)
                Dim dataview2 As New DataView
                dataview2.Table = objClsTbThree
                dataview2.RowFilter = "ID_TbH580=" & lid(idd)
                ' Only the shorter table is extended. For example, 5 TbTwo rows and 3 TbThree rows
                ' add 2 rows to TbThree, so both end at 5.
                If dataview.Count <> dataview2.Count Then
                    If dataview.Count > dataview2.Count Then
                        ' The loop bound is fixed when the loop starts, so rows added through the
                        ' live filtered view do not change how many rows are added.
                        For i = 0 To dataview.Count - dataview2.Count - 1
                            objRowSum = objClsTbThree.NewRow
                            ' Extra rows take their IDs from this employee's last TbTwo row. Their
                            ' sums come from this employee's last row of the table being
                            ' extended. If that ID is DBNull, the
                            ' row is added empty and no ID_TbH580 filter will match it.
                            If Not IsDBNull(dataview(dataview.Count - 1)("ID_TbH580")) Then
                                objRowSum("ID_TbH580") = dataview(dataview.Count - 1)("ID_TbH580")
                                objRowSum("ID_TbHMoafiatAzKosor") = dataview(dataview.Count - 1)("ID_TbHMoafiatAzKosor")
                                objRowSum("SumYears") = dataview2(dataview2.Count - 1)("SumYears")
                                objRowSum("SumMonths") = dataview2(dataview2.Count - 1)("SumMonths")
                                objRowSum("SumDays") = dataview2(dataview2.Count - 1)("SumDays")
                            End If
                            objClsTbThree.Rows.Add(objRowSum)
                        Next
                    Else
                        ' In this branch TbTwo is the shorter one. Its added rows copy both IDs
                        ' and sums from TbTwo's own last row.
                        For i = 0 To dataview2.Count - dataview.Count - 1
                            objRowSum = objClsTbTwo.NewRow
                            If Not IsDBNull(dataview(dataview.Count - 1)("ID_TbH580")) Then
                                objRowSum("ID_TbH580") = dataview(dataview.Count - 1)("ID_TbH580")
                                objRowSum("ID_TbHMoafiatAzKosor") = dataview(dataview.Count - 1)("ID_TbHMoafiatAzKosor")
                                objRowSum("SumYears") = dataview(dataview.Count - 1)("SumYears")
                                objRowSum("SumMonths") = dataview(dataview.Count - 1)("SumMonths")
                                objRowSum("SumDays") = dataview(dataview.Count - 1)("SumDays")
                            End If
                            objClsTbTwo.Rows.Add(objRowSum)
                        Next
                    End If
                End If


                ' Replaces the per-row running totals written earlier with the ID's final plain
                ' totals, so every TbOne row shows the same SumYears, SumMonths and SumDays. The
                ' Bime columns keep their running values.
                dataview.Table = objClsTbOne
                dataview.RowFilter = "ID_TbH580=" & lid(idd)
                For i = 0 To dataview.Count - 1
                    dataview(i)("SumYears") = SumOne2
                    dataview(i)("SumMonths") = SumOne1
                    dataview(i)("SumDays") = SumOne0
                Next
            Catch ex As Exception
                ' An error affects only the current ID. The message is shown and the loop moves
                ' on, and rows already changed for that ID stay changed.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        Next
    End Sub
#End Region
End Class
