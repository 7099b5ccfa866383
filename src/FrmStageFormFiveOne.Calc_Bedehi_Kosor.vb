' Builds two in-memory tables from the hokm rows bound to GrdInfoHokm. The first is a detail table
' that lays out each new hokm's payment items as pairs of new and old columns. The second is
' objClsRizKosor, a month-by-month table of amounts and percentage columns derived from those
' items. Each row in state _New is processed in grid order: its items are fetched with
' ClsTbItemHokmAccess._Search, placed into detail rows by CodePardakht, and summed into the
' Hoghogh_Mabna and FHoghogh_Mabna groups chosen by the hokm's year. The span from the hokm's date
' to the next row's date, or to TxtDtEnd, is then split into months, each prorated by days; one
' hokm's totals carry into the next as the _Prev values, so row order matters. Finally months
' before TxtDtStart are removed, the first and last years are padded to twelve months, and the
' result is bound to GrdInfoRizKosor if that grid shows no rows.
Option Strict Off
Option Explicit On

Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form
#Region "Function and SubProsidour Calc"

    'Sub Preparation and Calculation Of Kosor Bedehi
    Public Sub _Calc_Bedehi_Kosor(Optional ByRef objClsRizKosor As ClsTbRizKosorView = Nothing)
        ' All the work runs only when the form is not in _For_BedehiKosor mode; the matching
        ' ElseIf branch at the end does nothing. Inside, objClsRizKosor is always replaced by a
        ' new table. Because the parameter is ByRef, a caller that passes a variable gets that new
        ' table back, and whatever table it passed in is dropped. When nothing is passed, the
        ' table is reachable afterwards only through the view bound to GrdInfoRizKosor.
        If (_Type_FormFiveOne <> ClsGlobal._Type_FormFiveOne._For_BedehiKosor) Then
            objClsRizKosor = New ClsTbRizKosorView
            ' i is the column slot of the current new hokm within its block of eight. Slot i owns
            ' columns 2*i for new values and 2*i+1 for old values, in both the header row and the
            ' detail rows. It advances only for rows in state _New, and wraps back to 0 after
            ' eight hokms.
            Dim i As Integer

            ' Hoghogh_Sal_Jari and Hoghogh_Sal_Ghabl are per-hokm sums of every item's FiNew and
            ' FiOld, whatever its code. They are written to block offset 26 and cleared after each
            ' hokm.
            Dim Hoghogh_Sal_Jari As Long
            Dim Hoghogh_Sal_Ghabl As Long
            ' FEzafe_Sanavati_Old collects FiNew and FHaghShoghl_Old collects FiOld for the
            ' AfzayeshSanavati, AfzayeshSanavatiBasij and HaghShaghel codes. These codes have no
            ' row of their own in the code switch, and both sums end up in block offset 4.
            Dim FEzafe_Sanavati_Old As Long
            Dim FHaghShoghl_Old As Long
            ' The four _Prev values hold the Hoghogh_Mabna and FHoghogh_Mabna totals, new and old,
            ' of the previous new hokm. FirstMogharari compares the current hokm's New minus Old
            ' against the same difference taken from these. They start at 0, so for the first hokm
            ' FirstMogharari equals its whole difference.
            Dim Hoghogh_Mogharari_Prev As Long
            Dim Hoghogh_Mogharari_Prev_Old As Long
            Dim FHoghogh_Mogharari_Prev As Long
            Dim FHoghogh_Mogharari_Prev_Old As Long

            ' Hoghogh_Mabna and FHoghogh_Mabna are the two groups of item amounts that feed
            ' objClsRizKosor: the first Case of each year band adds to Hoghogh_Mabna, the second
            ' to FHoghogh_Mabna. The _Old variants fill only in _For_VaghfehKhedmati mode. In any
            ' other mode they stay 0, and every monthly figure then uses the full new amount.
            Dim Hoghogh_Mabna As Long
            Dim Hoghogh_Mabna_Old As Long
            Dim FHoghogh_Mabna As Long
            Dim FHoghogh_Mabna_Old As Long
            Dim PreRowIDTbHokm As Integer
            ' The header table gets a single row up front, and every new hokm writes its type and
            ' date into its slot columns of that one row. Once i wraps back to 0, the same columns
            ' are written again by later hokms.
            Dim ResultRowProVhagh As ClsHdrVagh = New ClsHdrVagh
            Dim MyRowProVhagh As DataRow
            MyRowProVhagh = ResultRowProVhagh.NewRow()
            ResultRowProVhagh.Rows.Add(MyRowProVhagh)

            ' Label rows are appended first, and values are later written into those existing rows
            ' by index. The label loop must therefore finish before the value loop, or the indexed
            ' writes would find no row.
            Dim MyTableDetailVhagh As ClsDetailVagh = New ClsDetailVagh
            Dim MyRowDetailVaghVagh As DataRow
            MyRowDetailVaghVagh = MyTableDetailVhagh.NewRow()

            ' Bedehi_Sal_Jari_New and Bedehi_Sal_Jari_Old sum only the amounts that pass the
            ' year-band code filter, from both Case groups. They are written to offsets 27 and 28
            ' and cleared after each hokm; the Old sum fills only in _For_VaghfehKhedmati mode.
            Dim Bedehi_Sal_Jari_New As Long
            Dim Bedehi_Sal_Jari_Old As Long
            i = 0
            Hoghogh_Sal_Jari = 0
            Hoghogh_Sal_Ghabl = 0
            FEzafe_Sanavati_Old = 0
            FHaghShoghl_Old = 0
            Bedehi_Sal_Jari_New = 0
            Bedehi_Sal_Jari_Old = 0
            Hoghogh_Mabna = 0
            Hoghogh_Mabna_Old = 0
            FHoghogh_Mabna = 0
            FHoghogh_Mabna_Old = 0
            PreRowIDTbHokm = -1
            Dim MyRowRizKosor As DataRow
            MyRowRizKosor = objClsRizKosor.NewRow
            Dim RowNum As Integer
            Dim MyView_TableHokm As DataView
            MyView_TableHokm = New DataView()
            ' The view wraps the DataTable bound to GrdInfoHokm. The assignment needs DataSource
            ' to hold a DataTable and goes through the late binding that Option Strict Off allows.
            ' No sort is applied, so rows are taken in the table's stored order, and the following
            ' row's DtEjra becomes the end of each hokm's span.
            MyView_TableHokm.Table() = GrdInfoHokm.DataSource
            'Array Sharh Label
            For RowNum = 0 To MyView_TableHokm.Count - 1
                ' Appends a 29-row block of labels for every hokm row, whatever its State, so the
                ' detail table ends with 29 times the hokm count rows. Offsets 0 to 2 hold type,
                ' date and Goroh; 3 to 25 hold item amounts keyed by CodePardakht; 26 to 28 hold
                ' totals. A hokm later writes into block Floor(RowNum / 8). With 10 hokms the
                ' table has 290 rows, and RowNum 9 writes into block 1, rows 29 to 57.
                For j As Integer = 0 To 28
                    Select Case j

                        Case 0
                            MyRowDetailVaghVagh("Sharh") = "نوع حکم"
                        Case 1
                            MyRowDetailVaghVagh("Sharh") = "تاریخ اجرای حکم"
                        Case 2
                            MyRowDetailVaghVagh("Sharh") = "گروه/طبقه شغلی"
                        Case 3
                            ' Rows that show two or three codes join their GetString_CodePardakht
                            ' texts with "/" to match the Case groups below, where those codes
                            ' share one row.
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghMabna) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShoghl)
                        Case 4
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShaghel)
                        Case 5
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeShoghl)
                        Case 6
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeSakhtiKar)
                        Case 7
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.mahromiat_Az_Tashilat) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth)
                        Case 8
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.MahrimiatRosta)
                        Case 9
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Badi_Ab_O_Hava)
                        Case 10
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeBarjestegi) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)
                        Case 11
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AeleMandi)
                        Case 12
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.olad)
                        Case 13
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HadeaghlDaryafti)
                        Case 14
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghMasoliat) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeModiriat)
                        Case 15
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeJazbModiran) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeJazb) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)
                        Case 16
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.KomakHazineMaskan) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeIsargari)
                        Case 17
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholAdeTadil) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil)
                        Case 18
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeVizheh)
                        Case 19
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.JazbManateghMahrom) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeIsargariMade51)
                        Case 20
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98)
                        Case 21
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeEstesNai) + "/" + ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbigh)
                        Case 22
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tarmim)
                        Case 23
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeTakhassosi)
                        Case 24
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeKhas)
                        Case 25
                            MyRowDetailVaghVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati)

                        Case 26
                            MyRowDetailVaghVagh("Sharh") = "جمع"
                        Case 27
                            MyRowDetailVaghVagh("Sharh") = "مجموع مشمول کسور"
                        Case 28
                            MyRowDetailVaghVagh("Sharh") = "اختلاف کسور"

                    End Select
                    ' Each label row is added before the next NewRow call, so every value of j
                    ' gets a row of its own, in the order of the offsets.
                    MyTableDetailVhagh.Rows.Add(MyRowDetailVaghVagh)
                    MyRowDetailVaghVagh = MyTableDetailVhagh.NewRow()
                Next
            Next RowNum
            'End Array Sharh Label
            Hoghogh_Mogharari_Prev = 0
            Hoghogh_Mogharari_Prev_Old = 0
            FHoghogh_Mogharari_Prev = 0
            FHoghogh_Mogharari_Prev_Old = 0
            ' MyView is reused for every lookup into objClsRizKosor. Its Table and RowFilter are
            ' set again before each use, and at the end it becomes the sorted view that may be
            ' bound to the grid.
            Dim MyView As DataView
            MyView = New DataView()
            ' Year_Now, Month_Now and Day_Now mark the start of the span being split into months.
            ' They move forward while a span that crosses years is written.
            Dim Month_Now As Integer
            Dim Year_Now As Integer
            Dim Day_Now As Integer
            ' Main pass over the hokm rows, in the same order as the label pass. Only rows in
            ' State _New produce detail values and monthly rows; rows in other states are skipped
            ' without moving i or changing the _Prev values.
            For RowNum = 0 To MyView_TableHokm.Count - 1
                If MyView_TableHokm.Item(RowNum)("State") = ClsGlobal._StateHokm._New Then
                    ' Wraps the slot back to 0 once eight hokms have filled columns 0 to 15. For i
                    ' = 8 the test is true and i becomes 0, while i = 0 on the first hokm is left
                    ' alone. The block row offset comes from RowNum, not from i.
                    If (i Mod 8 = 0) And i <> 0 Then i = 0

                    Dim F_MyInfo As New ClsTbItemHokm.InfoTable
                    F_MyInfo._ID_TbHokm = MyView_TableHokm.Item(RowNum)("Id_TbHokms")
                    Dim InfoItemHokm As New ClsTbItemHokmAccess
                    Dim F_MyResult As ClsTbItemHokm
                    ' Loads this hokm's item rows by its Id_TbHokms value. Each returned row
                    ' supplies CodePardakht, FiNew and FiOld, any of which may be DBNull. An empty
                    ' result leaves the item rows blank and writes 0 into this hokm's totals.
                    F_MyResult = InfoItemHokm._Search(F_MyInfo, ClsGlobal._TypeDataBase.None, "", Nothing)

                    ' In the header row, the even column of the slot takes the hokm type text and
                    ' the odd column takes DtEjra.
                    MyRowProVhagh(2 * i + 1) = MyView_TableHokm.Item(RowNum)("DtEjra")
                    MyRowProVhagh(2 * i) = ClsGlobal.GetString_TypeHokm(CType(MyView_TableHokm.Item(RowNum)("TypeHokm"), ClsGlobal._TypeHokm))

                    Dim J As Integer
                    For J = 0 To F_MyResult.Rows.Count - 1

                        ' Type and date go into both columns of the slot inside the item loop.
                        ' They therefore appear only for a hokm with at least one item. The date
                        ' at offset 1 is cut to its first four characters below to choose the year
                        ' band.
                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29)(2 * i) = ClsGlobal.GetString_TypeHokm(CType(MyView_TableHokm.Item(RowNum)("TypeHokm"), ClsGlobal._TypeHokm))
                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29)(2 * i + 1) = MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29)(2 * i)

                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 1)(2 * i) = MyView_TableHokm.Item(RowNum)("DtEjra")
                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 1)(2 * i + 1) = MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 1)(2 * i)


                        ' Places each item's FiNew in the slot's even column and FiOld in the odd
                        ' column of the row whose offset matches its code, storing DBNull as 0. A
                        ' code with no Case here is not shown, but still counts toward the offset
                        ' 26 totals. Where several codes share a row, the last such item read for
                        ' the hokm is the one shown.
                        Select Case F_MyResult.Rows(J)("CodePardakht")
                            Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.HaghShoghl
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 3)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 3)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholadeShoghl
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 5)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 5)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholadeSakhtiKar
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 6)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 6)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.mahromiat_Az_Tashilat, ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 7)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 7)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            ' FogholadeRotbeBandi shares offset 8 with MahrimiatRosta, although
                            ' the label at that offset names only MahrimiatRosta.
                            Case ClsGlobal.CodePardakht.MahrimiatRosta, ClsGlobal.CodePardakht.FogholadeRotbeBandi
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 8)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 8)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.Badi_Ab_O_Hava
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 9)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 9)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholAdeBarjestegi, ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 10)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 10)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.AeleMandi
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 11)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 11)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.olad
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 12)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 12)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.HadeaghlDaryafti
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 13)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 13)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.HaghMasoliat, ClsGlobal.CodePardakht.FogholAdeModiriat
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 14)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 14)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))


                            Case ClsGlobal.CodePardakht.FogholAdeJazbModiran, ClsGlobal.CodePardakht.fogholadeJazb, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 15)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 15)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.KomakHazineMaskan, ClsGlobal.CodePardakht.FogholAdeIsargari
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 16)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 16)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))


                            ' TarmimFogholAdeJazb is placed at offset 17 with fogholAdeTadil and
                            ' Tadil; the label at that offset names only the latter two.
                            Case ClsGlobal.CodePardakht.fogholAdeTadil, ClsGlobal.CodePardakht.TarmimFogholAdeJazb, ClsGlobal.CodePardakht.Tadil
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 17)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 17)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholAdeVizheh
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 18)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 18)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.JazbManateghMahrom, ClsGlobal.CodePardakht.FogholadeIsargariMade51
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 19)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 19)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))


                            Case ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi, ClsGlobal.CodePardakht.TafavotBandYe98
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 20)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 20)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            ' TafavotTabiigh shares offset 21 with TafavotTatbigh and
                            ' FogholAdeEstesNai; the label at that offset names only the latter
                            ' two.
                            Case ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.TafavotTabiigh, ClsGlobal.CodePardakht.FogholAdeEstesNai
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 21)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 21)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.Tarmim
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 22)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 22)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholadeTakhassosi
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 23)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 23)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholadeKhas
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 24)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 24)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            Case ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 25)(2 * i) = IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 25)(2 * i + 1) = IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                            ' These codes are summed across the hokm's items rather than shown per
                            ' item. FiNew goes into FEzafe_Sanavati_Old and FiOld into
                            ' FHaghShoghl_Old, and both land at offset 4 after the loop.
                            Case ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij, ClsGlobal.CodePardakht.HaghShaghel
                                FEzafe_Sanavati_Old = FEzafe_Sanavati_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                FHaghShoghl_Old = FHaghShoghl_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))

                        End Select
                        ' The offset 26 totals add every non-null FiNew and FiOld, whatever the
                        ' code. CLng raises an error if a value cannot be converted to Long.
                        If Not IsDBNull(F_MyResult.Rows(J)("FiNew")) Then
                            Hoghogh_Sal_Jari += CLng(F_MyResult.Rows(J)("FiNew"))
                        End If
                        If Not IsDBNull(F_MyResult.Rows(J)("FiOld")) Then
                            Hoghogh_Sal_Ghabl += CLng(F_MyResult.Rows(J)("FiOld"))
                        End If

                        ' The year band comes from the first four characters of the date text at
                        ' offset 1: above 1387, above 1369, above 1350, or none. A year of 1350 or
                        ' lower, or a code in no list, adds nothing to the monthly table. For
                        ' example, a hokm dated 1385/07/01 falls in the middle band, where
                        ' HoghoghMabna counts toward Hoghogh_Mabna but HaghShoghl counts nowhere.
                        If Not IsDBNull(F_MyResult.Rows(J)("CodePardakht")) Then
                            If CType(MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 1)(2 * i).ToString.Substring(0, 4), Double) > 1387 Then
                                Select Case F_MyResult.Rows(J)("CodePardakht")
                                    ' Above 1387, the first group is HaghShaghel, HaghShoghl,
                                    ' Shoghl_Herfei and FogholAdeModiriat. HoghoghMabna and
                                    ' AfzayeshSanavati are in neither group in this band.
                                    Case ClsGlobal.CodePardakht.HaghShaghel, ClsGlobal.CodePardakht.HaghShoghl, ClsGlobal.CodePardakht.Shoghl_Herfei, ClsGlobal.CodePardakht.FogholAdeModiriat
                                        Bedehi_Sal_Jari_New = Bedehi_Sal_Jari_New + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        Hoghogh_Mabna = Hoghogh_Mabna + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                                            Bedehi_Sal_Jari_Old = Bedehi_Sal_Jari_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                            Hoghogh_Mabna_Old = Hoghogh_Mabna_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                        End If
                                    ' The IIf in this Case list yields FogholadeIsargariMade51
                                    ' only while ClsGlobal._Form580_FogholadeIsargari51_Delete is
                                    ' False. Otherwise it yields -1, and that code drops out of
                                    ' the second group.
                                    Case ClsGlobal.CodePardakht.FogholAdeIsargari, ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.FogholadeSakhtiKar, ClsGlobal.CodePardakht.FogholAdeVizheh, ClsGlobal.CodePardakht.TafavotBandYe98, ClsGlobal.CodePardakht.Tadil, ClsGlobal.CodePardakht.TafavotTatbighIsargaran, ClsGlobal.CodePardakht.TafavotTatbighModiriat, ClsGlobal.CodePardakht.TafavotTatbighMaghamat, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, IIf(ClsGlobal._Form580_FogholadeIsargari51_Delete = False, ClsGlobal.CodePardakht.FogholadeIsargariMade51, -1), ClsGlobal.CodePardakht.HadeaghlDaryafti, ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, ClsGlobal.CodePardakht.FogholadeRotbeBandi, ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, ClsGlobal.CodePardakht.AfzayeshJezeBBand11, ClsGlobal.CodePardakht.Tarmim, ClsGlobal.CodePardakht.FogholadeTakhassosi, ClsGlobal.CodePardakht.FogholadeKhas, ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                                        Bedehi_Sal_Jari_New = Bedehi_Sal_Jari_New + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        FHoghogh_Mabna = FHoghogh_Mabna + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                                            Bedehi_Sal_Jari_Old = Bedehi_Sal_Jari_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                            FHoghogh_Mabna_Old = FHoghogh_Mabna_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                        End If
                                End Select
                            ElseIf CType(MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 1)(2 * i).ToString.Substring(0, 4), Double) > 1369 Then
                                Select Case F_MyResult.Rows(J)("CodePardakht")
                                    ' For years 1370 to 1387, the first group is HoghoghMabna and
                                    ' both AfzayeshSanavati codes, while the long list below makes
                                    ' up the second group.
                                    Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij
                                        Bedehi_Sal_Jari_New = Bedehi_Sal_Jari_New + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        Hoghogh_Mabna = Hoghogh_Mabna + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                                            Bedehi_Sal_Jari_Old = Bedehi_Sal_Jari_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                            Hoghogh_Mabna_Old = Hoghogh_Mabna_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                        End If
                                    Case ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.FogholadeSakhtiKar, ClsGlobal.CodePardakht.fogholadeJazb, ClsGlobal.CodePardakht.FogholAdeJazbModiran, ClsGlobal.CodePardakht.FogholAdeBarjestegi, ClsGlobal.CodePardakht.fogholAdeTadil, ClsGlobal.CodePardakht.FogholAdeVizheh, ClsGlobal.CodePardakht.TafavotTabiigh, ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, ClsGlobal.CodePardakht.HaghMasoliat, ClsGlobal.CodePardakht.MahrimiatRosta, ClsGlobal.CodePardakht.JazbManateghMahrom, ClsGlobal.CodePardakht.haghFani, ClsGlobal.CodePardakht.TarmimFogholAdeJazb, ClsGlobal.CodePardakht.FogholAdeEstesNai, ClsGlobal.CodePardakht.HaghSarparasti, ClsGlobal.CodePardakht.HadeaghlDaryafti, ClsGlobal.CodePardakht.FogholAdeNobatKari
                                        Bedehi_Sal_Jari_New = Bedehi_Sal_Jari_New + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        FHoghogh_Mabna = FHoghogh_Mabna + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                                            Bedehi_Sal_Jari_Old = Bedehi_Sal_Jari_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                            FHoghogh_Mabna_Old = FHoghogh_Mabna_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                        End If
                                End Select
                            ElseIf CType(MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 1)(2 * i).ToString.Substring(0, 4), Double) > 1350 Then
                                Select Case F_MyResult.Rows(J)("CodePardakht")
                                    ' For years 1351 to 1369, only HoghoghMabna counts, in the
                                    ' first group, and only FogholadeShoghl, in the second.
                                    Case ClsGlobal.CodePardakht.HoghoghMabna
                                        Bedehi_Sal_Jari_New = Bedehi_Sal_Jari_New + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        Hoghogh_Mabna = Hoghogh_Mabna + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                                            Bedehi_Sal_Jari_Old = Bedehi_Sal_Jari_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                            Hoghogh_Mabna_Old = Hoghogh_Mabna_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                        End If
                                    Case ClsGlobal.CodePardakht.FogholadeShoghl
                                        Bedehi_Sal_Jari_New = Bedehi_Sal_Jari_New + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        FHoghogh_Mabna = FHoghogh_Mabna + IIf(IsDBNull(F_MyResult.Rows(J)("FiNew")), 0, F_MyResult.Rows(J)("FiNew"))
                                        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                                            Bedehi_Sal_Jari_Old = Bedehi_Sal_Jari_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                            FHoghogh_Mabna_Old = FHoghogh_Mabna_Old + IIf(IsDBNull(F_MyResult.Rows(J)("FiOld")), 0, F_MyResult.Rows(J)("FiOld"))
                                        End If
                                End Select
                            End If
                        End If
                    Next
                    ' Writes this hokm's three totals: offset 26 gets the raw sums, offset 27 the
                    ' filtered Bedehi sums, and offset 28 the New minus Old difference in both
                    ' columns. With Bedehi_Sal_Jari_New 12000 and Bedehi_Sal_Jari_Old 9000, both
                    ' columns of offset 28 show 3000.
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 26)(2 * i) = Hoghogh_Sal_Jari
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 26)(2 * i + 1) = Hoghogh_Sal_Ghabl
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 26)("Sharh") = "جمع"

                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 27)(2 * i) = Bedehi_Sal_Jari_New
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 27)(2 * i + 1) = Bedehi_Sal_Jari_Old
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 28)(2 * i) = Bedehi_Sal_Jari_New - Bedehi_Sal_Jari_Old
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 28)(2 * i + 1) = Bedehi_Sal_Jari_New - Bedehi_Sal_Jari_Old

                    ' The label at offset 4 switches with the hokm's year: one literal text above
                    ' 1387, another otherwise. The year is read from the hokm row, so the label is
                    ' set even when the hokm has no items. The label belongs to the block, so the
                    ' last hokm written to a block decides it.
                    If CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) > 1387 Then

                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 4)("Sharh") = "حق شاغل"
                    Else
                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 4)("Sharh") = "افزایش سنواتی"
                    End If

                    ' The odd column of offset 4 is written only in _For_VaghfehKhedmati mode; in
                    ' other modes it is left as it was.
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 4)(2 * i) = FEzafe_Sanavati_Old
                    If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then
                        MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 4)(2 * i + 1) = FHaghShoghl_Old
                    End If

                    ' Offset 2 holds Goroh in the new column and Goroh_Past in the old column.
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 2)(2 * i) = MyView_TableHokm.Item(RowNum)("Goroh")
                    MyTableDetailVhagh.Rows(Math.Floor(RowNum / 8) * 29 + 2)(2 * i + 1) = MyView_TableHokm.Item(RowNum)("Goroh_Past")
                    ' Advances to the next slot and clears the display sums. Hoghogh_Mabna and its
                    ' relatives are kept until the monthly rows below have used them.
                    i += 1
                    Hoghogh_Sal_Jari = 0
                    Hoghogh_Sal_Ghabl = 0
                    Bedehi_Sal_Jari_New = 0
                    Bedehi_Sal_Jari_Old = 0
                    FEzafe_Sanavati_Old = 0
                    FHaghShoghl_Old = 0
                    ' Start of the span, taken from fixed positions of the DtEjra text: characters
                    ' 0 to 3, 5 and 6, and 8 and 9. They are converted implicitly to Integer. The
                    ' text must be at least ten characters long in that layout, or Substring
                    ' throws.
                    Year_Now = MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4)
                    Month_Now = MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2)
                    Day_Now = MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2)

                    ' Dates are compared as yyyymmdd integers. A hokm that begins before
                    ' TxtDtStart has its span start moved to TxtDtStart. For example, DtEjra
                    ' 1389/11/20 gives 13891120, which is below a start of 1390/01/01 (13900101),
                    ' so the start becomes year 1390, month 1, day 1.
                    If (((Year_Now * 10000) + (Month_Now * 100) + Day_Now) < (CType(TxtDtStart.Text.Substring(0, 4), Double) * 10000 + (CType(TxtDtStart.Text.Substring(5, 2), Double) * 100) + CType(TxtDtStart.Text.Substring(8, 2), Double))) Then
                        Year_Now = CInt(TxtDtStart.Text.Substring(0, 4))
                        Month_Now = CInt(TxtDtStart.Text.Substring(5, 2))
                        Day_Now = CInt(TxtDtStart.Text.Substring(8, 2))
                    End If
                    ' Day 31 in months 1 to 6 is treated as 30, so the first-month fraction (31 -
                    ' Day_Now) / 30 becomes 1/30 instead of 0. Day 31 in a later month is left as
                    ' it is.
                    Day_Now = CInt(IIf((Month_Now < 7) And (Day_Now = 31), 30, Day_Now))

                    ' Only a hokm dated strictly before TxtDtEnd produces monthly rows. A later
                    ' hokm goes to the Else branch, which only stores its RowNum in
                    ' PreRowIDTbHokm.
                    If CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + (CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100) + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double) < CType(TxtDtEnd.Text.Substring(0, 4), Double) * 10000 + (CType(TxtDtEnd.Text.Substring(5, 2), Double) * 100) + CType(TxtDtEnd.Text.Substring(8, 2), Double) Then
                        Dim DtEjra As String = String.Empty
                        ' The span ends at the following row's DtEjra, or at TxtDtEnd for the last
                        ' row. The following row is used whatever its State.
                        If (RowNum < MyView_TableHokm.Count - 1) Then
                            DtEjra = CStr(MyView_TableHokm.Item(RowNum + 1)("DtEjra"))
                        Else
                            DtEjra = TxtDtEnd.Text
                        End If

                        ' TmpYearNow, TmpMonthNow and TmpDayNow are the end of the span, parsed
                        ' from the same fixed positions as the start.
                        Dim TmpYearNow As Integer = CInt(DtEjra.Substring(0, 4))
                        Dim TmpMonthNow As Integer = CInt(DtEjra.Substring(5, 2))
                        Dim TmpDayNow As Integer = CInt(DtEjra.Substring(8, 2))

                        ' The same rule turns day 31 into 30 in months 1 to 6. Then a day of 1
                        ' becomes day 31 of the previous month, so the span stops before the next
                        ' hokm's first day. 1391/05/01 becomes 1391/04/31, and 1391/01/01 becomes
                        ' 1390/12/31, moving the year back.
                        TmpDayNow = CInt(IIf((TmpMonthNow < 7) And (TmpDayNow = 31), 30, TmpDayNow))

                        If (TmpDayNow = 1) Then
                            If (TmpMonthNow = 1) Then
                                TmpYearNow = TmpYearNow - 1
                                TmpMonthNow = 12
                                TmpDayNow = 31
                            Else
                                TmpMonthNow = TmpMonthNow - 1
                                TmpDayNow = 31
                            End If

                        End If

                        ' A hokm whose DtEjra text equals the end text writes no monthly rows. The
                        ' test compares the raw strings, before the day adjustments above.
                        If MyView_TableHokm.Item(RowNum)("DtEjra") <> DtEjra Then
                            ' DateEnd limits two columns: MostakhdemKosorCurrent and
                            ' FirstMogharari are filled only for months whose first day, as a
                            ' yyyymmdd number, is below DateEnd. It is read from TxtDtMoafiatKosor
                            ' unless that box is empty or trims to the literal pattern tested;
                            ' otherwise it keeps 19991230. With DateEnd 13920515, month 1392/05
                            ' (13920501) is filled, but 1392/06 (13920601) is not.
                            Dim DateEnd As Integer = 19991230
                            If ((TxtDtMoafiatKosor.Text <> String.Empty) And (TxtDtMoafiatKosor.Text <> "") And TxtDtMoafiatKosor.Text.Trim <> "1   /  /") Then
                                DateEnd = CInt(CType(TxtDtMoafiatKosor.Text.Substring(0, 4), Double) * 10000 + (CType(TxtDtMoafiatKosor.Text.Substring(5, 2), Double) * 100) + CType(TxtDtMoafiatKosor.Text.Substring(8, 2), Double))
                            End If
                            ' There are four cases by how far the span reaches: a later year, a
                            ' later month of the same year, a later day of the same month, or the
                            ' same day. Each case writes one objClsRizKosor row per month covered.
                            ' The Hoghogh column gets Hoghogh_Mabna minus Hoghogh_Mabna_Old and
                            ' the Mazaya column gets FHoghogh_Mabna minus FHoghogh_Mabna_Old,
                            ' prorated by days over a 30-day month.
                            If TmpYearNow <> Year_Now Then
                                ' The filter is set before any row is added for this hokm, so
                                ' MyView.Count = 1 at the first month means an earlier hokm
                                ' already wrote that year and month. In that case the amounts are
                                ' added into the existing row instead of creating a second one.
                                MyView.Table = objClsRizKosor
                                MyView.RowFilter = "Year_TbRizKosor=" & Year_Now & " and Month_TbRizKosor=" & Month_Now
                                ' The start year runs from Month_Now to month 12. The first month
                                ' is prorated by (31 - Day_Now) / 30, and the other months get the
                                ' full difference. With a difference of 3000 and Day_Now 11, the
                                ' first month gets Round(3000 * 20 / 30) = 2000.
                                For m As Integer = Month_Now To 12
                                    MyRowRizKosor = objClsRizKosor.NewRow
                                    MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                    MyRowRizKosor("Month_TbRizKosor") = m
                                    ' Every month row stores the hokm's own DtEjra as a yyyymmdd
                                    ' number, not the clamped start, so all rows from one hokm
                                    ' share one value; for example, 1390/02/15 becomes 13900215.
                                    MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)
                                    If m = Month_Now Then
                                        If MyView.Count = 1 Then
                                            ' When merging into an existing month row, the
                                            ' prorated amounts are added first. The 9 and 13.5
                                            ' percent columns are then recomputed on the new
                                            ' SumRowHoghoghMazaya total rather than added to. A
                                            ' total of 10000 gives 900 and 1350. FirstMogharari
                                            ' grows by this hokm's difference minus the previous
                                            ' hokm's difference.
                                            MyView.Item(0)("Hoghogh_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((31 - Day_Now) / 30), 0)
                                            MyView.Item(0)("Mazaya_TbRizKosor") = MyView.Item(0)("Mazaya_TbRizKosor") + Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((31 - Day_Now) / 30), 0)

                                            MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + MyView.Item(0)("Mazaya_TbRizKosor")

                                            If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                                MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                                MyView.Item(0)("FirstMogharari_TbRizKosor") = MyView.Item(0)("FirstMogharari_TbRizKosor") + ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))

                                            End If

                                            MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                            MyView.Item(0)("SumMashmolKosor_TbRizKosor") = MyView.Item(0)("SumMashmolKosor_TbRizKosor") + Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((31 - Day_Now) / 30), 0) + Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((31 - Day_Now) / 30), 0)

                                            MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                            MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                            ' SumAllRow is the sum of the two Mostakhdem columns,
                                            ' the two Karfarma columns, FirstMogharari and the two
                                            ' TOneM72 columns. It is recomputed after each change
                                            ' so it matches them.
                                            MyView.Item(0)("SumAllRow_TbRizKosor") = MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") + MyView.Item(0)("MostakhdemKosorLast_TbRizKosor") + MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") + MyView.Item(0)("KarfarmaKosorLast_TbRizKosor") + MyView.Item(0)("FirstMogharari_TbRizKosor") + MyView.Item(0)("TOneM72Current_TbRizKosor") + MyView.Item(0)("TOneM72KosorLast_TbRizKosor")

                                            ' AcceptChanges commits every pending change in the
                                            ' table, including rows added so far, which then count
                                            ' as unchanged. A later Delete on such a row marks it
                                            ' Deleted rather than removing it from the table.
                                            objClsRizKosor.AcceptChanges()
                                        Else
                                            ' No row exists for this month yet, so a new one gets
                                            ' the prorated amounts. FirstMogharari is set only
                                            ' when the month is the hokm's own year and month. If
                                            ' the span start was moved to TxtDtStart in another
                                            ' month, the column is left unset.
                                            MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((31 - Day_Now) / 30), 0)
                                            MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((31 - Day_Now) / 30), 0)
                                            MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")

                                            If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                                MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (m = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                                    ' FirstMogharari is this hokm's difference minus the
                                                    ' previous hokm's difference, over both groups. With
                                                    ' a current difference of 5000 and a previous one of
                                                    ' 4000, it is 1000.
                                                    MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                                End If
                                            End If


                                            MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            ' The 13.5 percent column is computed whatever DateEnd
                                            ' is, while the 9 percent column is filled only for
                                            ' months before DateEnd. The two Last columns start at
                                            ' 0 on a new row.
                                            MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0

                                            MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                            MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                            MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                            MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                            objClsRizKosor.Rows.Add(MyRowRizKosor)
                                        End If
                                    Else
                                        ' The remaining months of the start year get the whole
                                        ' monthly difference, and no FirstMogharari is written for
                                        ' them.
                                        MyRowRizKosor("Hoghogh_TbRizKosor") = Hoghogh_Mabna - Hoghogh_Mabna_Old
                                        MyRowRizKosor("Mazaya_TbRizKosor") = FHoghogh_Mabna - FHoghogh_Mabna_Old

                                        MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(MyRowRizKosor("Hoghogh_TbRizKosor")) + CLng(MyRowRizKosor("Mazaya_TbRizKosor"))

                                        If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                            ' For a month on or after DateEnd,
                                            ' MostakhdemKosorCurrent stays unset on this new row,
                                            ' while the Karfarma column is still filled.
                                            MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                        End If
                                        MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        MyRowRizKosor("SumMashmolKosor_TbRizKosor") = (Hoghogh_Mabna - Hoghogh_Mabna_Old) + (FHoghogh_Mabna - FHoghogh_Mabna_Old)

                                        MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                        objClsRizKosor.Rows.Add(MyRowRizKosor)
                                    End If
                                Next
                                ' From here on, the _Prev values equal the current totals, so any
                                ' FirstMogharari computed later in this span works out to 0.
                                ' Setting Month_Now to 1 makes the following years start in month
                                ' 1.
                                Hoghogh_Mogharari_Prev = Hoghogh_Mabna
                                Hoghogh_Mogharari_Prev_Old = Hoghogh_Mabna_Old
                                FHoghogh_Mogharari_Prev = FHoghogh_Mabna
                                FHoghogh_Mogharari_Prev_Old = FHoghogh_Mabna_Old
                                Month_Now = 1

                                ' Each whole year strictly between the start year and the end year
                                ' gets twelve rows at the full difference. Year_Now steps with iy,
                                ' so after the extra increment below it equals TmpYearNow. From
                                ' 1390 to an end in 1393, the loop fills 1391 and 1392, then
                                ' Year_Now becomes 1393. When the end is the next year, the loop
                                ' does not run.
                                For iy As Integer = Year_Now + 1 To TmpYearNow - 1

                                    For m As Integer = Month_Now To 12
                                        MyRowRizKosor = objClsRizKosor.NewRow
                                        MyRowRizKosor("Year_TbRizKosor") = iy
                                        MyRowRizKosor("Month_TbRizKosor") = m
                                        MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)
                                        MyRowRizKosor("Hoghogh_TbRizKosor") = Hoghogh_Mabna - Hoghogh_Mabna_Old
                                        MyRowRizKosor("Mazaya_TbRizKosor") = FHoghogh_Mabna - FHoghogh_Mabna_Old
                                        MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")

                                        If (DateEnd > (iy * 10000 + m * 100 + 1)) Then
                                            MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                            If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (m = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                                MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                            End If
                                        End If
                                        MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                        MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("SumMashmolKosor_TbRizKosor") = (Hoghogh_Mabna - Hoghogh_Mabna_Old) + (FHoghogh_Mabna - FHoghogh_Mabna_Old)
                                        MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                        objClsRizKosor.Rows.Add(MyRowRizKosor)
                                    Next
                                    Year_Now += 1
                                Next
                                Year_Now += 1
                                ' The end year gets months 1 to TmpMonthNow, and the last of them
                                ' is prorated by TmpDayNow / 30. Day 31, or day 29 of month 12,
                                ' counts as a full 30. An end of 1393/03/15 gives months 1 and 2
                                ' in full and month 3 at half.
                                If ((TmpMonthNow > 1) Or (TmpMonthNow = 1 And TmpDayNow <> 1)) And (Year_Now <= TmpYearNow) Then
                                    For m As Integer = 1 To TmpMonthNow
                                        MyRowRizKosor = objClsRizKosor.NewRow
                                        MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                        MyRowRizKosor("Month_TbRizKosor") = m
                                        MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)

                                        If m = TmpMonthNow Then
                                            MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * (IIf((TmpDayNow = 31) Or ((TmpDayNow = 29) And (TmpMonthNow = 12)), 30, TmpDayNow) / 30), 0)
                                            MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * (IIf((TmpDayNow = 31) Or ((TmpDayNow = 29) And (TmpMonthNow = 12)), 30, TmpDayNow) / 30), 0)
                                        Else
                                            MyRowRizKosor("Hoghogh_TbRizKosor") = Hoghogh_Mabna - Hoghogh_Mabna_Old
                                            MyRowRizKosor("Mazaya_TbRizKosor") = FHoghogh_Mabna - FHoghogh_Mabna_Old
                                        End If
                                        MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")

                                        If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                            MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                            If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (m = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                                MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                            End If
                                        End If
                                        MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                        MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                        MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                        objClsRizKosor.Rows.Add(MyRowRizKosor)
                                    Next
                                End If

                            ElseIf TmpMonthNow <> Month_Now Then
                                ' Same year, later month: months Month_Now to TmpMonthNow are
                                ' written. The first month is prorated by (31 - Day_Now) / 30 with
                                ' day 31 counted as 30, middle months get the full difference, and
                                ' the last is prorated by (TmpDayNow - 1) / 30. With TmpDayNow 31,
                                ' from a next hokm starting on day 1, the last month takes 30/30.
                                MyView.Table = objClsRizKosor
                                MyView.RowFilter = "Year_TbRizKosor=" & Year_Now & " and Month_TbRizKosor=" & Month_Now
                                For m As Integer = Month_Now To TmpMonthNow
                                    MyRowRizKosor = objClsRizKosor.NewRow
                                    MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                    MyRowRizKosor("Month_TbRizKosor") = m
                                    MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)


                                    If m = Month_Now Then
                                        If (MyView.Count = 1) Then
                                            ' When a row for this month already exists and the
                                            ' span begins on TxtDtStart's month and day, this case
                                            ' adds a row for the month prorated by (TmpDayNow -
                                            ' Day_Now) / 30 rather than merging into the existing
                                            ' row.
                                            If m = CType(TxtDtStart.Text.Substring(5, 2), Double) And Day_Now = CType(TxtDtStart.Text.Substring(8, 2), Double) Then
                                                MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((TmpDayNow - Day_Now) / 30), 0)
                                                MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((TmpDayNow - Day_Now) / 30), 0)

                                                MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(MyRowRizKosor("Hoghogh_TbRizKosor")) + CLng(MyRowRizKosor("Mazaya_TbRizKosor"))


                                                If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                                    MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (m = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                                        MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                                    End If
                                                End If
                                                MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)

                                                MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                                MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                                MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                                MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                                objClsRizKosor.Rows.Add(MyRowRizKosor)
                                            Else

                                                ' When merging into the existing month row, the same
                                                ' fraction as a new first month applies, with day 31
                                                ' capped at 30. The percentage columns are then
                                                ' recomputed on the combined total, as in the
                                                ' year-crossing case.
                                                MyView.Item(0)("Hoghogh_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((31 - IIf(Day_Now = 31, 30, Day_Now)) / 30), 0)
                                                MyView.Item(0)("Mazaya_TbRizKosor") = MyView.Item(0)("Mazaya_TbRizKosor") + Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((31 - IIf(Day_Now = 31, 30, Day_Now)) / 30), 0)

                                                MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + MyView.Item(0)("Mazaya_TbRizKosor")

                                                If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                                    MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    MyView.Item(0)("FirstMogharari_TbRizKosor") = MyView.Item(0)("FirstMogharari_TbRizKosor") + ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                                End If
                                                MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)


                                                MyView.Item(0)("SumMashmolKosor_TbRizKosor") = MyView.Item(0)("SumMashmolKosor_TbRizKosor") + Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((31 - IIf(Day_Now = 31, 30, Day_Now)) / 30), 0) + Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((31 - IIf(Day_Now = 31, 30, Day_Now)) / 30), 0)
                                                MyView.Item(0)("TOneM72Current_TbRizKosor") = 0
                                                MyView.Item(0)("TOneM72KosorLast_TbRizKosor") = 0

                                                MyView.Item(0)("SumAllRow_TbRizKosor") = MyView.Item(0)("MostakhdemKosorLast_TbRizKosor") + MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") + MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") + MyView.Item(0)("KarfarmaKosorLast_TbRizKosor") + MyView.Item(0)("FirstMogharari_TbRizKosor") + MyView.Item(0)("TOneM72Current_TbRizKosor") + MyView.Item(0)("TOneM72KosorLast_TbRizKosor")

                                                objClsRizKosor.AcceptChanges()
                                            End If
                                        Else
                                            ' With no row yet for this month, a new one gets the
                                            ' prorated first-month amounts.
                                            MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((31 - IIf(Day_Now = 31, 30, Day_Now)) / 30), 0)
                                            MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((31 - IIf(Day_Now = 31, 30, Day_Now)) / 30), 0)

                                            MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(MyRowRizKosor("Hoghogh_TbRizKosor")) + CLng(MyRowRizKosor("Mazaya_TbRizKosor"))

                                            If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                                MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (m = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                                    ' This FirstMogharari grouping differs from the
                                                    ' other cases, but it expands to the same value:
                                                    ' current difference minus previous difference, over
                                                    ' both groups.
                                                    MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mogharari_Prev) - (Hoghogh_Mabna_Old - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mogharari_Prev) - (FHoghogh_Mabna_Old - FHoghogh_Mogharari_Prev_Old))
                                                End If
                                            End If

                                            MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0

                                            MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                            MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                            MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                            MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                            objClsRizKosor.Rows.Add(MyRowRizKosor)
                                        End If

                                    Else
                                        ' The last month of the span takes (TmpDayNow - 1) / 30 of
                                        ' the difference; months before it get the full amount,
                                        ' and SumMashmolKosor follows the same split.
                                        If m = TmpMonthNow Then
                                            MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((TmpDayNow - 1) / 30), 0)
                                            MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((TmpDayNow - 1) / 30), 0)
                                            MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                        Else
                                            MyRowRizKosor("Hoghogh_TbRizKosor") = Hoghogh_Mabna - Hoghogh_Mabna_Old
                                            MyRowRizKosor("Mazaya_TbRizKosor") = FHoghogh_Mabna - FHoghogh_Mabna_Old
                                            MyRowRizKosor("SumMashmolKosor_TbRizKosor") = (Hoghogh_Mabna - Hoghogh_Mabna_Old) + (FHoghogh_Mabna - FHoghogh_Mabna_Old)
                                        End If
                                        MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")

                                        If (DateEnd > (Year_Now * 10000 + m * 100 + 1)) Then
                                            MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                        End If
                                        MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0

                                        MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                        MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        objClsRizKosor.Rows.Add(MyRowRizKosor)

                                    End If

                                Next
                            ElseIf TmpDayNow <> Day_Now Then
                                ' Same month, later day: a single month gets (TmpDayNow - Day_Now)
                                ' / 30 of the difference. From day 10 to day 25 that is 15/30, so
                                ' 3000 becomes 1500. Here the DateEnd test compares against
                                ' Day_Now rather than day 1 of the month.
                                MyView.Table = objClsRizKosor
                                MyView.RowFilter = "Year_TbRizKosor=" & Year_Now & " and Month_TbRizKosor=" & Month_Now
                                If (MyView.Count = 1) Then
                                    MyRowRizKosor = objClsRizKosor.NewRow
                                    MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                    MyRowRizKosor("Month_TbRizKosor") = Month_Now
                                    MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)
                                    MyView.Item(0)("Hoghogh_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((TmpDayNow - Day_Now) / 30))
                                    MyView.Item(0)("Mazaya_TbRizKosor") = MyView.Item(0)("Mazaya_TbRizKosor") + Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((TmpDayNow - Day_Now) / 30))

                                    MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + MyView.Item(0)("Mazaya_TbRizKosor")

                                    If (DateEnd > (Year_Now * 10000 + Month_Now * 100 + Day_Now)) Then
                                        MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                        MyView.Item(0)("FirstMogharari_TbRizKosor") = MyView.Item(0)("FirstMogharari_TbRizKosor") + ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                    End If
                                    MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)

                                    MyView.Item(0)("SumMashmolKosor_TbRizKosor") = MyView.Item(0)("SumMashmolKosor_TbRizKosor") + Math.Round(((Hoghogh_Mabna - Hoghogh_Mabna_Old) + (FHoghogh_Mabna - FHoghogh_Mabna_Old)) * ((TmpDayNow - Day_Now) / 30))
                                    MyView.Item(0)("TOneM72Current_TbRizKosor") = 0
                                    MyView.Item(0)("TOneM72KosorLast_TbRizKosor") = 0

                                    MyView.Item(0)("SumAllRow_TbRizKosor") = MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") + MyView.Item(0)("MostakhdemKosorLast_TbRizKosor") + MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") + MyView.Item(0)("KarfarmaKosorLast_TbRizKosor") + MyView.Item(0)("FirstMogharari_TbRizKosor") + MyView.Item(0)("TOneM72Current_TbRizKosor") + MyView.Item(0)("TOneM72KosorLast_TbRizKosor")
                                    objClsRizKosor.AcceptChanges()
                                Else
                                    MyRowRizKosor = objClsRizKosor.NewRow
                                    MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                    MyRowRizKosor("Month_TbRizKosor") = Month_Now
                                    MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)
                                    MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((TmpDayNow - Day_Now) / 30), 0)
                                    MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((TmpDayNow - Day_Now) / 30), 0)

                                    MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                    If (DateEnd > (Year_Now * 10000 + Month_Now * 100 + Day_Now)) Then
                                        MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                        If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (Month_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                            MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                        End If
                                    End If
                                    MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0

                                    MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                    MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                    MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                    MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                    MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                    MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                    objClsRizKosor.Rows.Add(MyRowRizKosor)
                                End If
                            Else
                                ' Same year, month and day: the fraction (TmpDayNow - Day_Now + 1)
                                ' / 30 is 1/30, since the two days are equal. A difference of 3000
                                ' adds 100 to the month.
                                MyView.Table = objClsRizKosor
                                MyView.RowFilter = "Year_TbRizKosor=" & Year_Now & " and Month_TbRizKosor=" & Month_Now
                                If (MyView.Count = 1) Then
                                    MyRowRizKosor = objClsRizKosor.NewRow
                                    MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                    MyRowRizKosor("Month_TbRizKosor") = Month_Now
                                    MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)
                                    MyView.Item(0)("Hoghogh_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((TmpDayNow - Day_Now + 1) / 30))
                                    MyView.Item(0)("Mazaya_TbRizKosor") = MyView.Item(0)("Mazaya_TbRizKosor") + Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((TmpDayNow - Day_Now + 1) / 30))

                                    MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") = MyView.Item(0)("Hoghogh_TbRizKosor") + MyView.Item(0)("Mazaya_TbRizKosor")

                                    If (DateEnd > (Year_Now * 10000 + Month_Now * 100 + Day_Now)) Then
                                        MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                        MyView.Item(0)("FirstMogharari_TbRizKosor") = MyView.Item(0)("FirstMogharari_TbRizKosor") + ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                    End If
                                    MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyView.Item(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)

                                    MyView.Item(0)("SumMashmolKosor_TbRizKosor") = MyView.Item(0)("SumMashmolKosor_TbRizKosor") + Math.Round(((Hoghogh_Mabna - Hoghogh_Mabna_Old) + (FHoghogh_Mabna - FHoghogh_Mabna_Old)) * ((TmpDayNow - Day_Now + 1) / 30))
                                    MyView.Item(0)("TOneM72Current_TbRizKosor") = 0
                                    MyView.Item(0)("TOneM72KosorLast_TbRizKosor") = 0

                                    MyView.Item(0)("SumAllRow_TbRizKosor") = MyView.Item(0)("MostakhdemKosorCurrent_TbRizKosor") + MyView.Item(0)("MostakhdemKosorLast_TbRizKosor") + MyView.Item(0)("KarfarmaKosorCurrent_TbRizKosor") + MyView.Item(0)("KarfarmaKosorLast_TbRizKosor") + MyView.Item(0)("FirstMogharari_TbRizKosor") + MyView.Item(0)("TOneM72Current_TbRizKosor") + MyView.Item(0)("TOneM72KosorLast_TbRizKosor")
                                    objClsRizKosor.AcceptChanges()
                                Else
                                    MyRowRizKosor = objClsRizKosor.NewRow
                                    MyRowRizKosor("Year_TbRizKosor") = Year_Now
                                    MyRowRizKosor("Month_TbRizKosor") = Month_Now
                                    MyRowRizKosor("DtEjra") = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double) * 10000 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double) * 100 + CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(8, 2), Double)
                                    MyRowRizKosor("Hoghogh_TbRizKosor") = Math.Round((Hoghogh_Mabna - Hoghogh_Mabna_Old) * ((TmpDayNow - Day_Now + 1) / 30), 0)
                                    MyRowRizKosor("Mazaya_TbRizKosor") = Math.Round((FHoghogh_Mabna - FHoghogh_Mabna_Old) * ((TmpDayNow - Day_Now + 1) / 30), 0)

                                    MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                    If (DateEnd > (Year_Now * 10000 + Month_Now * 100 + Day_Now)) Then
                                        MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                        If (Year_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(0, 4), Double)) And (Month_Now = CType(MyView_TableHokm.Item(RowNum)("DtEjra").ToString.Substring(5, 2), Double)) Then
                                            MyRowRizKosor("FirstMogharari_TbRizKosor") = ((Hoghogh_Mabna - Hoghogh_Mabna_Old) - (Hoghogh_Mogharari_Prev - Hoghogh_Mogharari_Prev_Old)) + ((FHoghogh_Mabna - FHoghogh_Mabna_Old) - (FHoghogh_Mogharari_Prev - FHoghogh_Mogharari_Prev_Old))
                                        End If
                                    End If
                                    MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0

                                    MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(MyRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                    MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                    MyRowRizKosor("SumMashmolKosor_TbRizKosor") = MyRowRizKosor("Hoghogh_TbRizKosor") + MyRowRizKosor("Mazaya_TbRizKosor")
                                    MyRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                    MyRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0

                                    MyRowRizKosor("SumAllRow_TbRizKosor") = MyRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + MyRowRizKosor("MostakhdemKosorLast_TbRizKosor") + MyRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + MyRowRizKosor("KarfarmaKosorLast_TbRizKosor") + MyRowRizKosor("FirstMogharari_TbRizKosor") + MyRowRizKosor("TOneM72Current_TbRizKosor") + MyRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                    objClsRizKosor.Rows.Add(MyRowRizKosor)
                                End If
                            End If
                        End If
                        ' -1 marks a hokm dated before TxtDtEnd; a hokm dated on or after it
                        ' stores its RowNum.
                        PreRowIDTbHokm = -1
                    Else
                        PreRowIDTbHokm = RowNum
                    End If
                    ' This hokm's totals are carried forward as the _Prev values for the next new
                    ' hokm's FirstMogharari, and the accumulators are cleared so the next hokm
                    ' starts from zero. This also runs for hokms on or after TxtDtEnd, so they
                    ' still become the base for the next comparison.
                    Hoghogh_Mogharari_Prev = Hoghogh_Mabna
                    Hoghogh_Mogharari_Prev_Old = Hoghogh_Mabna_Old
                    FHoghogh_Mogharari_Prev = FHoghogh_Mabna
                    FHoghogh_Mogharari_Prev_Old = FHoghogh_Mabna_Old
                    FHoghogh_Mabna = 0
                    FHoghogh_Mabna_Old = 0
                    Hoghogh_Mabna = 0
                    Hoghogh_Mabna_Old = 0
                End If

            Next RowNum


            ' Removes every month row before TxtDtStart's year and month. A start of 1390/04/10
            ' drops all rows of years below 1390 and months 1 to 3 of 1390. Each Delete takes the
            ' row out of the view's current rows, so Count falls until the loop ends.
            MyView.Table = objClsRizKosor
            MyView.RowFilter = "Year_TbRizKosor<" & CInt(TxtDtStart.Text.Substring(0, 4)).ToString & " or ( Year_TbRizKosor=" & CInt(TxtDtStart.Text.Substring(0, 4)).ToString & " and Month_TbRizKosor<" & CInt(TxtDtStart.Text.Substring(5, 2)).ToString & ")"

            While MyView.Count <> 0
                MyView.Delete(0)
            End While
            ' Sorting by year and month makes Item(0) the earliest row and the last item the
            ' latest. The padding rows added below carry only Year_TbRizKosor and
            ' Month_TbRizKosor, so the first and last years show twelve months.
            MyView.Table = objClsRizKosor
            MyView.RowFilter = ""
            MyView.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "
            If (objClsRizKosor.Rows.Count <> 0) Then
                ' The For limit is evaluated once, so rows added inside the loop do not change it.
                ' An earliest month of 4 adds months 1 to 3 of that year.
                For m As Integer = 1 To MyView.Item(0)("Month_TbRizKosor") - 1
                    MyRowRizKosor = objClsRizKosor.NewRow
                    MyRowRizKosor("Year_TbRizKosor") = MyView.Item(0)("Year_TbRizKosor")
                    MyRowRizKosor("Month_TbRizKosor") = m
                    objClsRizKosor.Rows.Add(MyRowRizKosor)
                Next
                MyView.Table = objClsRizKosor
                MyView.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "
                ' After the first padding, the sorted view's last item is still the latest month,
                ' since the new rows all come before it. Months after it, up to 12, get empty rows
                ' in the same year; Item(Count - 1) is read again on each pass and stays in that
                ' year.
                For m As Integer = MyView.Item(MyView.Count - 1)("Month_TbRizKosor") + 1 To 12
                    MyRowRizKosor = objClsRizKosor.NewRow
                    MyRowRizKosor("Year_TbRizKosor") = MyView.Item(MyView.Count - 1)("Year_TbRizKosor")
                    MyRowRizKosor("Month_TbRizKosor") = m
                    objClsRizKosor.Rows.Add(MyRowRizKosor)
                Next
            End If
            MyView.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "
            ' The new view is bound only when the grid currently shows no rows. If it already
            ' shows rows, it keeps its old view, and the table built here is reachable only
            ' through objClsRizKosor. Reading DataSource as a DataView relies on late binding and
            ' fails if DataSource holds another type.
            Dim Myview_GridRiz As New DataView
            Myview_GridRiz = GrdInfoRizKosor.DataSource
            If (Myview_GridRiz.Count = 0) Then
                GrdInfoRizKosor.DataSource = MyView
            End If
            GrdInfoRizKosor.Refresh()
            'End Riz Kosor
        ElseIf (_Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_BedehiKosor) Then


        End If

    End Sub
#End Region
End Class
