' Computes retirement-deduction debt lines for each row of the history grid and writes them into a
' ClsTbFiBedehiKosorData table, adding a new row or updating the matching row already present in
' the data behind GrdInfo_Bedhi. Each history row's Type picks a rule: where the monthly base
' comes from (a fixed minimum-base lookup, or one order row from the Grdinfo_Hokm data chosen by
' For_TypeBedehi) and which percentages become the employee and employer shares. Service length
' becomes days on a 360-day year, and the share is the monthly base divided by 30, times that day
' count, times the rate. The form fields _DtEjra and _Nserial_HBedehiKosor are read throughout, so
' they must hold the execution date and header key before the call.
Option Strict Off
Option Explicit On

Imports Janus.Windows.GridEX
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared

Imports CrystalDecisions.Windows.Forms


Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks GrdInfo_History and, for each row with a non-null Type, adds or updates one debt line.
    ''' The later Nezam rule writes three lines instead. Lines are keyed by Type and
    ''' ID_TbDBedehiKosor, and some branches also key on For_TypeBedehi_TbDBedehiKosor and Priority.
    ''' The table is passed ByRef so a Nothing argument is replaced by an instance the caller sees
    ''' afterwards. Some branches stop for a modal Yes/No question or a critical warning, so the
    ''' loop can pause once per affected history row.
    ''' </summary>
    Sub _Calc_Bedehi(ByVal _Var_Serial As Long, ByRef _var_ClsTbFiBedehiKosorData As ClsTbFiBedehiKosorData)

        If IsNothing(_var_ClsTbFiBedehiKosorData) Then

            ' Because the parameter is ByRef, this new instance replaces the caller's Nothing
            ' reference, and every row added below lands in it.
            _var_ClsTbFiBedehiKosorData = New ClsTbFiBedehiKosorData
        End If

        ' The column is added only when missing, because DataColumnCollection.Add throws on a
        ' duplicate name. Passing the same table into a second call, or a table that already has
        ' the column, then still works. The branches that take their base from an order row write
        ' the order's key into this column.
        If IsNothing(_var_ClsTbFiBedehiKosorData.Columns("Id_TbHokms")) Then
            _var_ClsTbFiBedehiKosorData.Columns.Add("Id_TbHokms")

        End If

        ' One pass per grid record, so an empty history grid leaves the table untouched apart from
        ' the column check above. Every variable declared inside the loop starts fresh for each
        ' record.
        For I As Integer = 0 To GrdInfo_History.RecordCount - 1

            ' The shares are Long, so each Double product assigned to them below is rounded to a
            ' whole amount. Option Strict Off allows the narrowing, and VB rounds a .5 fraction to
            ' the even neighbour. Each share is reset to 0 here on every pass, so branches that
            ' never assign BimeKargarma write an employer share of 0.
            Dim BimeMostakhdem As Long = 0
            Dim BimeKargarma As Long = 0
            Dim SumBimeGhest As Long = 0

            ' Years, months and days of service. A part whose cell is DBNull or Nothing stays 0
            ' and drops out of the day count.
            Dim _Sal As Integer = 0
            Dim _Mah As Integer = 0
            Dim _Roz As Integer = 0

            ' Holds the monthly base (Mabna) the shares are computed from. Depending on the
            ' branch, it comes from ClsGlobal._Calc_Hadeaghal_Daryafti_Base or from the chosen
            ' order row's Sum_Fi_For_Bedehi.
            Dim _Count_History As Long = 0

            ' Views are rebuilt on every pass, so a RowFilter set for one history row never
            ' carries over to the next. Under Option Strict Off, assigning DataSource to Table is
            ' a runtime cast, so the grid's data source must be a DataTable or this throws
            ' InvalidCastException.
            Dim DV_Hokm_For_Bedehi As New DataView
            DV_Hokm_For_Bedehi.Table = Grdinfo_Hokm.DataSource

            Dim Dv_GRDPersonNeleRfah As New DataView
            Dv_GRDPersonNeleRfah.Table = GrdInfo_History.DataSource


            ' DV_GrdPerson is filtered in each branch to find the existing line for the current
            ' history row. The update branches edit that line through the view, so the changes go
            ' to the underlying row of GrdInfo_Bedhi's table.
            Dim DV_GrdPerson As New DataView
            DV_GrdPerson.Table = GrdInfo_Bedhi.DataSource


            ' A row whose Type is DBNull or Nothing is skipped and produces no line. Both tests of
            ' the non-short-circuit And are evaluated, and neither throws. Select Case then
            ' compares the Object value late-bound against the ClsGlobal constants.
            If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("Type").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("Type").Value) Then

                Select Case GrdInfo_History.GetRow(I).Cells("Type").Value

                    ' This type uses no order row. Its base is whatever
                    ' ClsGlobal._Calc_Hadeaghal_Daryafti_Base returns for the fixed arguments
                    ' below. The employee is charged the whole 22.5%, and the employer share stays
                    ' 0.
                    Case ClsGlobal._TypeGovahiBedehiKosor._HagholTadris_22_5

                        '1)حق التدریس فوق العاده نقدی یا غیرنقدی
                        'بدهی = کل مدت به سال + مدت به ماه + مدت به روز *225/ 0/10000
                        'سهم کارفرما = صفر

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            ' The cell is converted late-bound to Integer, so a non-numeric value
                            ' throws InvalidCastException. The same holds for every sal, mah and
                            ' roz read in the branches below.
                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If


                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        ' The arguments are fixed here rather than read from the row, so every
                        ' history row of this type gets the same monthly base.
                        Dim _var_TypeKosor As Integer = ClsGlobal._Type_Keshavarzi._Tamin_Ejtemaei
                        Dim _var_Jensiat As Integer = ClsGlobal._Jensiat.Mard
                        Dim _Var_Msg As String = ""

                        ' The year passed is the literal 1396, not the year of _DtEjra, so
                        ' changing the execution date does not change this type's base.
                        _Count_History = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(1396, 0, _var_Jensiat, _var_TypeKosor, _Var_Msg, True)

                        ' Day count is years×360 + months×30 + days. Example: a base of 30,000,000
                        ' over 1 year, 2 months and 10 days gives 430 days. At 1,000,000 per day
                        ' that is 430,000,000, and 22.5% of it is 96,750,000.
                        BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.225

                        ' Existing lines for this type are looked up under the literal Type 11 and
                        ' the row's ID_TbDBedehiKosor. When that ID is DBNull it is written as 0
                        ' in the filter, so every such row matches the same existing line.
                        DV_GrdPerson.RowFilter = "Type=" & 11 & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                        ' With no match, a new row is built and added to the passed table. With
                        ' one or more matches, the first matching line in GrdInfo_Bedhi's data is
                        ' overwritten instead of a duplicate being added.
                        If DV_GrdPerson.Count = 0 Then

                            Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                            ' A single installment is recorded, so FiGhest carries the whole debt,
                            ' which is the employee share plus the (here zero) employer share.
                            _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                            _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 22.5
                            _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                            _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                            _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1
                            _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                            ' Reads the form's header key at this moment, so the key has to be
                            ' assigned before the method runs, or the line is linked to whatever
                            ' value the field holds.
                            _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                            _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                            ' Only new lines go into the passed table; the Else branch below edits
                            ' rows reached through GrdInfo_Bedhi's data source.
                            _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)
                        Else


                            DV_GrdPerson(0).Item("Mabna") = _Count_History
                            DV_GrdPerson(0).Item("Nerkh") = 22.5
                            DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                            DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                            DV_GrdPerson(0).Item("TedadGhest") = 1
                            DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma

                            DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                            DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                            ' A line that has no ID_TbFiBedehiKosor yet is marked -1, while one
                            ' that already has an ID keeps it. IIf evaluates both arguments, and
                            ' reading the cell twice has no side effect.
                            DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))


                        End If

                    ' These five types take their base from exactly one order row chosen by
                    ' For_TypeBedehi, and charge the full 22.5% to the employee. BimeKargarma
                    ' keeps its reset value of 0.
                    Case ClsGlobal._TypeGovahiBedehiKosor._BedoneHoghogh, ClsGlobal._TypeGovahiBedehiKosor._Change_Peimani, ClsGlobal._TypeGovahiBedehiKosor._Peimani_22_5, ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm, ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If


                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        ' The order is picked in this sequence: a contract change uses the
                        ' fund-change order, and the first-order exception uses the first order.
                        ' Otherwise, an execution year earlier than the current year uses
                        ' the last order before the request, and anything else uses the last order. Both
                        ' date strings need at least 4 characters.
                        If GrdInfo_History.GetRow(I).Cells("Type").Value = ClsGlobal._TypeGovahiBedehiKosor._Change_Peimani Then

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Change

                        ElseIf GrdInfo_History.GetRow(I).Cells("Type").Value = ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm Then

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._First

                        ElseIf CInt(_DtEjra.Substring(0, 4)) < CInt(ClsGlobal._CurrentDate.Substring(0, 4)) Then

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                        Else

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                        End If


                        ' The filter must match exactly one order row. With none or several, this
                        ' history row writes nothing, and any line already stored for it keeps its
                        ' old figures.
                        If DV_Hokm_For_Bedehi.Count = 1 Then


                            ' Sum_Fi_For_Bedehi is converted to Long on assignment, so a
                            ' fractional amount is rounded before it becomes the base.
                            _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                            BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.225

                            ' Unlike the previous case, the key uses the row's own Type, so each
                            ' of the five types keeps its own line for the same ID_TbDBedehiKosor.
                            DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                            ' Else covers one or more matches and always edits the first. The
                            ' later branches update only when exactly one line matches.
                            If DV_GrdPerson.Count = 0 Then

                                Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 22.5
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                                _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                                ' Recording Id_TbHokms ties the line to the order row whose
                                ' Sum_Fi_For_Bedehi supplied its base.
                                _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")
                                _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)
                            Else

                                DV_GrdPerson(0).Item("Mabna") = _Count_History
                                DV_GrdPerson(0).Item("Nerkh") = 22.5
                                DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                                DV_GrdPerson(0).Item("TedadGhest") = 1
                                DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma

                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))
                                DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                            End If


                        End If
                    ' Both types split 22.5% into a 9% employee share and a 13.5% employer share.
                    ' The base is the last order unless the user picks the last order before the
                    ' request.
                    Case ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27, ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Jebhe_27

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If


                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                        ' The switch is offered only when the last order's execution year differs
                        ' from _DtEjra's year. A DBNull DtEjra is replaced by "1300/01/01" so
                        ' Substring has text to cut, and its year then differs from any _DtEjra
                        ' year other than 1300.
                        If DV_Hokm_For_Bedehi.Count = 1 AndAlso IIf(IsDBNull(DV_Hokm_For_Bedehi(0).Item("DtEjra")), "1300/01/01", DV_Hokm_For_Bedehi(0).Item("DtEjra")).ToString.Substring(0, 4) <> _DtEjra.Substring(0, 4) Then

                            ' The last order's date is captured now, since the filter is about to
                            ' change and the date is needed for the question text.
                            Dim _DtEjra_Last As String = IIf(IsDBNull(DV_Hokm_For_Bedehi(0).Item("DtEjra")), "1300/01/01", DV_Hokm_For_Bedehi(0).Item("DtEjra"))

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                            ' The question is asked only if a last-before-request order exists.
                            ' Otherwise the filter returns to the last order without asking.
                            If DV_Hokm_For_Bedehi.Count = 1 Then

                                ' Yes keeps the filter already set (it is assigned the same value
                                ' again), and No restores the last order. The question is repeated
                                ' for every history row of these types that meets the year
                                ' condition.
                                If MsgBox("تاریخ اجرای فرم بدهی کسور به مقدار " & _DtEjra & " می باشد . در حالی که تاریخ آخرین حکم " & _DtEjra_Last & " می باشد. آیا می خواهید آخرین حکم قبل از درخواست مبنای محاسبه بدهی کسور بازنشستگی قرار گیرد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                                    DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                                Else

                                    DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                                End If
                            Else

                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                            End If
                        End If

                        ' If the final filter does not yield exactly one order row, this history
                        ' row writes no line.
                        If DV_Hokm_For_Bedehi.Count = 1 Then

                            _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                            ' Example: a base of 20,000,000 over 2 years is 720 days × 666,666.67
                            ' per day = 480,000,000. At 9% the employee owes 43,200,000; at 13.5%
                            ' the employer owes 64,800,000, making FiGhest 108,000,000.
                            BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09

                            BimeKargarma = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.135

                            ' The key also matches For_TypeBedehi_TbDBedehiKosor to the chosen
                            ' order's For_TypeBedehi. A line computed from the last order and one
                            ' from the last-before-request order are therefore found separately.
                            DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                            If DV_GrdPerson.Count = 0 Then

                                Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                ' Nerkh stores the combined rate 22.5, although the two shares are
                                ' computed separately at 9% and 13.5%.
                                _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 22.5
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                                _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                                _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")
                                _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)


                            ElseIf DV_GrdPerson.Count = 1 Then

                                DV_GrdPerson(0).Item("Mabna") = _Count_History
                                DV_GrdPerson(0).Item("Nerkh") = 22.5
                                DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                                DV_GrdPerson(0).Item("TedadGhest") = 1
                                DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma
                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))
                                DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                            End If


                        End If

                    ' Same 9%/13.5% split as the previous case, but always on the last order, with
                    ' no year check, question or fallback.
                    Case ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If


                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                        If DV_Hokm_For_Bedehi.Count = 1 Then

                            _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                            BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09

                            BimeKargarma = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.135

                            ' Existing lines are looked up under the literal Type 14 and the row's
                            ' ID, without the For_TypeBedehi term the previous case adds.
                            DV_GrdPerson.RowFilter = "Type=" & 14 & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                            If DV_GrdPerson.Count = 0 Then

                                Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 22.5
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                                _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")
                                _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)


                            ElseIf DV_GrdPerson.Count = 1 Then

                                DV_GrdPerson(0).Item("Mabna") = _Count_History
                                DV_GrdPerson(0).Item("Nerkh") = 22.5
                                DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                                DV_GrdPerson(0).Item("TedadGhest") = 1
                                DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma
                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))
                                DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                            End If


                        End If
                    ' Only the employee's 9% is charged here. A row with a DBNull DtStart is
                    ' skipped entirely and writes no line.
                    Case ClsGlobal._TypeGovahiBedehiKosor._Nehzat

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("DtStart").Value) Then

                            If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                                _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                            End If

                            If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                                _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                            End If

                            If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                                _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                            End If

                            ' The four-character prefix is a String compared with the Integer
                            ' 1375. Option Strict Off converts the string to a number, so "1374"
                            ' picks the first order and "1375" does not, and a non-numeric prefix
                            ' throws.
                            If GrdInfo_History.GetRow(I).Cells("DtStart").Value.ToString.Substring(0, 4) < 1375 Then


                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._First


                            Else

                                ' From 1375 on, the choice follows the same year check as the
                                ' 22.5% group: an execution year before the current year uses the
                                ' last order before the request.
                                If CInt(_DtEjra.Substring(0, 4)) < CInt(ClsGlobal._CurrentDate.Substring(0, 4)) Then

                                    DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                                Else

                                    DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                                End If

                            End If
                            ' Fallback: if the chosen filter matched nothing while the order grid
                            ' has records, the last order is used and a critical warning shows the
                            ' 1-based row number. The warning is shown whether or not the
                            ' last-order filter then finds a row.
                            If DV_Hokm_For_Bedehi.Count = 0 And Grdinfo_Hokm.RecordCount <> 0 Then

                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                ' GetString_Selected_Hokm_For_Bedehi supplies the text naming the
                                ' order kind that was used, so the message names the last-order
                                ' kind that replaced the original choice.
                                MsgBox("محاسبات بدهی ردیف " & I + 1 & " با " & ClsGlobal.GetString_Selected_Hokm_For_Bedehi(ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm) & " صورت پذیرفت ", MsgBoxStyle.Critical, "هشدار")

                            End If
                            If DV_Hokm_For_Bedehi.Count = 1 Then

                                _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                                ' BimeKargarma stays 0 from its reset, so FiGhest equals the
                                ' employee share and Nerkh is stored as 9.
                                BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09

                                DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                If DV_GrdPerson.Count = 0 Then

                                    Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                    _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                    _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 9
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                    _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                    _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                                    _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                    _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)

                                ElseIf DV_GrdPerson.Count = 1 Then

                                    DV_GrdPerson(0).Item("Mabna") = _Count_History
                                    DV_GrdPerson(0).Item("Nerkh") = 9
                                    DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                    DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                                    DV_GrdPerson(0).Item("TedadGhest") = 1
                                    DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma
                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                    DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                    DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))

                                    DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                End If
                            End If
                        End If

                    ' The rule depends on whether _DtEjra falls before 1403/05/03. Before that
                    ' date, one 9% employee line is written on the first order. On or after it,
                    ' three lines are written on the last order, split around the minimum base for
                    ' _DtEjra's year.
                    Case ClsGlobal._TypeGovahiBedehiKosor._Nezam

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        ' And binds tighter than Or, so the test reads: year < 1403; or year 1403
                        ' and month < 5; or year 1403, month 5 and day < 3. The parts are compared
                        ' numerically, and _DtEjra must hold the year at 0-3, the month at 5-6 and
                        ' the day at 8-9, or Substring throws.
                        If _DtEjra.Substring(0, 4) < 1403 Or (_DtEjra.Substring(0, 4) = 1403 And _DtEjra.Substring(5, 2) < 5 Or (_DtEjra.Substring(0, 4) = 1403 And _DtEjra.Substring(5, 2) = 5 And _DtEjra.Substring(8, 2) < 3)) Then

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._First
                            ' Same fallback and warning as the Nehzat case, used when the first
                            ' order is missing but other orders exist.
                            If DV_Hokm_For_Bedehi.Count = 0 And Grdinfo_Hokm.RecordCount <> 0 Then

                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                MsgBox("محاسبات بدهی ردیف " & I + 1 & " با " & ClsGlobal.GetString_Selected_Hokm_For_Bedehi(ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm) & " صورت پذیرفت ", MsgBoxStyle.Critical, "هشدار")

                            End If
                            If DV_Hokm_For_Bedehi.Count = 1 Then

                                _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                                BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09
                                ' The employer share is set to 0 explicitly, so FiGhest below is
                                ' the employee share alone.
                                BimeKargarma = 0

                                ' Priority=1 is part of the key, matching the value written into
                                ' the line. A lookup for this line therefore ignores lines stored
                                ' under other priorities.
                                DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value) & " and Priority=1"


                                If DV_GrdPerson.Count = 0 Then

                                    Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                    _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                    _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 9
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = 0
                                    _Row_New_ClsTbFiBedehiKosorData("Priority") = 1
                                    _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                    _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem

                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                                    _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                    _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)

                                ElseIf DV_GrdPerson.Count = 1 Then

                                    DV_GrdPerson(0).Item("Mabna") = _Count_History
                                    DV_GrdPerson(0).Item("Nerkh") = 9
                                    DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                    DV_GrdPerson(0).Item("Sahm_Karfarma") = 0
                                    DV_GrdPerson(0).Item("Priority") = 1

                                    DV_GrdPerson(0).Item("TedadGhest") = 1
                                    ' BimeKargarma is 0 here, so FiGhest gets the same value as in
                                    ' the add branch.
                                    DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma
                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                    DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                    DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))

                                    DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                End If
                            End If

                        Else

                            ' On or after the date, only the last order is tried, with no fallback
                            ' or warning. If it does not match exactly one row, no line is
                            ' written.
                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm


                            If DV_Hokm_For_Bedehi.Count = 1 Then

                                _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                                ' The minimum monthly base for _DtEjra's year; the four-character
                                ' year string is converted to a number when passed. The remaining
                                ' arguments are fixed, so the result depends only on the year.
                                Dim _var_Hadeaghal As Long = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(_DtEjra.Substring(0, 4), 0, ClsGlobal._Jensiat.Mard, 1, "", True)

                                ' The employer's 13.5% is taken on the minimum base, not on the
                                ' order's base, over the same day count.
                                BimeKargarma = (_var_Hadeaghal / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.135
                                ' SumBimeGhest starts as 13.5% of the order's base, before the
                                ' employer part is taken off.
                                SumBimeGhest = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.135


                                ' The employee owes only the part of that 13.5% above the
                                ' employer's minimum-based share. A base below the minimum yields
                                ' 0, not a negative amount. Example: base 40,000,000, minimum
                                ' 30,000,000, 1 year gives 64,800,000 less 48,600,000, which
                                ' leaves 16,200,000.
                                SumBimeGhest = IIf((SumBimeGhest - BimeKargarma) < 0, 0, (SumBimeGhest - BimeKargarma))

                                ' BimeMostakhdem is still 0 here, so this is 9% of the order's
                                ' base; with the example figures, 480,000,000 × 0.09 = 43,200,000.
                                BimeMostakhdem = BimeMostakhdem + (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09

                                ' This is the first of three lines, kept apart by Priority 1, 2
                                ' and 3 in their keys. Each is added or updated on its own, so a
                                ' missing one is created while the others are edited in place.
                                DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value) & " and Priority=1"


                                If DV_GrdPerson.Count = 0 Then

                                    Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                    _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                    _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 9
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = 0
                                    _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1
                                    _Row_New_ClsTbFiBedehiKosorData("Priority") = 1
                                    _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem

                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                                    ' Sharh_TbFiBedehiKosor carries a fixed description of the
                                    ' line; the same text is written on update so both paths store
                                    ' it.
                                    _Row_New_ClsTbFiBedehiKosorData("Sharh_TbFiBedehiKosor") = "9 درصد آخرین حکم (سهم مستخدم)"
                                    _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                    _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)

                                ElseIf DV_GrdPerson.Count = 1 Then

                                    DV_GrdPerson(0).Item("Mabna") = _Count_History
                                    DV_GrdPerson(0).Item("Nerkh") = 9
                                    DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                    DV_GrdPerson(0).Item("Sahm_Karfarma") = 0
                                    DV_GrdPerson(0).Item("Priority") = 1

                                    DV_GrdPerson(0).Item("TedadGhest") = 1
                                    DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem
                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                    DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                                    DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))

                                    DV_GrdPerson(0).Item("Sharh_TbFiBedehiKosor") = "9 درصد آخرین حکم (سهم مستخدم)"
                                    DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                End If


                                ' The Priority 2 line carries only the employer share computed on
                                ' the minimum base. Its Mabna shows that minimum, and its employee
                                ' share is 0.
                                DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value) & " and Priority = 2 "


                                If DV_GrdPerson.Count = 0 Then

                                    Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                    _Row_New_ClsTbFiBedehiKosorData("Mabna") = _var_Hadeaghal
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = 0
                                    _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 13.5

                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                    _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1
                                    _Row_New_ClsTbFiBedehiKosorData("Priority") = 2
                                    _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeKargarma

                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                                    _Row_New_ClsTbFiBedehiKosorData("Sharh_TbFiBedehiKosor") = "13.5 درصد حداقل حقوق (سهم کارفرما)"
                                    _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")
                                    _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)

                                ElseIf DV_GrdPerson.Count = 1 Then

                                    DV_GrdPerson(0).Item("Mabna") = _var_Hadeaghal
                                    DV_GrdPerson(0).Item("Nerkh") = 13.5
                                    DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma
                                    DV_GrdPerson(0).Item("Sahm_Mostakhdem") = 0
                                    DV_GrdPerson(0).Item("Priority") = 2
                                    DV_GrdPerson(0).Item("TedadGhest") = 1

                                    DV_GrdPerson(0).Item("FiGhest") = BimeKargarma

                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                    DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                                    DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))

                                    DV_GrdPerson(0).Item("Sharh_TbFiBedehiKosor") = "13.5 درصد حداقل حقوق (سهم کارفرما)"
                                    DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                End If

                                ' The Priority 3 line carries the employee's extra 13.5% on the
                                ' order's base above the minimum. In the example, its Mabna is
                                ' 10,000,000, and 10,000,000/30 × 360 × 0.135 reproduces the
                                ' 16,200,000 stored as Sahm_Mostakhdem and FiGhest.
                                DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value) & " and Priority = 3 "


                                If DV_GrdPerson.Count = 0 Then

                                    Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                    ' Mabna is the order's base minus the minimum, or 0 when the
                                    ' base does not exceed the minimum. This keeps it consistent
                                    ' with the floored SumBimeGhest.
                                    _Row_New_ClsTbFiBedehiKosorData("Mabna") = IIf((_Count_History - _var_Hadeaghal > 0), (_Count_History - _var_Hadeaghal), 0)
                                    _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 13.5
                                    _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = SumBimeGhest
                                    _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1
                                    _Row_New_ClsTbFiBedehiKosorData("Priority") = 3
                                    _Row_New_ClsTbFiBedehiKosorData("FiGhest") = SumBimeGhest

                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                    _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                                    ' The description embeds the four-character year of _DtEjra,
                                    ' the same year whose minimum base was used.
                                    _Row_New_ClsTbFiBedehiKosorData("Sharh_TbFiBedehiKosor") = "13.5 درصد مابه التفاوت آخرین حکم مستخدم و حداقل حقوق سال " & _DtEjra.Substring(0, 4) & "(سهم مستخدم)"
                                    _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                    _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)

                                ElseIf DV_GrdPerson.Count = 1 Then

                                    DV_GrdPerson(0).Item("Mabna") = IIf((_Count_History - _var_Hadeaghal > 0), (_Count_History - _var_Hadeaghal), 0)
                                    DV_GrdPerson(0).Item("Nerkh") = 13.5
                                    DV_GrdPerson(0).Item("Sahm_Mostakhdem") = SumBimeGhest
                                    DV_GrdPerson(0).Item("Priority") = 3
                                    DV_GrdPerson(0).Item("TedadGhest") = 1
                                    DV_GrdPerson(0).Item("FiGhest") = SumBimeGhest
                                    DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                    DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                    DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))
                                    DV_GrdPerson(0).Item("Sharh_TbFiBedehiKosor") = "13.5 درصد مابه التفاوت آخرین حکم مستخدم و حداقل حقوق سال " & _DtEjra.Substring(0, 4) & "(سهم مستخدم)"
                                    DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                                End If

                            End If

                        End If

                    ' Same handling as the Jebhe case: the last-order year check, the optional
                    ' switch to the last order before the request, and the 9%/13.5% split.
                    Case ClsGlobal._TypeGovahiBedehiKosor._Esarat, ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If


                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                        If DV_Hokm_For_Bedehi.Count = 1 AndAlso IIf(IsDBNull(DV_Hokm_For_Bedehi(0).Item("DtEjra")), "1300/01/01", DV_Hokm_For_Bedehi(0).Item("DtEjra")).ToString.Substring(0, 4) <> _DtEjra.Substring(0, 4) Then

                            Dim _DtEjra_Last As String = IIf(IsDBNull(DV_Hokm_For_Bedehi(0).Item("DtEjra")), "1300/01/01", DV_Hokm_For_Bedehi(0).Item("DtEjra"))

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                            If DV_Hokm_For_Bedehi.Count = 1 Then

                                If MsgBox("تاریخ اجرای فرم بدهی کسور به مقدار " & _DtEjra & " می باشد . در حالی که تاریخ آخرین حکم " & _DtEjra_Last & " می باشد. آیا می خواهید آخرین حکم قبل از درخواست مبنای محاسبه بدهی کسور بازنشستگی قرار گیرد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                                    DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                                Else

                                    DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                                End If
                            Else

                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                            End If
                        End If

                        ' Without exactly one order row after the question, this history row
                        ' writes nothing.
                        If DV_Hokm_For_Bedehi.Count = 1 Then

                            _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                            BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09

                            BimeKargarma = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.135

                            ' Keyed on Type, the chosen order's For_TypeBedehi and the row's ID,
                            ' as in the Jebhe case.
                            DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and For_TypeBedehi_TbDBedehiKosor=" & DV_Hokm_For_Bedehi(0).Item("For_TypeBedehi") & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                            If DV_GrdPerson.Count = 0 Then

                                Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 22.5
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                                _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                                _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")
                                _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)

                            ElseIf DV_GrdPerson.Count = 1 Then

                                DV_GrdPerson(0).Item("Mabna") = _Count_History
                                DV_GrdPerson(0).Item("Nerkh") = 22.5
                                DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                                DV_GrdPerson(0).Item("TedadGhest") = 1
                                DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma


                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)


                                DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))
                                DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                            End If
                        End If

                    ' Every Type not listed above lands here: a 9% employee share with an employer
                    ' share of 0. _Estesna_AdamEnteghal_Tamin_9_LastHokm is the one type given its
                    ' own order choice.
                    Case Else

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then

                            _Sal = GrdInfo_History.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If

                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then

                            _Mah = GrdInfo_History.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If


                        If Not IsDBNull(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then

                            _Roz = GrdInfo_History.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If

                        ' That type uses the year check against the current date. Every other type
                        ' reaching Else uses the first order.
                        If GrdInfo_History.GetRow(I).Cells("Type").Value = ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_LastHokm Then

                            If CInt(_DtEjra.Substring(0, 4)) < CInt(ClsGlobal._CurrentDate.Substring(0, 4)) Then

                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request

                            Else

                                DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm

                            End If


                        Else
                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._First

                        End If
                        ' If nothing matched but the order grid has records, the last order is
                        ' used without a warning, unlike the Nehzat and Nezam fallbacks.
                        If DV_Hokm_For_Bedehi.Count = 0 And Grdinfo_Hokm.RecordCount <> 0 Then

                            DV_Hokm_For_Bedehi.RowFilter = "For_TypeBedehi=" & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                        End If

                        If DV_Hokm_For_Bedehi.Count = 1 Then


                            _Count_History = DV_Hokm_For_Bedehi(0).Item("Sum_Fi_For_Bedehi")

                            BimeMostakhdem = (_Count_History / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * 0.09

                            ' The key here is Type and ID only, with no For_TypeBedehi or Priority
                            ' term.
                            DV_GrdPerson.RowFilter = "Type=" & GrdInfo_History.GetRow(I).Cells("Type").Value & " and ID_TbDBedehiKosor=" & IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                            If DV_GrdPerson.Count = 0 Then

                                Dim _Row_New_ClsTbFiBedehiKosorData As DataRow = _var_ClsTbFiBedehiKosorData.NewRow

                                _Row_New_ClsTbFiBedehiKosorData("Mabna") = _Count_History
                                ' Nerkh records 9, the only rate applied in this branch.
                                _Row_New_ClsTbFiBedehiKosorData("Nerkh") = 9
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Mostakhdem") = BimeMostakhdem
                                _Row_New_ClsTbFiBedehiKosorData("Sahm_Karfarma") = BimeKargarma
                                _Row_New_ClsTbFiBedehiKosorData("TedadGhest") = 1

                                _Row_New_ClsTbFiBedehiKosorData("FiGhest") = BimeMostakhdem + BimeKargarma

                                _Row_New_ClsTbFiBedehiKosorData("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor
                                _Row_New_ClsTbFiBedehiKosorData("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)
                                _Row_New_ClsTbFiBedehiKosorData.Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")
                                _var_ClsTbFiBedehiKosorData.Rows.Add(_Row_New_ClsTbFiBedehiKosorData)
                            ElseIf DV_GrdPerson.Count = 1 Then

                                DV_GrdPerson(0).Item("Mabna") = _Count_History
                                DV_GrdPerson(0).Item("Nerkh") = 9
                                ' On update this branch overwrites the stored Sahm_Mostakhdem,
                                ' Sahm_Karfarma and FiGhest, as every other branch does.
                                DV_GrdPerson(0).Item("Sahm_Mostakhdem") = BimeMostakhdem
                                DV_GrdPerson(0).Item("Sahm_Karfarma") = BimeKargarma

                                DV_GrdPerson(0).Item("TedadGhest") = 1
                                DV_GrdPerson(0).Item("FiGhest") = BimeMostakhdem + BimeKargarma
                                DV_GrdPerson(0).Item("ID_TbHBedehiKosor") = _Nserial_HBedehiKosor

                                DV_GrdPerson(0).Item("ID_TbDBedehiKosor") = IIf(IsDBNull(GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value), 0, GrdInfo_History.GetRow(I).Cells("ID_TbDBedehiKosor").Value)

                                DV_GrdPerson(0).Item("ID_TbFiBedehiKosor") = IIf(IsDBNull(DV_GrdPerson(0).Item("ID_TbFiBedehiKosor")), -1, DV_GrdPerson(0).Item("ID_TbFiBedehiKosor"))

                                DV_GrdPerson(0).Item("Id_TbHokms") = DV_Hokm_For_Bedehi(0).Item("Id_TbHokms")

                            End If


                        End If

                End Select
            End If

        Next

    End Sub

End Class
