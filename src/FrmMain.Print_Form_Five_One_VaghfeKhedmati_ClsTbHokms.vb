' Builds and shows three related reports for the orders in the given table. The first is a grid
' that compares new and old amounts per payment code. The second is a month-by-month table of
' deduction amounts, and the third is a twenty-row summary form. The single method first lays out
' labelled empty grid rows, then fills them from each New order's items and spreads that order's
' monthly amounts over the months up to the start date of the following row. A later pass over the
' monthly rows derives first-month amounts and pads the first and last years to twelve months. It
' also sums three columns into the summary form, and the reports are then shown one after another
' in one reused viewer form.
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order table's rows must carry at least Id_TbHokms, Id_TbPrs, State, TypeHokm, DtEjra,
    ''' Goroh and Goroh_Past. Each row's period is taken to end where the following row begins, so
    ''' the monthly figures follow the row order of the table. Any exception is caught at the end
    ''' and shown in a message box rather than passed to the caller. That includes a date string too
    ''' short to cut into year, month and day.
    ''' </summary>
    Public Sub _Print_Form_Five_One_VaghfeKhedmati(ByVal _Var_ClsTbHokms As ClsTbHokms, ByVal objClsTbDetailFormFiveOneData As ClsTbDetailFormFiveOneData)
        Try
            ' Tmr_CheckDate is halted for the whole build and print sequence. The Finally block
            ' restarts it whether the reports were shown or an exception ended the work early.
            Tmr_CheckDate.Stop()
            ' The header table holds a single row. For the order in slot C, column 2*C receives
            ' the order type text and column 2*C+1 the start date, so eight slots fill sixteen
            ' columns.
            Dim objClsHdrVagh As New ClsHdrVagh
            Dim NewRowHdrVagh As DataRow = objClsHdrVagh.NewRow
            objClsHdrVagh.Rows.Add(NewRowHdrVagh)
            ' The detail table is the grid behind the first report. It is made of blocks of 29
            ' rows, one block per group of eight table rows. Each order owns a pair of columns,
            ' 2*C for new amounts and 2*C+1 for old amounts, and the Sharh column carries the row
            ' label.
            Dim objClsDetailVagh As New ClsDetailVagh
            Dim NewRowDetailVagh As DataRow = objClsDetailVagh.NewRow
            ' C is the column-pair slot of the current New order and stays in the range 0 to 7. It
            ' advances only after an order whose State is New has been written, so rows in other
            ' states take no columns.
            Dim C As Integer = 0
            ' These are per-order totals over every item. SumHoghogh adds each non-null FiNew and
            ' SumMazaya each non-null FiOld, whatever the payment code. Both feed the totals row
            ' of the block and are zeroed once the order has been written.
            Dim SumHoghogh As Long = 0
            Dim SumMazaya As Long = 0
            ' These are per-order totals of FiNew and FiOld for the two yearly increment codes
            ' only. Those codes have no row of their own in the routing below and appear solely
            ' through these sums, at offset 4 of the block.
            Dim SumAfzayashSanavatmazayaFiNew As Long = 0
            Dim SumAfzayashSanavatmazayaFiOld As Long = 0
            ' These are per-order totals of the items counted toward deductions, chosen by payment
            ' code and by the year part of the start date. They fill offsets 27 and 28 of the
            ' block and are reset with the other per-order sums.
            Dim SumAfzayashSanavatHoghoghFiNew As Long = 0
            Dim SumAfzayashSanavatHoghoghFiOld As Long = 0
            ' The same counted items are split here into a salary part and a benefits part. Unlike
            ' the sums above, these are not cleared when the order's columns are finished, because
            ' the monthly-row code that follows reads their FiNew halves. They are zeroed only
            ' after those monthly rows are built.
            Dim HoghoghFiNew As Long = 0
            Dim HoghoghFiOld As Long = 0
            Dim MazayaFiNew As Long = 0
            Dim MazayaFiOld As Long = 0
            Dim MaghadirIndex As Integer = -1
            ' The monthly deduction table holds one row per year and month. Each row carries the
            ' prorated salary and benefits, the 9 and 13.5 percent shares, a first-month amount
            ' and a row total. After sorting it becomes the source of the second report through
            ' dvMain.
            Dim objClsTbRizKosorView As New ClsTbRizKosorView
            Dim NewRowRizKosor As DataRow = objClsTbRizKosorView.NewRow
            ' The summary-form table gets twenty labelled rows in the first pass. Its rows 15 to
            ' 17 later receive sums taken from the monthly table.
            Dim objClsTbDetailFormFiveOneView As New ClsTbDetailFormFiveOneView
            Dim NewRowDetailFormFiveOneView As DataRow = objClsTbDetailFormFiveOneView.NewRow
            ' This first pass lays out Floor(count / 8) + 1 blocks of 29 rows, counting every row
            ' of the order table, not just New ones. For example, 10 rows give Floor(1.25) = 1, so
            ' j runs from 0 to 1 and 58 detail rows are made. Eight rows also give two blocks, the
            ' second holding only labels.
            For j As Integer = 0 To Math.Floor(_Var_ClsTbHokms.Rows.Count / 8)
                ' Each K value labels one row of the block. Offsets 0 to 2 hold type, date and
                ' group, offsets 3 to 25 one payment code or group of codes each, and offsets 26
                ' to 28 the totals, the counted amount and the difference. The second pass writes
                ' to these rows by the same fixed offsets, so adding or moving a label means
                ' changing the offsets there too.
                For K As Integer = 0 To 28
                    Select Case K
                        Case 0
                            NewRowDetailVagh("Sharh") = "نوع حکم"
                            ' The summary-form label is chosen in the same Select Case. That row
                            ' is only kept for the first block and the first twenty K values, as
                            ' the check after the switch decides.
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "حقوق ثابت"
                        Case 1
                            NewRowDetailVagh("Sharh") = "تاریخ اجرای حکم"
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "تفاوت تطبیق"
                        Case 2
                            NewRowDetailVagh("Sharh") = "گروه/طبقه شغلی"
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "فوق العاده ایثارگری"
                        Case 3
                            ' Labels for rows that group several codes are built from each code's
                            ' display name, joined with "/".
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghMabna) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShoghl)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "فوق العاده نشان های دولتی"
                        Case 4
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShaghel)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "خدمت در مناطق جنگ زده"
                        Case 5
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeShoghl)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "فوق العاده سختی کار و کار در محیط غیر متعارف"
                        Case 6
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeSakhtiKar)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "فوق العاده شغل مشاغل تخصصی"
                        Case 7
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.mahromiat_Az_Tashilat) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "فوق العاده ویژه"
                        Case 8
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.MahrimiatRosta)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "سایر مزایای مشمول برداشت کسور"
                        Case 9
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Badi_Ab_O_Hava)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "جمع حقوق و مزایای مشمول برداشت کسور"
                        Case 10
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeBarjestegi) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "تفکیک حقوق و مزایا بر اساس نوع محاسبه کسور"
                        Case 11
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AeleMandi)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "حقوق و مزایای کارکنان مازاد بر سی سال"
                        Case 12
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.olad)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "حقوق و مزایای خدمت نیمه وقت بانوان"
                        Case 13
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HadeaghlDaryafti)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "حقوق و مزایای سایر کارکنان"
                        Case 14
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghMasoliat) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeModiriat)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "کسور بازنشستگی"
                        Case 15
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeJazbModiran) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeJazb) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "مقرری ماه اول"
                        Case 16
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.KomakHazineMaskan) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeIsargari)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "کسور بازنشستگی سهم کارمند 9 %"
                        Case 17
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholAdeTadil) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "کسور بازنشستگی سهم کارفرما 5/13 %"
                        Case 18
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeVizheh)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "اقساط کسور خدمت غیررسمی"
                        Case 19
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.JazbManateghMahrom) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeIsargariMade51)
                            NewRowDetailFormFiveOneView("Name_TbDetailFormFiveOne") = "سایر"
                        Case 20
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98)
                        Case 21
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeEstesNai) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbigh)
                        Case 22
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tarmim)
                        Case 23
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeTakhassosi)
                        Case 24
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeKhas)
                        Case 25
                            NewRowDetailVagh("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati)
                        Case 26
                            NewRowDetailVagh("Sharh") = "جمع"
                        Case 27
                            NewRowDetailVagh("Sharh") = "مجموع مشمول کسور"
                        Case 28
                            NewRowDetailVagh("Sharh") = "اختلاف کسور"
                    End Select

                    ' A DataRow can belong to a table only once, so a fresh row is created for the
                    ' next K after the filled one is added. Adding the same row object a second
                    ' time would raise an exception.
                    objClsDetailVagh.Rows.Add(NewRowDetailVagh)
                    NewRowDetailVagh = objClsDetailVagh.NewRow
                    ' Summary-form rows are kept only for K below 20 and only in the first block.
                    ' That table therefore ends with exactly twenty rows (indexes 0 to 19),
                    ' whatever the number of orders.
                    If K < 20 And j = 0 Then
                        objClsTbDetailFormFiveOneView.Rows.Add(NewRowDetailFormFiveOneView)
                        NewRowDetailFormFiveOneView = objClsTbDetailFormFiveOneView.NewRow
                    End If
                Next
            Next
            ' dvMain is one DataView reused throughout. It first serves as a filtered lookup of an
            ' already existing month row, then as the sorted data source of the monthly report.
            Dim dvMain As New DataView
            ' In this second pass every row of the order table is visited, but only rows whose
            ' State equals the New constant are laid into columns and spread over months. The
            ' block index is still computed from the row position j, not from the count of New
            ' orders.
            For j As Integer = 0 To _Var_ClsTbHokms.Rows.Count - 1
                If _Var_ClsTbHokms.Rows(j)("State") = ClsGlobal._StateHokm._New Then
                    ' After eight New orders the slot wraps back to 0, so the ninth New order
                    ' writes to columns 0 and 1 again. For example, C = 8 becomes 0, while the C =
                    ' 0 of the very first order is left as it is.
                    If C Mod 8 = 0 And C <> 0 Then
                        C = 0
                    End If

                    ' The order's items are fetched by the order's id through the item search.
                    ' Each item carries a CodePardakht with FiNew and FiOld amounts.
                    Dim objClsTbItemHokmInfoTable As New ClsTbItemHokm.InfoTable
                    objClsTbItemHokmInfoTable._ID_TbHokm = CType(_Var_ClsTbHokms.Rows(j)("Id_TbHokms"), Long)
                    Dim objClsTbItemHokmData As ClsTbItemHokm
                    objClsTbItemHokmData = New ClsTbItemHokmAccess()._Search(objClsTbItemHokmInfoTable, ClsGlobal._TypeDataBase.None, "", Nothing)
                    ' The header row stores the type text in the even column and the start date in
                    ' the odd one. In the detail grid, by contrast, both columns of a pair hold
                    ' the same type and the same date.
                    NewRowHdrVagh((2 * C) + 1) = _Var_ClsTbHokms.Rows(j)("DtEjra")
                    NewRowHdrVagh(2 * C) = ClsGlobal.GetString_TypeHokm(_Var_ClsTbHokms.Rows(j)("TypeHokm"))
                    For i As Integer = 0 To objClsTbItemHokmData.Rows.Count - 1
                        ' Math.Floor(j / 8) * 29 is the first row of the order's block. For j = 10
                        ' it is 29, so the type and date land in rows 29 and 30. These writes sit
                        ' inside the item loop, so an order with no items leaves its type and date
                        ' cells empty and also skips the date-based bracket check below.
                        objClsDetailVagh.Rows(Math.Floor(j / 8) * 29)((2 * C)) = ClsGlobal.GetString_TypeHokm(_Var_ClsTbHokms.Rows(j)("TypeHokm"))
                        objClsDetailVagh.Rows(Math.Floor(j / 8) * 29)(((2 * C) + 1)) = objClsDetailVagh.Rows(Math.Floor(j / 8) * 29)((2 * C))

                        objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 1)((2 * C)) = _Var_ClsTbHokms.Rows(j)("DtEjra")
                        objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 1)(((2 * C) + 1)) = objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 1)((2 * C))

                        ' Each item is routed to the block row for its code, with the new amount
                        ' in the even column and the old amount in the odd one; DBNull is read as
                        ' 0. Codes that share a row overwrite rather than add, so such a row shows
                        ' the last matching item in the order of the item table.
                        Select Case objClsTbItemHokmData.Rows(i)("CodePardakht")
                            Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.HaghShoghl
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 3)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 3)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholadeShoghl
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 5)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 5)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholadeSakhtiKar
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 6)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 6)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.mahromiat_Az_Tashilat, ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 7)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 7)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.MahrimiatRosta
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 8)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 8)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.Badi_Ab_O_Hava
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 9)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 9)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholAdeBarjestegi, ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 10)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 10)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.AeleMandi
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 11)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 11)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.olad
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 12)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 12)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.HadeaghlDaryafti
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 13)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 13)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.HaghMasoliat, ClsGlobal.CodePardakht.FogholAdeModiriat
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 14)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 14)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            ' A code given as the literal 144 rather than a named constant is
                            ' routed to offset 15.
                            Case 144
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 15)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 15)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.KomakHazineMaskan, ClsGlobal.CodePardakht.FogholAdeIsargari
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 16)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 16)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.fogholAdeTadil, ClsGlobal.CodePardakht.TarmimFogholAdeJazb, ClsGlobal.CodePardakht.Tadil
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 17)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 17)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholAdeVizheh
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 18)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 18)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.JazbManateghMahrom, ClsGlobal.CodePardakht.FogholadeIsargariMade51
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 19)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 19)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi, ClsGlobal.CodePardakht.TafavotBandYe98
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 20)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 20)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.TafavotTabiigh, ClsGlobal.CodePardakht.FogholAdeEstesNai
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 21)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 21)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.Tarmim
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 22)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 22)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholadeTakhassosi
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 23)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 23)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholadeKhas
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 24)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 24)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            Case ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 25)((2 * C)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 25)(((2 * C) + 1)) = IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                            ' The yearly increment codes are not written to a row here. Their
                            ' amounts are summed so that offset 4 can show the total of both codes
                            ' once all items are read.
                            Case ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij
                                SumAfzayashSanavatmazayaFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                SumAfzayashSanavatmazayaFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                        End Select
                        ' Every item, whether or not it was routed to a row, feeds the order's
                        ' totals. Null amounts are skipped rather than counted as 0.
                        If Not IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")) Then
                            SumHoghogh += objClsTbItemHokmData.Rows(i)("FiNew")
                        End If
                        If Not IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")) Then
                            SumMazaya += objClsTbItemHokmData.Rows(i)("FiOld")
                        End If
                        ' The year part of the start date picks which code list counts toward the
                        ' counted total. It is read back as the first four characters of the date
                        ' cell written above and converted to a number. Values above 1387 use the
                        ' first list, 1370 to 1387 the second, 1351 to 1369 the third, and 1350 or
                        ' below add nothing. Items with a null code are ignored here.
                        If Not IsDBNull(objClsTbItemHokmData.Rows(i)("CodePardakht")) Then
                            If CType(objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 1)((2 * C)).ToString.Substring(0, 4), Double) > 1387 Then
                                Select Case objClsTbItemHokmData.Rows(i)("CodePardakht")
                                    ' Codes in this list count as salary and codes in the next
                                    ' list as benefits; both also add to the counted total. Select
                                    ' Case runs only the first matching Case. Codes named in both
                                    ' lists, such as TafavotTatbighIsargaran and
                                    ' TafavotTatbighModiriat, are therefore counted as salary
                                    ' only.
                                    Case ClsGlobal.CodePardakht.HaghShaghel, ClsGlobal.CodePardakht.HaghShoghl, ClsGlobal.CodePardakht.Shoghl_Herfei, ClsGlobal.CodePardakht.FogholAdeModiriat, ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, ClsGlobal.CodePardakht.AfzayeshJezeBBand11, ClsGlobal.CodePardakht.TafavotTatbighIsargaran, ClsGlobal.CodePardakht.TafavotTatbighModiriat
                                        SumAfzayashSanavatHoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        SumAfzayashSanavatHoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                        HoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        HoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                    ' When _Form580_FogholadeIsargari51_Delete is True, the IIf
                                    ' puts -1 in place of FogholadeIsargariMade51, so that code
                                    ' drops out of this benefits list. When the flag is False the
                                    ' code is counted like the others.
                                    Case ClsGlobal.CodePardakht.FogholAdeIsargari, ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.FogholadeSakhtiKar, ClsGlobal.CodePardakht.FogholAdeVizheh, ClsGlobal.CodePardakht.TafavotBandYe98, ClsGlobal.CodePardakht.Tadil,
                                         ClsGlobal.CodePardakht.TafavotTatbighIsargaran, ClsGlobal.CodePardakht.TafavotTatbighModiriat, ClsGlobal.CodePardakht.TafavotTatbighMaghamat, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai,
                                         ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, IIf(Not ClsGlobal._Form580_FogholadeIsargari51_Delete, ClsGlobal.CodePardakht.FogholadeIsargariMade51, -1), ClsGlobal.CodePardakht.HadeaghlDaryafti, ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, ClsGlobal.CodePardakht.Tarmim, ClsGlobal.CodePardakht.FogholadeTakhassosi, ClsGlobal.CodePardakht.FogholadeKhas,
                                         ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                                        SumAfzayashSanavatHoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        SumAfzayashSanavatHoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                        MazayaFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        MazayaFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                End Select
                            ElseIf CType(objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 1)((2 * C)).ToString.Substring(0, 4), Double) > 1369 Then
                                ' In the middle year bracket, the base salary code and both yearly
                                ' increment codes count as salary. The long list that follows
                                ' counts as benefits.
                                Select Case objClsTbItemHokmData.Rows(i)("CodePardakht")
                                    Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij
                                        SumAfzayashSanavatHoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        SumAfzayashSanavatHoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                        HoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        HoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                    Case ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.FogholadeSakhtiKar, ClsGlobal.CodePardakht.fogholadeJazb, ClsGlobal.CodePardakht.FogholAdeJazbModiran,
                                         ClsGlobal.CodePardakht.FogholAdeBarjestegi, ClsGlobal.CodePardakht.fogholAdeTadil, ClsGlobal.CodePardakht.FogholAdeVizheh,
                                         ClsGlobal.CodePardakht.TafavotTabiigh, ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, ClsGlobal.CodePardakht.HaghMasoliat,
                                         ClsGlobal.CodePardakht.MahrimiatRosta, ClsGlobal.CodePardakht.JazbManateghMahrom, ClsGlobal.CodePardakht.haghFani,
                                         ClsGlobal.CodePardakht.TarmimFogholAdeJazb, ClsGlobal.CodePardakht.FogholAdeEstesNai, ClsGlobal.CodePardakht.HaghSarparasti, ClsGlobal.CodePardakht.HadeaghlDaryafti,
                                         ClsGlobal.CodePardakht.FogholAdeNobatKari
                                        SumAfzayashSanavatHoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        SumAfzayashSanavatHoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                        MazayaFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        MazayaFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                End Select
                            ElseIf CType(objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 1)((2 * C)).ToString.Substring(0, 4), Double) > 1350 Then
                                ' In the oldest counted bracket, only the base salary code counts
                                ' as salary and only FogholadeShoghl as benefits. Every other code
                                ' adds nothing to the split or to the counted total.
                                Select Case objClsTbItemHokmData.Rows(i)("CodePardakht")
                                    Case ClsGlobal.CodePardakht.HoghoghMabna
                                        SumAfzayashSanavatHoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        SumAfzayashSanavatHoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                        HoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        HoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                    Case ClsGlobal.CodePardakht.FogholadeShoghl
                                        SumAfzayashSanavatHoghoghFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        SumAfzayashSanavatHoghoghFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                        MazayaFiNew += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiNew")), 0, objClsTbItemHokmData.Rows(i)("FiNew"))
                                        MazayaFiOld += IIf(IsDBNull(objClsTbItemHokmData.Rows(i)("FiOld")), 0, objClsTbItemHokmData.Rows(i)("FiOld"))
                                End Select
                            End If
                        End If
                    Next
                    ' The totals row gets the sum of all new amounts in the even column and all
                    ' old amounts in the odd one. Its label is set again to the same text the
                    ' first pass used.
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 26)((2 * C)) = SumHoghogh
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 26)(((2 * C) + 1)) = SumMazaya
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 26)("Sharh") = "جمع"
                    ' The counted row holds the new and old totals of the items selected by year
                    ' bracket and code.
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 27)((2 * C)) = SumAfzayashSanavatHoghoghFiNew
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 27)(((2 * C) + 1)) = SumAfzayashSanavatHoghoghFiOld

                    ' Both columns of the difference row hold the same value, the counted new
                    ' total minus the counted old total. For example, 5,000,000 and 4,600,000 put
                    ' 400,000 in each column.
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 28)((2 * C)) = SumAfzayashSanavatHoghoghFiNew - SumAfzayashSanavatHoghoghFiOld
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 28)(((2 * C) + 1)) = SumAfzayashSanavatHoghoghFiNew - SumAfzayashSanavatHoghoghFiOld

                    ' Offset 4 receives the yearly increment sums. Its label, first built from
                    ' code names, is replaced by a fixed text.
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 4)((2 * C)) = SumAfzayashSanavatmazayaFiNew
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 4)(((2 * C) + 1)) = SumAfzayashSanavatmazayaFiOld
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 4)("Sharh") = "افزایش سنواتی"

                    ' The group row takes the current group into the new column and the previous
                    ' group into the old column, straight from the order row.
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 2)((2 * C)) = _Var_ClsTbHokms.Rows(j)("Goroh")
                    objClsDetailVagh.Rows(Math.Floor(j / 8) * 29 + 2)(((2 * C) + 1)) = _Var_ClsTbHokms.Rows(j)("Goroh_Past")

                    ' This step moves to the next slot and clears the per-order sums. The salary
                    ' and benefits split is left intact because the monthly rows built below still
                    ' read it.
                    C += 1
                    SumHoghogh = 0
                    SumMazaya = 0
                    SumAfzayashSanavatHoghoghFiNew = 0
                    SumAfzayashSanavatHoghoghFiOld = 0
                    SumAfzayashSanavatmazayaFiNew = 0
                    SumAfzayashSanavatmazayaFiOld = 0
                    ' DtEjra is cut by position: four characters of year, then two of month from
                    ' index 5 and two of day from index 8. A one-character separator at indexes 4
                    ' and 7 is therefore assumed, and the strings are converted to Integer
                    ' implicitly.
                    Dim YearBegin_TbHoghogh As Integer = _Var_ClsTbHokms.Rows(j)("DtEjra").ToString.Substring(0, 4)
                    Dim MonthBegin_TbHoghogh As Integer = _Var_ClsTbHokms.Rows(j)("DtEjra").ToString.Substring(5, 2)
                    Dim DayBegin_TbHoghogh As Integer = _Var_ClsTbHokms.Rows(j)("DtEjra").ToString.Substring(8, 2)
                    ' Day 31 in months 1 to 6 is treated as day 30, so each month counts as 30
                    ' days in the proration below. For example, a start on day 31 of month 2
                    ' becomes day 30, and that first month then gets (31 - 30) / 30, one
                    ' thirtieth.
                    DayBegin_TbHoghogh = IIf(MonthBegin_TbHoghogh < 7 And DayBegin_TbHoghogh = 31, 30, DayBegin_TbHoghogh)

                    ' An order's period runs up to the next row of the table, whatever that row's
                    ' State. The last row has no successor, so its amounts appear in the grid but
                    ' produce no monthly rows.
                    If j < _Var_ClsTbHokms.Rows.Count - 1 Then
                        ' The end of the period is the following row's start date, parsed by the
                        ' same positions and with the same day-31 cap.
                        Dim YearFinish_TbHoghogh As Integer = _Var_ClsTbHokms.Rows(j + 1)("DtEjra").ToString.Substring(0, 4)
                        Dim MonthFinish_TbHoghogh As Integer = _Var_ClsTbHokms.Rows(j + 1)("DtEjra").ToString.Substring(5, 2)
                        Dim DayFinish_TbHoghogh As Integer = _Var_ClsTbHokms.Rows(j + 1)("DtEjra").ToString.Substring(8, 2)
                        DayFinish_TbHoghogh = IIf(MonthFinish_TbHoghogh < 7 And DayFinish_TbHoghogh = 31, 30, DayFinish_TbHoghogh)

                        ' When the following order starts on day 1, this period ends on day 31 of
                        ' the month before, which makes that last month full: (31 - 1) / 30 = 1.
                        ' Day 1 of month 1 moves back to month 12 of the previous year.
                        If DayFinish_TbHoghogh = 1 Then
                            If MonthFinish_TbHoghogh = 1 Then
                                YearFinish_TbHoghogh -= 1
                                MonthFinish_TbHoghogh = 12
                                DayFinish_TbHoghogh = 31
                            Else
                                MonthFinish_TbHoghogh -= 1
                                DayFinish_TbHoghogh = 31
                            End If
                        End If

                        ' Two rows with the same start date produce no monthly rows for the first
                        ' of them. Otherwise the period takes one of three shapes: crossing a
                        ' year, spanning several months in one year, or lying within one month. A
                        ' period that ends on the same day and month it began adds nothing.
                        If _Var_ClsTbHokms.Rows(j)("DtEjra") <> _Var_ClsTbHokms.Rows(j + 1)("DtEjra") Then
                            Dim i As Integer
                            If YearFinish_TbHoghogh <> YearBegin_TbHoghogh Then
                                ' The filter looks for a month row already made by an earlier
                                ' order whose period ended in this order's start month. When
                                ' exactly one exists, this order's share is merged into it instead
                                ' of adding a second row for the same month.
                                dvMain.Table = objClsTbRizKosorView
                                dvMain.RowFilter = "Year_TbRizKosor=" & YearBegin_TbHoghogh & " and Month_TbRizKosor=" & MonthBegin_TbHoghogh
                                ' The start year is covered from the start month through month 12.
                                ' The start month is prorated and the months after it are full.
                                For m As Integer = MonthBegin_TbHoghogh To 12
                                    NewRowRizKosor = objClsTbRizKosorView.NewRow
                                    NewRowRizKosor("Year_TbRizKosor") = YearBegin_TbHoghogh
                                    NewRowRizKosor("Month_TbRizKosor") = m
                                    If m = MonthBegin_TbHoghogh Then
                                        If dvMain.Count = 1 Then
                                            ' A merged month adds only the prorated share of this
                                            ' order and then recomputes every derived column from
                                            ' the new totals. For example, start day 11 and
                                            ' HoghoghFiNew 3,000,000 add 3,000,000 * 20 / 30 =
                                            ' 2,000,000.
                                            dvMain(0)("Hoghogh_TbRizKosor") += Math.Round(HoghoghFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            dvMain(0)("Mazaya_TbRizKosor") += Math.Round(MazayaFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") = dvMain(0)("Hoghogh_TbRizKosor") + dvMain(0)("Mazaya_TbRizKosor")
                                            dvMain(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                            dvMain(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                            dvMain(0)("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                            NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                            dvMain(0)("SumAllRow_TbRizKosor") = dvMain(0)("MostakhdemKosorCurrent_TbRizKosor") + dvMain(0)("MostakhdemKosorLast_TbRizKosor") + dvMain(0)("KarfarmaKosorCurrent_TbRizKosor") + dvMain(0)("KarfarmaKosorLast_TbRizKosor") + dvMain(0)("FirstMogharari_TbRizKosor") + dvMain(0)("TOneM72Current_TbRizKosor") + dvMain(0)("TOneM72KosorLast_TbRizKosor")
                                        Else
                                            ' A new start-month row is prorated by (31 - DayBegin)
                                            ' / 30, so a start on day 1 gives 30 / 30, a full
                                            ' month. The deduction shares are 9 and 13.5 percent
                                            ' of the row sum; for example, 4,000,000 gives 360,000
                                            ' and 540,000. Math.Round rounds exact halves to the
                                            ' even neighbour.
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = Math.Round(HoghoghFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            NewRowRizKosor("Mazaya_TbRizKosor") = Math.Round(MazayaFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = NewRowRizKosor("Hoghogh_TbRizKosor") + NewRowRizKosor("Mazaya_TbRizKosor")
                                            NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                            ' SumMashmolKosor holds the full, unprorated monthly
                                            ' amount in each row. The pass after the order loop
                                            ' compares it between consecutive rows to find where
                                            ' the amount changes.
                                            NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                            NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                            ' FirstMogharari is only finalised in that later pass,
                                            ' which also adds it onto this row total.
                                            NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                            NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                            objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                        End If
                                    Else
                                        ' A full month inside the period carries the order's whole
                                        ' FiNew salary and benefits.
                                        NewRowRizKosor("Hoghogh_TbRizKosor") = HoghoghFiNew
                                        NewRowRizKosor("Mazaya_TbRizKosor") = MazayaFiNew
                                        NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(NewRowRizKosor("Hoghogh_TbRizKosor")) + CLng(NewRowRizKosor("Mazaya_TbRizKosor"))
                                        NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                        NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                        NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        NewRowRizKosor("ID_TbPrs") = _Var_ClsTbHokms.Rows(j)("Id_TbPrs")
                                        NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                        objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                    End If
                                Next
                                ' Each year strictly between the start and end years gets twelve
                                ' full months. When the end year directly follows the start year,
                                ' this loop runs zero times.
                                For n1 As Integer = YearBegin_TbHoghogh + 1 To YearFinish_TbHoghogh - 1
                                    For n2 As Integer = 1 To 12
                                        NewRowRizKosor = objClsTbRizKosorView.NewRow
                                        NewRowRizKosor("Year_TbRizKosor") = n1
                                        NewRowRizKosor("Month_TbRizKosor") = n2
                                        NewRowRizKosor("Hoghogh_TbRizKosor") = HoghoghFiNew
                                        NewRowRizKosor("Mazaya_TbRizKosor") = MazayaFiNew
                                        NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                        NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                        NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                        NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        NewRowRizKosor("ID_TbPrs") = _Var_ClsTbHokms.Rows(j)("Id_TbPrs")
                                        NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                        objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                    Next
                                Next

                                ' The end year is covered from month 1 through the end month. The
                                ' end month is prorated and the months before it are full.
                                If MonthFinish_TbHoghogh > 1 Or (MonthFinish_TbHoghogh = 1 And DayFinish_TbHoghogh <> 1) Then
                                    For k1 As Integer = 1 To MonthFinish_TbHoghogh
                                        NewRowRizKosor = objClsTbRizKosorView.NewRow
                                        NewRowRizKosor("Year_TbRizKosor") = YearFinish_TbHoghogh
                                        NewRowRizKosor("Month_TbRizKosor") = k1
                                        If k1 = MonthFinish_TbHoghogh Then
                                            ' The final month of a period that crosses a year is
                                            ' prorated over DayFinish - 1 days, as in the same-year
                                            ' branch. For example, end day 16 gives half of
                                            ' HoghoghFiNew and half of MazayaFiNew; end day 31 a full month.
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = Math.Round(HoghoghFiNew * ((DayFinish_TbHoghogh - 1) / 30), 0)
                                            NewRowRizKosor("Mazaya_TbRizKosor") = Math.Round(MazayaFiNew * ((DayFinish_TbHoghogh - 1) / 30), 0)
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(NewRowRizKosor("Hoghogh_TbRizKosor")) + CLng(NewRowRizKosor("Mazaya_TbRizKosor"))
                                            NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        Else
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = HoghoghFiNew
                                            NewRowRizKosor("Mazaya_TbRizKosor") = MazayaFiNew
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                            NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                            NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        End If
                                        ' This is set after the If so that prorated and full
                                        ' months alike keep the unprorated amount for the change
                                        ' check.
                                        NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                        NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        NewRowRizKosor("ID_TbPrs") = _Var_ClsTbHokms.Rows(j)("Id_TbPrs")
                                        NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                        objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                    Next
                                End If
                            ElseIf MonthFinish_TbHoghogh <> MonthBegin_TbHoghogh Then
                                dvMain.Table = objClsTbRizKosorView
                                dvMain.RowFilter = "Year_TbRizKosor=" & YearBegin_TbHoghogh & " and Month_TbRizKosor=" & MonthBegin_TbHoghogh
                                ' The loop variable is the i declared just before the branch, not
                                ' the item index of the loop above.
                                For i = MonthBegin_TbHoghogh To MonthFinish_TbHoghogh
                                    NewRowRizKosor = objClsTbRizKosorView.NewRow
                                    NewRowRizKosor("Year_TbRizKosor") = YearBegin_TbHoghogh
                                    NewRowRizKosor("Month_TbRizKosor") = i
                                    If i = MonthBegin_TbHoghogh Then
                                        ' Merging into an existing start-month row works as in the
                                        ' cross-year case: only the prorated share is added, and
                                        ' the derived columns are recomputed from the new totals.
                                        If dvMain.Count = 1 Then
                                            dvMain(0)("Hoghogh_TbRizKosor") += Math.Round(HoghoghFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            dvMain(0)("Mazaya_TbRizKosor") += Math.Round(MazayaFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") = dvMain(0)("Hoghogh_TbRizKosor") + dvMain(0)("Mazaya_TbRizKosor")
                                            dvMain(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            dvMain(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            dvMain(0)("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            dvMain(0)("TOneM72Current_TbRizKosor") = 0
                                            dvMain(0)("TOneM72KosorLast_TbRizKosor") = 0
                                            dvMain(0)("SumAllRow_TbRizKosor") = dvMain(0)("MostakhdemKosorCurrent_TbRizKosor") + dvMain(0)("MostakhdemKosorLast_TbRizKosor") + dvMain(0)("KarfarmaKosorCurrent_TbRizKosor") + dvMain(0)("KarfarmaKosorLast_TbRizKosor") + dvMain(0)("FirstMogharari_TbRizKosor") + dvMain(0)("TOneM72Current_TbRizKosor") + dvMain(0)("TOneM72KosorLast_TbRizKosor")
                                        Else
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = Math.Round(HoghoghFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            NewRowRizKosor("Mazaya_TbRizKosor") = Math.Round(MazayaFiNew * ((31 - DayBegin_TbHoghogh) / 30), 0)
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(NewRowRizKosor("Hoghogh_TbRizKosor")) + CLng(NewRowRizKosor("Mazaya_TbRizKosor"))
                                            NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                            NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")

                                            NewRowRizKosor("ID_TbPrs") = _Var_ClsTbHokms.Rows(j)("Id_TbPrs")
                                            NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                            objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                        End If
                                    Else
                                        If i = MonthFinish_TbHoghogh Then
                                            ' The end month is prorated by the days before the
                                            ' next order's start. For example, end day 11 gives 10
                                            ' / 30 of each amount.
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = Math.Round(HoghoghFiNew * ((DayFinish_TbHoghogh - 1) / 30), 0)
                                            NewRowRizKosor("Mazaya_TbRizKosor") = Math.Round(MazayaFiNew * ((DayFinish_TbHoghogh - 1) / 30), 0)
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = CLng(NewRowRizKosor("Hoghogh_TbRizKosor")) + CLng(NewRowRizKosor("Mazaya_TbRizKosor"))
                                            NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        Else
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = HoghoghFiNew
                                            NewRowRizKosor("Mazaya_TbRizKosor") = MazayaFiNew
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            NewRowRizKosor("Hoghogh_TbRizKosor") = HoghoghFiNew
                                            NewRowRizKosor("Mazaya_TbRizKosor") = MazayaFiNew
                                            NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                            NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round((HoghoghFiNew + MazayaFiNew) * 0.09)
                                            NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                            NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round((HoghoghFiNew + MazayaFiNew) * 0.135)
                                            NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        End If
                                        ' After the If, the deduction shares are computed again
                                        ' from the row sum. Middle and end months therefore both
                                        ' end with 9 and 13.5 percent of whatever sum was set, and
                                        ' FirstMogharari starts at 0.
                                        NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                        NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                        NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                        NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("FirstMogharari_TbRizKosor") = 0
                                        NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                        NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                        NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                        NewRowRizKosor("ID_TbPrs") = _Var_ClsTbHokms.Rows(j)("Id_TbPrs")
                                        NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                        objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                    End If
                                Next
                            ElseIf DayFinish_TbHoghogh <> DayBegin_TbHoghogh Then
                                dvMain.Table = objClsTbRizKosorView
                                dvMain.RowFilter = "Year_TbRizKosor=" & YearBegin_TbHoghogh & " and Month_TbRizKosor=" & MonthBegin_TbHoghogh
                                ' When a row for this month already exists, the share is added on
                                ' top of its amounts and its derived columns are recomputed.
                                ' Otherwise a single new row holds the share alone.
                                If dvMain.Count = 1 Then
                                    NewRowRizKosor = objClsTbRizKosorView.NewRow
                                    NewRowRizKosor("Year_TbRizKosor") = YearBegin_TbHoghogh
                                    NewRowRizKosor("Month_TbRizKosor") = MonthBegin_TbHoghogh
                                    dvMain(0)("Hoghogh_TbRizKosor") += Math.Round(HoghoghFiNew * ((DayFinish_TbHoghogh - DayBegin_TbHoghogh) / 30))
                                    dvMain(0)("Mazaya_TbRizKosor") += Math.Round(MazayaFiNew * ((DayFinish_TbHoghogh - DayBegin_TbHoghogh) / 30))
                                    dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") = dvMain(0)("Hoghogh_TbRizKosor") + dvMain(0)("Mazaya_TbRizKosor")
                                    dvMain(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                    dvMain(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(dvMain(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                    dvMain(0)("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                    dvMain(0)("TOneM72Current_TbRizKosor") = 0
                                    dvMain(0)("TOneM72KosorLast_TbRizKosor") = 0
                                    dvMain(0)("SumAllRow_TbRizKosor") = dvMain(0)("MostakhdemKosorCurrent_TbRizKosor") + dvMain(0)("MostakhdemKosorLast_TbRizKosor") + dvMain(0)("KarfarmaKosorCurrent_TbRizKosor") + dvMain(0)("KarfarmaKosorLast_TbRizKosor") + dvMain(0)("FirstMogharari_TbRizKosor") + dvMain(0)("TOneM72Current_TbRizKosor") + dvMain(0)("TOneM72KosorLast_TbRizKosor")
                                Else
                                    NewRowRizKosor = objClsTbRizKosorView.NewRow
                                    NewRowRizKosor("Year_TbRizKosor") = YearBegin_TbHoghogh
                                    NewRowRizKosor("Month_TbRizKosor") = MonthBegin_TbHoghogh
                                    NewRowRizKosor("Hoghogh_TbRizKosor") = Math.Round(HoghoghFiNew * ((DayFinish_TbHoghogh - DayBegin_TbHoghogh) / 30), 0)
                                    NewRowRizKosor("Mazaya_TbRizKosor") = Math.Round(MazayaFiNew * ((DayFinish_TbHoghogh - DayBegin_TbHoghogh) / 30), 0)
                                    NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") = NewRowRizKosor("Hoghogh_TbRizKosor") + NewRowRizKosor("Mazaya_TbRizKosor")
                                    NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                    NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
                                    NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(NewRowRizKosor("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                    NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
                                    NewRowRizKosor("SumMashmolKosor_TbRizKosor") = HoghoghFiNew + MazayaFiNew
                                    NewRowRizKosor("TOneM72Current_TbRizKosor") = 0
                                    NewRowRizKosor("TOneM72KosorLast_TbRizKosor") = 0
                                    NewRowRizKosor("SumAllRow_TbRizKosor") = NewRowRizKosor("MostakhdemKosorCurrent_TbRizKosor") + NewRowRizKosor("MostakhdemKosorLast_TbRizKosor") + NewRowRizKosor("KarfarmaKosorCurrent_TbRizKosor") + NewRowRizKosor("KarfarmaKosorLast_TbRizKosor") + NewRowRizKosor("FirstMogharari_TbRizKosor") + NewRowRizKosor("TOneM72Current_TbRizKosor") + NewRowRizKosor("TOneM72KosorLast_TbRizKosor")
                                    NewRowRizKosor("ID_TbPrs") = _Var_ClsTbHokms.Rows(j)("Id_TbPrs")
                                    NewRowRizKosor("Id_TbHokms") = _Var_ClsTbHokms.Rows(j)("Id_TbHokms")
                                    objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                                End If
                            End If
                            MaghadirIndex = -1
                        Else
                            MaghadirIndex = j
                        End If
                        ' The salary and benefits split is cleared only after the monthly rows are
                        ' built, so the next order's items start from zero.
                        MazayaFiNew = 0
                        MazayaFiOld = 0
                        HoghoghFiNew = 0
                        HoghoghFiOld = 0
                    End If
                End If
            Next
            ' Clearing the filter leaves the view over all monthly rows before they are walked.
            dvMain.RowFilter = ""
            ' The monthly rows are walked in the order they were added. The first row receives its
            ' whole SumMashmolKosor as its first-month amount. Each later row whose
            ' SumMashmolKosor differs from the row before gets the difference, so 6,000,000 then
            ' 6,500,000 gives 500,000, and a drop gives a negative amount. Each such amount is
            ' added to that row's total. With only one monthly row the loop body never runs, and
            ' that row gets none.
            For j As Integer = 1 To objClsTbRizKosorView.Rows.Count - 1
                If j = 1 Then
                    objClsTbRizKosorView.Rows(0)("FirstMogharari_TbRizKosor") = objClsTbRizKosorView.Rows(0)("SumMashmolKosor_TbRizKosor")
                    objClsTbRizKosorView.Rows(0)("SumAllRow_TbRizKosor") = objClsTbRizKosorView.Rows(0)("SumAllRow_TbRizKosor") + objClsTbRizKosorView.Rows(0)("FirstMogharari_TbRizKosor")
                End If
                If objClsTbRizKosorView.Rows(j)("SumMashmolKosor_TbRizKosor") <> objClsTbRizKosorView.Rows(j - 1)("SumMashmolKosor_TbRizKosor") Then
                    objClsTbRizKosorView.Rows(j)("FirstMogharari_TbRizKosor") = objClsTbRizKosorView.Rows(j)("SumMashmolKosor_TbRizKosor") - objClsTbRizKosorView.Rows(j - 1)("SumMashmolKosor_TbRizKosor")
                    objClsTbRizKosorView.Rows(j)("SumAllRow_TbRizKosor") = objClsTbRizKosorView.Rows(j)("SumAllRow_TbRizKosor") + objClsTbRizKosorView.Rows(j)("FirstMogharari_TbRizKosor")
                End If
            Next

            ' The view is sorted by year then month ascending, so dvMain(0) is the earliest month
            ' and the last entry the latest.
            dvMain.Table = objClsTbRizKosorView
            dvMain.RowFilter = ""
            dvMain.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "
            ' This block is skipped when no monthly rows exist, since reading dvMain(0) on an
            ' empty view would fail.
            If objClsTbRizKosorView.Rows.Count <> 0 Then
                ' The first year is padded with rows for month 1 up to the month before the
                ' earliest one. Only the year and the identity columns are copied from that
                ' earliest row. For example, an earliest month of 4 adds months 1 to 3 with no
                ' amounts.
                For i As Integer = 1 To dvMain(0)("Month_TbRizKosor") - 1
                    NewRowRizKosor = objClsTbRizKosorView.NewRow()
                    NewRowRizKosor("Year_TbRizKosor") = dvMain(0)("Year_TbRizKosor")
                    NewRowRizKosor("ID_TbPrs") = dvMain(0)("ID_TbPrs")
                    NewRowRizKosor("Code") = dvMain(0)("Code")
                    NewRowRizKosor("Name") = dvMain(0)("Name")
                    NewRowRizKosor("Family") = dvMain(0)("Family")
                    NewRowRizKosor("NFather") = dvMain(0)("NFather")
                    NewRowRizKosor("CMeli") = dvMain(0)("CMeli")
                    NewRowRizKosor("ShMostakhdem") = dvMain(0)("ShMostakhdem")
                    NewRowRizKosor("ShSh") = dvMain(0)("ShSh")
                    NewRowRizKosor("MSodor") = dvMain(0)("MSodor")
                    NewRowRizKosor("Month_TbRizKosor") = i
                    objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                Next
                dvMain.Table = objClsTbRizKosorView

                ' The view is sorted again so that its last entry, now including the padded rows,
                ' is the latest month read below.
                dvMain.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "

                ' The last year is padded the same way, from the month after the latest one
                ' through 12. A latest month of 9 adds 10, 11 and 12, and a latest month of 12
                ' adds nothing.
                For i As Integer = dvMain(dvMain.Count - 1)("Month_TbRizKosor") + 1 To 12
                    NewRowRizKosor = objClsTbRizKosorView.NewRow
                    NewRowRizKosor("Year_TbRizKosor") = dvMain(dvMain.Count - 1)("Year_TbRizKosor")
                    NewRowRizKosor("ID_TbPrs") = dvMain(dvMain.Count - 1)("ID_TbPrs")
                    NewRowRizKosor("Code") = dvMain(dvMain.Count - 1)("Code")
                    NewRowRizKosor("Name") = dvMain(dvMain.Count - 1)("Name")
                    NewRowRizKosor("Family") = dvMain(dvMain.Count - 1)("Family")
                    NewRowRizKosor("NFather") = dvMain(dvMain.Count - 1)("NFather")
                    NewRowRizKosor("CMeli") = dvMain(dvMain.Count - 1)("CMeli")
                    NewRowRizKosor("ShMostakhdem") = dvMain(dvMain.Count - 1)("ShMostakhdem")
                    NewRowRizKosor("ShSh") = dvMain(dvMain.Count - 1)("ShSh")
                    NewRowRizKosor("MSodor") = dvMain(dvMain.Count - 1)("MSodor")
                    NewRowRizKosor("Month_TbRizKosor") = i
                    objClsTbRizKosorView.Rows.Add(NewRowRizKosor)
                Next
            End If
            ' The sorted view, rather than the table, is the monthly report's data source, so the
            ' rows print in year and month order.
            dvMain.Table = objClsTbRizKosorView
            dvMain.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "

            ' Summary rows 15, 16 and 17, labelled in the first pass, receive the column sums of
            ' first-month amounts, employee shares and employer shares over all monthly rows. Each
            ' sum is also added onto that row's SumCurrentRow.
            objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne") = objClsTbRizKosorView.Compute("sum( FirstMogharari_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne") += objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne")
            objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne") = objClsTbRizKosorView.Compute("sum( MostakhdemKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne") += objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne")
            objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne") = objClsTbRizKosorView.Compute("sum( KarfarmaKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne") += objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne")

            ' The first report prints the detail grid through the shared viewer form.
            Dim objRptPrintVagh As New RptPrintVagh
            objRptPrintVagh.SetDataSource(objClsDetailVagh)
            Dim FrmPrintViewVag As New FrmPrint
            FrmPrintViewVag.CrsViw.ReportSource = objRptPrintVagh

            ' The values passed to _NameModir and _NamePostModir start from global parameters of
            ' the current region. A single-row result of the parameter view search replaces each
            ' value whose column is not null. Zero or several rows leave the global values in use.
            Dim objParameterviewvag As ClsParameterView
            Dim _objInfoTable As New ClsParameter.InfoTable
            _objInfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
            objParameterviewvag = New ClsParameterAccess()._Search_View_License(_objInfoTable, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)
            Dim CurrentMantagheFrmPrint As Integer = ClsGlobal._CurrentMantaghe
            Dim RiasatName As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameRiasat, CurrentMantagheFrmPrint)
            Dim RiasatFamily As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyRiasat, CurrentMantagheFrmPrint)
            Dim RiasatPost As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostRiasat, CurrentMantagheFrmPrint)

            If objParameterviewvag.Rows.Count = 1 Then
                RiasatName = IIf(IsDBNull(objParameterviewvag.Rows(0)("NameRiasat")), RiasatName, objParameterviewvag.Rows(0)("NameRiasat"))
                RiasatFamily = IIf(IsDBNull(objParameterviewvag.Rows(0)("FamilyRiasat")), RiasatFamily, objParameterviewvag.Rows(0)("FamilyRiasat"))
                RiasatPost = IIf(IsDBNull(objParameterviewvag.Rows(0)("PostRiasat")), RiasatPost, objParameterviewvag.Rows(0)("PostRiasat"))
            End If
            objRptPrintVagh.SetParameterValue(ClsGlobal._NameModir, RiasatName & " " & RiasatFamily)
            objRptPrintVagh.SetParameterValue(ClsGlobal._NamePostModir, RiasatPost)
            ' _MaximumRecord receives the detail row count, which is 29 per block.
            objRptPrintVagh.SetParameterValue("_MaximumRecord", objClsDetailVagh.Rows.Count)
            ' ShowDialog blocks until the viewer is closed. A form shown this way is hidden rather
            ' than disposed on close, so the same form can show the next two reports in turn.
            FrmPrintViewVag.ShowDialog()
            ' The second report prints the padded, sorted monthly rows, with the _NameDastgah
            ' parameter taken from the current region's settings.
            Dim _Rpt_RizKosor As New RptRizKosor
            _Rpt_RizKosor.SetDataSource(dvMain)
            _Rpt_RizKosor.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
            FrmPrintViewVag.CrsViw.ReportSource = _Rpt_RizKosor
            FrmPrintViewVag.ShowDialog()

            ' The third report prints the twenty-row summary form.
            Dim _Rpt_FiveAndOne As New RptFiveAndOne
            _Rpt_FiveAndOne.SetDataSource(objClsTbDetailFormFiveOneView)
            _Rpt_FiveAndOne.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
            FrmPrintViewVag.CrsViw.ReportSource = _Rpt_FiveAndOne
            FrmPrintViewVag.ShowDialog()
            ' Once all three have been shown, the reports are closed and the viewer is disposed.
            objRptPrintVagh.Close()
            _Rpt_RizKosor.Close()
            _Rpt_FiveAndOne.Close()
            FrmPrintViewVag.Dispose()

        Catch ex As Exception
            ' A failure of the report engine's type initializer is recognised by its exact message
            ' text and answered with a fixed installation message. Any other exception shows its
            ' own message.
            Select Case ex.Message
                Case "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception."
                    MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
                Case Else
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Select
        Finally
            ' Tmr_CheckDate resumes here, both on success and after a caught exception.
            Tmr_CheckDate.Start()
        End Try

    End Sub

End Class
