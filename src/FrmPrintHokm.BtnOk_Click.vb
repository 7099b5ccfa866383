' Handles the OK button of the decree print form; the mode field _TypePrint picks one of three
' jobs. For a single decree it reads the selected grid row and its item rows (CodePardakht, FiNew,
' FiOld) and spreads the amounts over fixed band columns. It then formats text and dates and adds
' three copies of the row that differ only in Noskheh, which it shows in one of two Crystal
' reports with NameRiasat, FamilyRiasat and PostRiasat parameters. For the comparison sheet it
' lays checked decrees out in new and old column pairs, eight per 29-row block, and builds a
' month-by-month deduction table from the gaps between consecutive execution dates. For the delete
' modes it removes a decree with _Delete, or updates it to state _Delete only when the search
' finds no later decree of the same person. One catch turns any failure into a message box.
Partial Public Class FrmPrintHokm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every click of BtnOk and reads the form fields _TypePrint, _IS_AFour,
    ''' _Show_Maratabe, _CurrentMantaghe and _Form580_FogholadeIsargari51_Delete. Every table, view
    ''' and report it builds is local to the click. Its only lasting effects are the report dialogs
    ''' and, in the delete modes, the database call followed by _loadData.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Try

            ' A _TypePrint value that matches none of the Case lists falls through, and the click
            ' does nothing at all.
            Select Case _TypePrint

                ' The three print modes share one path. Nothing below branches on which of the
                ' three is active.
                Case _State.PrintHokmPish, _State.PrintHokmValid, _State.PrintHokmAll

                    ' With no current grid row the whole print is skipped and no message is shown.
                    If IsNothing(GrdInfo.CurrentRow) = False Then

                        ' dt is the data table handed to the report. Mrow is filled field by field
                        ' and becomes the first of three printed copies.
                        Dim dt As New ClsHokmPrintView
                        Dim Mrow As DataRow = dt.NewRow()
                        Dim infoItem As New ClsTbItemHokm.InfoTable
                        ' Only _ID_TbHokm is set on the filter object, so the search returns just
                        ' the item rows of the selected decree.
                        infoItem._ID_TbHokm = GrdInfo.CurrentRow.Cells("Id_TbHokms").Value

                        ' The returned item rows carry CodePardakht and FiNew and drive both band
                        ' passes below. The same search appears again in the comparison sheet,
                        ' which also reads FiOld.
                        Dim itemHokm As ClsTbItemHokm = (New ClsTbItemHokmAccess())._Search(infoItem, ClsGlobal._TypeDataBase.None, "", Nothing)
                        Dim dv1 As New DataView
                        ' dv1 serves as a lookup. Each use resets RowFilter to one CodePardakht
                        ' and reads the first match, dv1(0).
                        dv1.Table = itemHokm

                        ' _headerHokm sums the base code and both seniority codes, and _BandD sums
                        ' FiNew of every item with nulls as 0. _suMogharari sums the base and
                        ' seniority codes and, in the second pass, every other item with a
                        ' non-null FiNew. _MashmolKsor sums only the seniority codes. Example:
                        ' base 5,000,000, seniority 1,000,000 and one other item 2,000,000 give a
                        ' header of 6,000,000, BandD 8,000,000 and suMogharari 8,000,000.
                        Dim _suMogharari As Long = 0
                        Dim _headerHokm As Long = 0
                        Dim _MashmolKsor As Long = 0
                        Dim _BandD As Long = 0

                        ' Copies the selected grid row into Mrow by column key. The loop starts at
                        ' index 1, so column 0 is skipped, and ColSelect is left out. Each copied
                        ' key must also be a column of ClsHokmPrintView, or the assignment throws
                        ' and the catch shows the message. The band, text and date steps below
                        ' overwrite several of these values, so this loop has to run first.
                        For j = 1 To GrdInfo.RootTable.Columns.Count - 1
                            If GrdInfo.RootTable.Columns(j).Key <> "ColSelect" Then Mrow(GrdInfo.RootTable.Columns(j).Key) = GrdInfo.CurrentRow.Cells(GrdInfo.RootTable.Columns(j).Key).Value
                        Next


                        ' In the first pass only the base code and the two seniority codes get
                        ' band slots. Every item, whatever its code, adds its FiNew to _BandD.
                        For i = 0 To itemHokm.Rows.Count - 1
                            Select Case itemHokm.Rows(i)("CodePardakht")

                                Case ClsGlobal.CodePardakht.HoghoghMabna
                                    ' The filter is built as text, CodePardakht= followed by the
                                    ' code value, so the code must be numeric for the filter
                                    ' expression to parse.
                                    dv1.RowFilter = "CodePardakht=" & ClsGlobal.CodePardakht.HoghoghMabna
                                    ' Exactly one matching row puts its FiNew in BandA. If the
                                    ' decree carries the base code twice, BandA prints 0 while the
                                    ' totals below still add the first match. The current item
                                    ' matches its own filter, so the count is never 0 here.
                                    If dv1.Count = 1 Then
                                        Mrow("BandA") = dv1(0)("FiNew")
                                    Else
                                        Mrow("BandA") = 0
                                    End If
                                    ' Band labels come from GetString_CodePardakht and pass
                                    ' through _FixFarsi_Hokm. Every text field gets the same
                                    ' treatment before the report sees it.
                                    Mrow("BandAs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghMabna))
                                    ' IIf evaluates both arguments, so dv1(0)("FiNew") is read
                                    ' even when it is DBNull, and IIf then picks 0. These two
                                    ' totals read the filtered view, not the current item, so two
                                    ' base items would add the first match twice.
                                    _headerHokm = _headerHokm + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    _suMogharari = _suMogharari + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    ' _BandD reads the current item itself, so it adds each item
                                    ' once. Two base items of 5,000,000 and 4,000,000 add
                                    ' 9,000,000.
                                    _BandD = _BandD + IIf(IsDBNull(itemHokm.Rows(i)("FiNew")), 0, itemHokm.Rows(i)("FiNew"))
                                Case ClsGlobal.CodePardakht.AfzayeshSanavati
                                    ' Same lookup pattern as the base code, applied to the plain
                                    ' seniority code.
                                    dv1.RowFilter = "CodePardakht=" & ClsGlobal.CodePardakht.AfzayeshSanavati
                                    If dv1.Count = 1 Then
                                        ' When the grid cell Bandb has a value, each seniority
                                        ' item adds to that value. When the cell is null, the
                                        ' two seniority codes add into the same slot. For example,
                                        ' 500,000 and 200,000 print 700,000.
                                        If IsDBNull(GrdInfo.CurrentRow.Cells("Bandb").Value) = False Then
                                            ' IIf reads the grid cell even when Mrow already holds
                                            ' a value. CLng of a Bandb text that is not a number
                                            ' throws, and the catch reports it.
                                            Mrow("Bandb") = CLng(IIf(IsDBNull(Mrow("Bandb")), GrdInfo.CurrentRow.Cells("Bandb").Value, Mrow("Bandb"))) + dv1(0)("FiNew")
                                        Else
                                            ' With no grid value, the first seniority item sets
                                            ' Bandb and any later one adds to it. A DBNull FiNew
                                            ' makes CLng throw here.
                                            If IsDBNull(Mrow("Bandb")) = False Then
                                                Mrow("Bandb") = CLng(Mrow("Bandb")) + CLng(dv1(0)("FiNew"))
                                            Else
                                                Mrow("Bandb") = CLng(dv1(0)("FiNew"))
                                            End If

                                        End If

                                    Else
                                        ' With two items under this code, Bandb is reset to 0,
                                        ' which drops whatever earlier seniority items had summed
                                        ' into it.
                                        Mrow("Bandb") = 0
                                    End If

                                    ' The label is written on every seniority item, so the last
                                    ' one processed decides the printed text.
                                    Mrow("Bandbs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati))
                                    _headerHokm = _headerHokm + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    _suMogharari = _suMogharari + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    ' _MashmolKsor takes only seniority amounts. The base salary
                                    ' goes into the other totals but not into this one.
                                    _MashmolKsor = _MashmolKsor + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    _BandD = _BandD + IIf(IsDBNull(itemHokm.Rows(i)("FiNew")), 0, itemHokm.Rows(i)("FiNew"))
                                ' The Basij seniority code writes into the same Bandb slot and the
                                ' same four totals as the plain seniority code. With both present,
                                ' the slot holds their sum.
                                Case ClsGlobal.CodePardakht.AfzayeshSanavatiBasij
                                    dv1.RowFilter = "CodePardakht=" & ClsGlobal.CodePardakht.AfzayeshSanavatiBasij
                                    If dv1.Count = 1 Then

                                        ' Same three-way choice as the plain seniority case: start
                                        ' from the grid value, from the amount already in Mrow, or
                                        ' from this item alone.
                                        If IsDBNull(GrdInfo.CurrentRow.Cells("Bandb").Value) = False Then
                                            Mrow("Bandb") = CLng(IIf(IsDBNull(Mrow("Bandb")), GrdInfo.CurrentRow.Cells("Bandb").Value, Mrow("Bandb"))) + dv1(0)("FiNew")
                                        Else
                                            If IsDBNull(Mrow("Bandb")) = False Then
                                                ' Adds to the value the plain seniority case may
                                                ' have left in Bandb. The order of the two codes in
                                                ' the item list does not change the sum.
                                                Mrow("Bandb") += CLng(dv1(0)("FiNew"))
                                            Else
                                                Mrow("Bandb") = CLng(dv1(0)("FiNew"))
                                            End If

                                        End If

                                    Else
                                        Mrow("Bandb") = 0
                                    End If

                                    Mrow("Bandbs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati))
                                    _headerHokm = _headerHokm + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    _suMogharari = _suMogharari + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    _MashmolKsor = _MashmolKsor + IIf(IsDBNull(dv1(0)("FiNew")), 0, dv1(0)("FiNew"))
                                    _BandD = _BandD + IIf(IsDBNull(itemHokm.Rows(i)("FiNew")), 0, itemHokm.Rows(i)("FiNew"))
                                ' Every other code only adds to _BandD here. Its printed slot is
                                ' chosen in the second pass.
                                Case Else
                                    _BandD = _BandD + IIf(IsDBNull(itemHokm.Rows(i)("FiNew")), 0, itemHokm.Rows(i)("FiNew"))
                            End Select

                        Next


                        ' counter is the slot index for the second pass. Values 0 to 9 map to
                        ' Bandc through Bandl in item order, and 10 and above share Bandm.
                        Dim counter As Integer = 0
                        For i = 0 To itemHokm.Rows.Count - 1
                            ' The three codes already placed are excluded, so counter advances
                            ' only on the remaining items. And does not short-circuit, so all
                            ' three comparisons run for every item.
                            If itemHokm.Rows(i)("CodePardakht") <> ClsGlobal.CodePardakht.HoghoghMabna And itemHokm.Rows(i)("CodePardakht") <> ClsGlobal.CodePardakht.AfzayeshSanavati And itemHokm.Rows(i)("CodePardakht") <> ClsGlobal.CodePardakht.AfzayeshSanavatiBasij Then

                                ' Only non-null FiNew values join _suMogharari here. When the
                                ' three band codes each appear at most once, it ends equal to
                                ' _BandD, since both then sum every item's FiNew with nulls as 0.
                                If IsDBNull(itemHokm(i)("FiNew")) = False Then _suMogharari = _suMogharari + itemHokm(i)("FiNew")

                                ' Slot order follows the row order the item search returns, so a
                                ' different order of that result moves amounts between printed
                                ' bands.
                                Select Case counter
                                    Case 0
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")
                                        ' If the code appears twice, the count is 2, the slot
                                        ' keeps whatever the column copy put there, and only the
                                        ' label is written.
                                        If dv1.Count = 1 Then Mrow("Bandc") = dv1(0)("FiNew")
                                        Mrow("Bandcs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 1
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        ' Second extra item. The pattern repeats for each slot up
                                        ' to Bandl, each with its own amount and label column.
                                        If dv1.Count = 1 Then Mrow("Bandd") = dv1(0)("FiNew")
                                        Mrow("Bandds") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 2
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("BandE") = dv1(0)("FiNew")
                                        Mrow("BandEs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1

                                    Case 3
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("BandF") = dv1(0)("FiNew")
                                        Mrow("BandFs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 4
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("BandG") = dv1(0)("FiNew")
                                        Mrow("BandGs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 5
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("BandH") = dv1(0)("FiNew")
                                        Mrow("BandHs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 6
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("BandI") = dv1(0)("FiNew")
                                        Mrow("BandIs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 7
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("BandJ") = dv1(0)("FiNew")
                                        Mrow("BandJs") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 8
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("Bandk") = dv1(0)("FiNew")
                                        Mrow("Bandks") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    Case 9
                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then Mrow("Bandl") = dv1(0)("FiNew")

                                        Mrow("Bandls") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        counter += 1
                                    ' From the eleventh extra item on, amounts add into Bandm and
                                    ' Bandms holds the last label. Example: twelve extra items put
                                    ' ten amounts into Bandc to Bandl, and the last two, summed,
                                    ' into Bandm under the twelfth item's label.
                                    Case Else

                                        dv1.RowFilter = "CodePardakht=" & itemHokm.Rows(i)("CodePardakht")

                                        If dv1.Count = 1 Then
                                            ' Bandm starts as DBNull unless the column copy filled
                                            ' it. The first overflow item sets it and later ones
                                            ' add to it through CLng.
                                            If IsDBNull(Mrow("Bandm")) Then
                                                Mrow("Bandm") = dv1(0)("FiNew")
                                            Else
                                                Mrow("Bandm") = CLng(Mrow("Bandm")) + dv1(0)("FiNew")
                                            End If

                                        End If
                                        Mrow("Bandms") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(itemHokm.Rows(i)("CodePardakht")))
                                        ' counter still advances past 10, so every later item
                                        ' keeps landing in the Case Else branch.
                                        counter += 1
                                End Select
                            End If

                        Next

                        ' Post may hold a code or ready text. A numeric value goes through
                        ' GetString_Post, any other text prints as given, and a null cell leaves
                        ' the copied value.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Post").Value) = False Then

                            If IsNumeric(GrdInfo.CurrentRow.Cells("Post").Value) Then
                                Mrow("Post") = _FixFarsi_Hokm(ClsGlobal.GetString_Post(GrdInfo.CurrentRow.Cells("Post").Value))
                            Else
                                Mrow("Post") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Post").Value)
                            End If
                        End If
                        ' For these plain text fields, each non-null cell is written again through
                        ' _FixFarsi_Hokm. A null cell leaves the value the column copy set.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Reshte_Madrak").Value) = False Then Mrow("Reshte_Madrak") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Reshte_Madrak").Value)

                        If IsDBNull(GrdInfo.CurrentRow.Cells("Name").Value) = False Then Mrow("Name") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Name").Value)
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Family").Value) = False Then Mrow("Family") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Family").Value)
                        If IsDBNull(GrdInfo.CurrentRow.Cells("NFather").Value) = False Then Mrow("NFather") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("NFather").Value)
                        If IsDBNull(GrdInfo.CurrentRow.Cells("MSodor").Value) = False Then Mrow("MSodor") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("MSodor").Value)
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Mborn").Value) = False Then Mrow("Mborn") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Mborn").Value)
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Sharh").Value) = False Then Mrow("Sharh") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Sharh").Value)
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Vahed").Value) = False Then Mrow("Vahed") = _FixFarsi_Hokm(GrdInfo.CurrentRow.Cells("Vahed").Value)
                        ' RASTEH is looked up with GetString_Rasteh only when it is numeric. A
                        ' non-numeric value keeps the raw copy without _FixFarsi_Hokm.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("RASTEH").Value) = False Then

                            If IsNumeric(GrdInfo.CurrentRow.Cells("RASTEH").Value) Then
                                Mrow("RASTEH") = _FixFarsi_Hokm(ClsGlobal.GetString_Rasteh(GrdInfo.CurrentRow.Cells("RASTEH").Value))
                            End If
                        End If

                        ' Maghta follows the RASTEH rule with GetString_Maghta.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Maghta").Value) = False Then

                            If IsNumeric(GrdInfo.CurrentRow.Cells("Maghta").Value) Then
                                Mrow("Maghta") = _FixFarsi_Hokm(ClsGlobal.GetString_Maghta(GrdInfo.CurrentRow.Cells("Maghta").Value))
                            End If
                        End If

                        ' Reshteh_Shoghli follows the same rule, looked up with
                        ' GetString_Rashteh_Shoghli.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Reshteh_Shoghli").Value) = False Then

                            If IsNumeric(GrdInfo.CurrentRow.Cells("Reshteh_Shoghli").Value) Then
                                Mrow("Reshteh_Shoghli") = _FixFarsi_Hokm(ClsGlobal.GetString_Rashteh_Shoghli(GrdInfo.CurrentRow.Cells("Reshteh_Shoghli").Value))
                            End If
                        End If

                        ' Or evaluates both sides. RotbeShoghli prints blank when the cell is null
                        ' or when _Show_Maratabe is False, so that flag hides the field even when
                        ' data exists.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("RotbeShoghli").Value) Or _Show_Maratabe = False Then
                            Mrow("RotbeShoghli") = String.Empty
                        Else
                            Mrow("RotbeShoghli") = _FixFarsi_Hokm(ClsGlobal.GetString_Rotbe(GrdInfo.CurrentRow.Cells("RotbeShoghli").Value))
                        End If

                        ' Madrak is always looked up, never printed raw. Unlike Post, a text value
                        ' here goes to GetString_Madrak_View as it is.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Madrak").Value) = False Then Mrow("Madrak") = _FixFarsi_Hokm(ClsGlobal.GetString_Madrak_View(GrdInfo.CurrentRow.Cells("Madrak").Value))


                        ' TypeHokm is turned from its code into text. A null cell keeps the copied
                        ' value.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("TypeHokm").Value) = False Then
                            Mrow("TypeHokm") = _FixFarsi_Hokm(ClsGlobal.GetString_TypeHokm(GrdInfo.CurrentRow.Cells("TypeHokm").Value))
                        End If
                        If IsDBNull(GrdInfo.CurrentRow.Cells("SnHokm").Value) = False Then
                            ' SnHokm is copied unchanged, with no lookup and no _FixFarsi_Hokm.
                            Mrow("SnHokm") = GrdInfo.CurrentRow.Cells("SnHokm").Value
                        End If
                        ' Taahol, like RotbeShoghli, prints an empty string rather than DBNull
                        ' when missing.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Taahol").Value) Then
                            Mrow("Taahol") = String.Empty
                        Else
                            Mrow("Taahol") = _FixFarsi_Hokm(ClsGlobal.GetString_Taahol(GrdInfo.CurrentRow.Cells("Taahol").Value))
                        End If

                        ' olad, Sal, Mah and Roz default to 0 on a null cell, while Zarib_Sanavati
                        ' defaults to an empty string.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("olad").Value) Then
                            Mrow("olad") = 0
                        Else
                            Mrow("olad") = GrdInfo.CurrentRow.Cells("olad").Value
                        End If

                        If IsDBNull(GrdInfo.CurrentRow.Cells("Zarib_Sanavati").Value) Then
                            Mrow("Zarib_Sanavati") = String.Empty
                        Else
                            Mrow("Zarib_Sanavati") = GrdInfo.CurrentRow.Cells("Zarib_Sanavati").Value
                        End If
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Sal").Value) Then
                            Mrow("Sal") = 0
                        Else
                            Mrow("Sal") = GrdInfo.CurrentRow.Cells("Sal").Value
                        End If
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Mah").Value) Then
                            Mrow("Mah") = 0
                        Else
                            Mrow("Mah") = GrdInfo.CurrentRow.Cells("Mah").Value
                        End If
                        If IsDBNull(GrdInfo.CurrentRow.Cells("Roz").Value) Then
                            Mrow("Roz") = 0
                        Else
                            Mrow("Roz") = GrdInfo.CurrentRow.Cells("Roz").Value
                        End If
                        ' Repeats the olad step with the same result, so the value is the same
                        ' whichever copy runs last.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("olad").Value) Then
                            Mrow("olad") = 0
                        Else
                            Mrow("olad") = GrdInfo.CurrentRow.Cells("olad").Value
                        End If


                        ' Dates are reformatted only when DtEjra is present. With DtEjra null,
                        ' DtEjra, DtSodor and DtBorn all keep their copied values.
                        If IsDBNull(GrdInfo.CurrentRow.Cells("DtEjra").Value) = False Then

                            ' The short form applies when the DtEjra text is ten characters and
                            ' its first four digits are below 1400. And evaluates both sides, so
                            ' Substring(0, 4) and CDbl also run for other lengths. A text shorter
                            ' than four characters, or one that does not start with a number,
                            ' throws into the catch.
                            If GrdInfo.CurrentRow.Cells("DtEjra").Text.Length = 10 And CDbl(GrdInfo.CurrentRow.Cells("DtEjra").Text.Substring(0, 4)) < 1400 Then

                                If IsDBNull(GrdInfo.CurrentRow.Cells("DtEjra").Value) = False Then
                                    ' Drops the first two characters, so 1398/05/12 becomes
                                    ' 98/05/12.
                                    If GrdInfo.CurrentRow.Cells("DtEjra").Text.Length = 10 Then Mrow("DtEjra") = GrdInfo.CurrentRow.Cells("DtEjra").Text.Substring(2, 8)
                                    ' Splits on ClsGlobal._Dt_Seplator and joins the first three
                                    ' parts again with it. Text after a third separator is
                                    ' dropped, and fewer than three parts throw.
                                    Mrow("DtEjra") = CStr(Mrow("DtEjra")).Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator & CStr(Mrow("DtEjra")).Split(ClsGlobal._Dt_Seplator)(1) & ClsGlobal._Dt_Seplator & CStr(Mrow("DtEjra")).Split(ClsGlobal._Dt_Seplator)(2)
                                Else
                                    Mrow("DtSodor") = String.Empty
                                End If

                                ' DtSodor gets the same shortening and rejoin as DtEjra, and an
                                ' empty string when null.
                                If IsDBNull(GrdInfo.CurrentRow.Cells("DtSodor").Value) = False Then
                                    If GrdInfo.CurrentRow.Cells("DtSodor").Text.Length = 10 Then Mrow("DtSodor") = GrdInfo.CurrentRow.Cells("DtSodor").Text.Substring(2, 8)
                                    Mrow("DtSodor") = CStr(Mrow("DtSodor")).Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator & CStr(Mrow("DtSodor")).Split(ClsGlobal._Dt_Seplator)(1) & ClsGlobal._Dt_Seplator & CStr(Mrow("DtSodor")).Split(ClsGlobal._Dt_Seplator)(2)
                                Else
                                    Mrow("DtSodor") = String.Empty
                                End If


                                ' A null DtBorn prints as an empty string.
                                If IsDBNull(GrdInfo.CurrentRow.Cells("DtBorn").Value) Then
                                    Mrow("DtBorn") = String.Empty
                                Else
                                    ' DtBorn has two stored forms. A value that IsDate accepts is
                                    ' shortened like DtEjra, while an eight-character value such
                                    ' as 13650412 is split into 1365/04/12.
                                    If IsDate(GrdInfo.CurrentRow.Cells("DtBorn").Value) Then
                                        If GrdInfo.CurrentRow.Cells("DtBorn").Text.Length = 10 Then Mrow("DtBorn") = GrdInfo.CurrentRow.Cells("DtBorn").Text.Substring(2, 8)
                                    Else
                                        If GrdInfo.CurrentRow.Cells("DtBorn").Text.Length = 8 Then Mrow("DtBorn") = GrdInfo.CurrentRow.Cells("DtBorn").Value.ToString.Substring(0, 4) & "/" & GrdInfo.CurrentRow.Cells("DtBorn").Value.ToString().Substring(4, 2) & "/" & GrdInfo.CurrentRow.Cells("DtBorn").Value.ToString().Substring(6, 2)
                                    End If
                                    ' Both forms then pass the same three-part rejoin. The
                                    ' eight-character branch inserts /, so the rejoin finds three
                                    ' parts only when _Dt_Seplator is /.
                                    Mrow("DtBorn") = CStr(Mrow("DtBorn")).Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator & CStr(Mrow("DtBorn")).Split(ClsGlobal._Dt_Seplator)(1) & ClsGlobal._Dt_Seplator & CStr(Mrow("DtBorn")).Split(ClsGlobal._Dt_Seplator)(2)
                                End If

                            Else

                                ' Long form, used for a DtEjra of 1400 or later or one not ten
                                ' characters long. DtSodor still loses its first two characters,
                                ' so 1401/02/03 prints 01/02/03, and its text must be at least ten
                                ' characters long.
                                If IsDBNull(GrdInfo.CurrentRow.Cells("DtSodor").Value) = False Then
                                    Mrow("DtSodor") = GrdInfo.CurrentRow.Cells("DtSodor").Text.Substring(2, 8)
                                Else
                                    Mrow("DtSodor") = String.Empty
                                End If


                                If IsDBNull(GrdInfo.CurrentRow.Cells("DtBorn").Value) Then
                                    Mrow("DtBorn") = String.Empty
                                Else
                                    ' A DtBorn accepted by IsDate is copied as the cell value, not
                                    ' its text, with no shortening.
                                    If IsDate(GrdInfo.CurrentRow.Cells("DtBorn").Value) Then
                                        Mrow("DtBorn") = GrdInfo.CurrentRow.Cells("DtBorn").Value
                                    Else
                                        ' Only the eight-character form is rebuilt with slashes.
                                        ' Any other non-date value keeps the copied value.
                                        If GrdInfo.CurrentRow.Cells("DtBorn").Text.Length = 8 Then Mrow("DtBorn") = GrdInfo.CurrentRow.Cells("DtBorn").Value.ToString.Substring(0, 4) & "/" & GrdInfo.CurrentRow.Cells("DtBorn").Value.ToString().Substring(4, 2) & "/" & GrdInfo.CurrentRow.Cells("DtBorn").Value.ToString().Substring(6, 2)
                                    End If
                                End If
                            End If

                        End If
                        ' Ostan and Mantagheh come from _Set_Parameter for the current
                        ' _CurrentMantaghe, not from the grid.
                        Mrow("Ostan") = _FixFarsi_Hokm(_Set_Parameter(Parameter._Calrorio_OstanMantaghe, _CurrentMantaghe))
                        Mrow("Mantagheh") = _FixFarsi_Hokm(_Set_Parameter(Parameter._Mantaghe, _CurrentMantaghe))
                        ' Noskheh is the only field that differs between the three printed copies.
                        ' This first row carries the first label.
                        Mrow("Noskheh") = "بايگاني"

                        ' Mrow is finished before it is added, because the two copies below are
                        ' read from it.
                        dt.Rows.Add(Mrow)

                        Dim Mrow1 As DataRow
                        ' A DataRow can belong to a table only once, so each copy is a fresh
                        ' NewRow filled column by column by index. Both rows come from dt, so the
                        ' indexes line up.
                        Mrow1 = dt.NewRow()

                        For i = 0 To dt.Columns.Count - 1

                            Mrow1(i) = Mrow(i)

                        Next
                        ' The second copy changes only Noskheh. Every amount, text and date field
                        ' matches the first row.
                        Mrow1("Noskheh") = "مستخدم"
                        dt.Rows.Add(Mrow1)

                        ' Mrow is reused for the third copy, built from Mrow1. The first row is
                        ' already in dt, so reassigning the variable leaves it untouched.
                        Mrow = dt.NewRow()
                        For i = 0 To dt.Columns.Count - 1
                            Mrow(i) = Mrow1(i)

                        Next
                        ' The third label is the only change, so the report receives three rows
                        ' that differ in Noskheh alone.
                        Mrow("Noskheh") = "امور مالي"
                        dt.Rows.Add(Mrow)

                        Dim frmp As New FrmPrint
                        ' _IS_AFour selects RptHokmAFour, otherwise RptHokmAFive. Both get the
                        ' same three-row table and the same name and post parameters, and they
                        ' differ only in the amount parameters they receive.
                        If _IS_AFour Then


                            Dim rpt As New RptHokmAFour
                            rpt.SetDataSource(dt)

                            ' CInt throws if _CurrentMantaghe is not numeric. mntg is used only as
                            ' the key for the _Set_Parameter fallbacks.
                            Dim mntg As Integer = CInt(_CurrentMantaghe)
                            Dim Param As New ClsParameter.InfoTable
                            Param._Id_TbMantaghe = _CurrentMantaghe
                            ' The license lookup for _CurrentMantaghe may supply NameRiasat,
                            ' FamilyRiasat and PostRiasat, which take precedence over the
                            ' _Set_Parameter values field by field.
                            Dim db As ClsParameterView = (New ClsParameterAccess)._Search_View_License(Param, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            Dim NameRiasat As String = String.Empty, FamilyRiasat As String = String.Empty
                            Dim PostRiasat As String = String.Empty
                            ' Only a result of exactly one license row is used. Zero or several
                            ' rows fall back entirely to _Set_Parameter.
                            If db.Rows.Count = 1 Then
                                ' IIf evaluates both arguments, so _Set_Parameter runs for each
                                ' field even when the license row has a value. Only a DBNull field
                                ' takes the parameter value.
                                NameRiasat = IIf(IsDBNull(db.Rows(0)("NameRiasat")), _Set_Parameter(Parameter._NameRiasat, mntg), db.Rows(0)("NameRiasat"))
                                FamilyRiasat = IIf(IsDBNull(db.Rows(0)("FamilyRiasat")), _Set_Parameter(Parameter._FamilyRiasat, mntg), db.Rows(0)("FamilyRiasat"))
                                PostRiasat = IIf(IsDBNull(db.Rows(0)("PostRiasat")), _Set_Parameter(Parameter._PostRiasat, mntg), db.Rows(0)("PostRiasat"))
                            Else
                                NameRiasat = _Set_Parameter(Parameter._NameRiasat, mntg)
                                FamilyRiasat = _Set_Parameter(Parameter._FamilyRiasat, mntg)
                                PostRiasat = _Set_Parameter(Parameter._PostRiasat, mntg)
                            End If

                            rpt.SetParameterValue(_NamePostModir, PostRiasat)
                            ' Name and family are joined with one space, so two empty values give
                            ' a single space.
                            rpt.SetParameterValue(_NameModir, NameRiasat & " " & FamilyRiasat)
                            ' Hogh gets _headerHokm and Sumi gets _BandD. Horof is the text that
                            ' GetString_Numeric makes of _BandD, and it does not pass through
                            ' _FixFarsi_Hokm.
                            rpt.SetParameterValue("Hogh", _headerHokm)
                            rpt.SetParameterValue("Sumi", _BandD)
                            rpt.SetParameterValue("Horof", ClsGlobal.GetString_Numeric(_BandD))
                            ' The viewer form shows whichever report was built, so both branches
                            ' end by setting the same ReportSource.
                            frmp.CrsViw.ReportSource = rpt
                        Else
                            Dim rpt As New RptHokmAFive()
                            rpt.SetDataSource(dt)

                            Dim mntg As Integer = CInt(_CurrentMantaghe)
                            Dim Param As New ClsParameter.InfoTable
                            Param._Id_TbMantaghe = _CurrentMantaghe
                            ' Same license lookup and per-field fallback as the RptHokmAFour
                            ' branch.
                            Dim db As ClsParameterView = (New ClsParameterAccess)._Search_View_License(Param, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            Dim NameRiasat As String = String.Empty, FamilyRiasat As String = String.Empty
                            Dim PostRiasat As String = String.Empty
                            If db.Rows.Count = 1 Then
                                NameRiasat = IIf(IsDBNull(db.Rows(0)("NameRiasat")), _Set_Parameter(Parameter._NameRiasat, mntg), db.Rows(0)("NameRiasat"))
                                FamilyRiasat = IIf(IsDBNull(db.Rows(0)("FamilyRiasat")), _Set_Parameter(Parameter._FamilyRiasat, mntg), db.Rows(0)("FamilyRiasat"))
                                PostRiasat = IIf(IsDBNull(db.Rows(0)("PostRiasat")), _Set_Parameter(Parameter._PostRiasat, mntg), db.Rows(0)("PostRiasat"))
                            Else
                                NameRiasat = _Set_Parameter(Parameter._NameRiasat, mntg)
                                FamilyRiasat = _Set_Parameter(Parameter._FamilyRiasat, mntg)
                                PostRiasat = _Set_Parameter(Parameter._PostRiasat, mntg)
                            End If

                            rpt.SetParameterValue(_NamePostModir, PostRiasat)
                            rpt.SetParameterValue(_NameModir, NameRiasat & " " & FamilyRiasat)
                            ' RptHokmAFive receives no Hogh or Sumi, only Horof. That text is
                            ' built from _suMogharari rather than _BandD and passes through
                            ' _FixFarsi_Hokm.
                            rpt.SetParameterValue("Horof", _FixFarsi_Hokm(ClsGlobal.GetString_Numeric(_suMogharari)))
                            frmp.CrsViw.ReportSource = rpt
                        End If
                        ' ShowDialog blocks until the viewer closes, and only then are the report
                        ' closed and the form disposed. A failure before this point skips both and
                        ' goes to the catch.
                        frmp.ShowDialog()
                        ' TryCast gives Nothing when the viewer's source is not a ReportDocument,
                        ' so Close runs only on a document.
                        Dim _Rpt = TryCast(frmp.CrsViw.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                        If _Rpt IsNot Nothing Then _Rpt.Close()
                        frmp.Dispose()

                    End If

                ' The comparison sheet works on the checked grid rows, not the current row, and
                ' places only rows whose State is _New.
                Case _State.PrintHokmVaghfe

                    Dim dt As New ClsHdrVagh
                    Dim drHeader As DataRow = dt.NewRow()
                    ' drHeader is added empty and filled for each decree later. Its columns are
                    ' addressed by position, two per decree.
                    dt.Rows.Add(drHeader)

                    Dim ClsinfoPrint As New ClsDetailVagh
                    ' ClsinfoPrint is the report's data source. It has 29 rows per block of eight
                    ' decrees, with Sharh holding the row label and numbered columns holding new
                    ' and old values in pairs.
                    Dim Drow As DataRow = ClsinfoPrint.NewRow()
                    ' counter is the decree's slot within its block. Column counter * 2 holds
                    ' FiNew and column counter * 2 + 1 holds FiOld.
                    Dim counter As Integer = 0
                    ' _sumAllCurrent, _sumAllPrev, _sumKosorCurrent, _sumKosorPrev,
                    ' _sanavati_Curret and _mahe are column totals, cleared after each decree is
                    ' written. _moosheKosor_PrevYear, _sanavati_PrevYear, _AfzayeshtKosor and
                    ' _sanavatiKosorPrev hold the deductible bases for the month timeline and are
                    ' cleared at the end of each decree's iteration.
                    Dim _sumAllCurrent As Long = 0
                    Dim _sumAllPrev As Long = 0
                    Dim _sanavati_Curret As Long = 0
                    Dim _mahe As Long = 0
                    Dim _sumKosorCurrent As Long = 0
                    Dim _sumKosorPrev As Long = 0
                    Dim _moosheKosor_PrevYear As Long = 0
                    Dim _AfzayeshtKosor As Long = 0
                    Dim _sanavati_PrevYear As Long = 0
                    Dim _sanavatiKosorPrev As Long = 0
                    Dim BackHoghGoroh As Integer = -1

                    ' _infoTbRizKosor gets one row per year and month of deductible pay. These
                    ' added identity columns are untyped, so DataTable makes them String columns.
                    Dim _infoTbRizKosor As New ClsTbRizKosorView
                    _infoTbRizKosor.Columns.Add("Code")
                    _infoTbRizKosor.Columns.Add("Name")
                    _infoTbRizKosor.Columns.Add("Family")
                    _infoTbRizKosor.Columns.Add("NFather")
                    _infoTbRizKosor.Columns.Add("CMeli")
                    _infoTbRizKosor.Columns.Add("ShSh")
                    _infoTbRizKosor.Columns.Add("MSodor")
                    _infoTbRizKosor.Columns.Add("ShMostakhdem")
                    _infoTbRizKosor.Columns.Add("ID_TbPrs")
                    _infoTbRizKosor.Columns.Add("Id_TbHokms")
                    Dim Mrow As DataRow = _infoTbRizKosor.NewRow()
                    Dim _ClsTbDetailFormFiveOneView As New ClsTbDetailFormFiveOneView
                    ' The five-one table's rows get only their names here. Rows 15 to 17 are
                    ' filled from the timeline at the end.
                    Dim Mrow2 As DataRow = _ClsTbDetailFormFiveOneView.NewRow()

                    ' Creates the label rows first, because the decree loop writes into them by
                    ' index. kk runs from 0 to Floor(checked / 8) inclusive, so 3 checked rows
                    ' give one 29-row block, 8 give two and 17 give three.
                    For kk As Integer = 0 To Math.Floor(GrdInfo.GetCheckedRows.Length / 8)
                        ' II is the row offset inside a block. The value writes below use the same
                        ' offsets, so a label moved here has to move with the CodePardakht case
                        ' that writes to that offset.
                        For II = 0 To 28
                            Select Case II

                                ' Offsets 0 to 2 label type, execution date and group. Offsets 3
                                ' to 25 label pay codes, some shared by two or three codes.
                                ' Offsets 26 to 28 label the total, the deductible total and the
                                ' deductible difference.
                                Case 0
                                    Drow("Sharh") = "نوع حکم"
                                    ' Mrow2 names a row of the five-one table. Only offsets 0 to
                                    ' 19 have one.
                                    Mrow2("Name_TbDetailFormFiveOne") = "حقوق ثابت"
                                Case 1
                                    Drow("Sharh") = "تاریخ اجرای حکم"

                                    Mrow2("Name_TbDetailFormFiveOne") = "تفاوت تطبیق"
                                Case 2
                                    Drow("Sharh") = "گروه/طبقه شغلی"
                                    Mrow2("Name_TbDetailFormFiveOne") = "فوق العاده ایثارگری"
                                Case 3
                                    ' Labels joined with / mark rows shared by several codes. The
                                    ' value writes for those rows list the same codes.
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghMabna) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShoghl))

                                    Mrow2("Name_TbDetailFormFiveOne") = "فوق العاده نشان های دولتی"
                                Case 4
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShaghel))
                                    Mrow2("Name_TbDetailFormFiveOne") = "خدمت در مناطق جنگ زده"
                                Case 5
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeShoghl))
                                    Mrow2("Name_TbDetailFormFiveOne") = "فوق العاده سختی کار و کار در محیط غیر متعارف"
                                Case 6
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeSakhtiKar))
                                    Mrow2("Name_TbDetailFormFiveOne") = "فوق العاده شغل مشاغل تخصصی"
                                Case 7
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.mahromiat_Az_Tashilat) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth))
                                    Mrow2("Name_TbDetailFormFiveOne") = "فوق العاده ویژه"
                                Case 8
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.MahrimiatRosta) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeRotbeBandi))
                                    Mrow2("Name_TbDetailFormFiveOne") = "سایر مزایای مشمول برداشت کسور"
                                Case 9
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Badi_Ab_O_Hava))
                                    Mrow2("Name_TbDetailFormFiveOne") = "جمع حقوق و مزایای مشمول برداشت کسور"
                                Case 10
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeBarjestegi) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran))
                                    Mrow2("Name_TbDetailFormFiveOne") = "تفکیک حقوق و مزایا بر اساس نوع محاسبه کسور"
                                Case 11
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AeleMandi))
                                    Mrow2("Name_TbDetailFormFiveOne") = "حقوق و مزایای کارکنان مازاد بر سی سال"
                                Case 12
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.olad))
                                    Mrow2("Name_TbDetailFormFiveOne") = "حقوق و مزایای خدمت نیمه وقت بانوان"
                                Case 13
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HadeaghlDaryafti))
                                    Mrow2("Name_TbDetailFormFiveOne") = "حقوق و مزایای سایر کارکنان"
                                Case 14
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HaghMasoliat) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeModiriat))
                                    Mrow2("Name_TbDetailFormFiveOne") = "کسور بازنشستگی"
                                Case 15
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeJazbModiran) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeJazb) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh))
                                    Mrow2("Name_TbDetailFormFiveOne") = "مقرری ماه اول"
                                Case 16
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.KomakHazineMaskan) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeIsargari))
                                    Mrow2("Name_TbDetailFormFiveOne") = "کسور بازنشستگی سهم کارمند 9 %"
                                Case 17
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.fogholAdeTadil) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil))
                                    Mrow2("Name_TbDetailFormFiveOne") = "کسور بازنشستگی سهم کارفرما 5/13 %"
                                Case 18
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeVizheh))
                                    Mrow2("Name_TbDetailFormFiveOne") = "اقساط کسور خدمت غیررسمی"
                                Case 19
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.JazbManateghMahrom) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeIsargariMade51))
                                    Mrow2("Name_TbDetailFormFiveOne") = "سایر"
                                Case 20
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98))
                                Case 21
                                    Drow("Sharh") = _FixFarsi_Hokm(ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeEstesNai) & "/" & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbigh))
                                Case 22
                                    Drow("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tarmim)
                                Case 23
                                    Drow("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeTakhassosi)
                                Case 24
                                    Drow("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeKhas)
                                Case 25
                                    Drow("Sharh") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati)
                                Case 26
                                    ' The last three labels are fixed text. Offset 26 is written
                                    ' again after each decree.
                                    Drow("Sharh") = "جمع"
                                Case 27
                                    Drow("Sharh") = "مجموع مشمول کسور"
                                Case 28
                                    Drow("Sharh") = "اختلاف کسور"
                            End Select
                            ' Each row is added and a fresh one made for the next offset, because
                            ' a DataRow can be added only once.
                            ClsinfoPrint.Rows.Add(Drow)
                            Drow = ClsinfoPrint.NewRow
                            ' The five-one rows are built only in the first block, giving 20 rows
                            ' whatever the block count.
                            If II < 20 And kk = 0 Then
                                _ClsTbDetailFormFiveOneView.Rows.Add(Mrow2)
                                Mrow2 = _ClsTbDetailFormFiveOneView.NewRow
                            End If

                        Next


                    Next
                    ' dv is shared by the merge lookups, the padding step and the final sort. Each
                    ' use sets its Table and filter again.
                    Dim dv As New DataView

                    ' Each decree's month span ends at the next checked row's date, so the spans
                    ' follow the grid's checked order.
                    For i = 0 To GrdInfo.GetCheckedRows.Length - 1

                        ' Rows in any other State are skipped entirely, but they still count in i,
                        ' which sets the block through Floor(i / 8).
                        If GrdInfo.GetCheckedRows(i).Cells("State").Value = ClsGlobal._StateHokm._New Then

                            ' After eight placed decrees counter wraps to 0, so the ninth new
                            ' decree goes back to columns 0 and 1. The block comes from i over all
                            ' checked rows, so slot and block advance together only while every
                            ' checked row is _New.
                            If counter Mod 8 = 0 And counter <> 0 Then
                                counter = 0
                            End If
                            Dim infoItemHokm As New ClsTbItemHokm.InfoTable
                            infoItemHokm._ID_TbHokm = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value
                            ' A fresh item search is made for each decree. A decree with no items
                            ' writes no rows 0 to 25 but still gets its totals and group.
                            Dim itemHokm As ClsTbItemHokm = (New ClsTbItemHokmAccess())._Search(infoItemHokm, ClsGlobal._TypeDataBase.None, "", Nothing)

                            ' In the header row the type label goes in the even column and DtEjra
                            ' in the odd column.
                            drHeader(counter * 2 + 1) = GrdInfo.GetCheckedRows(i).Cells("DtEjra").Value
                            drHeader(counter * 2) = ClsGlobal.GetString_TypeHokm(GrdInfo.GetCheckedRows(i).Cells("TypeHokm").Value)

                            ' Runs once per item. The identity and date writes below repeat for
                            ' every item with the same values.
                            For j = 0 To itemHokm.Rows.Count - 1

                                ' Identity fields go to row counter * 2 of the whole table, with
                                ' no block offset. For counter 3 that is row 6.
                                ClsinfoPrint.Rows(counter * 2)("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                ClsinfoPrint.Rows(counter * 2)("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                ClsinfoPrint.Rows(counter * 2)("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                ClsinfoPrint.Rows(counter * 2)("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value

                                ' The block's base row is Floor(i / 8) * 29. For i = 10 the base
                                ' is 29, so offset 3 lands on row 32. Offset 0 gets the type label
                                ' in both columns of the pair.
                                ClsinfoPrint.Rows((Math.Floor(i / 8)) * 29)(counter * 2) = ClsGlobal.GetString_TypeHokm(GrdInfo.GetCheckedRows(i).Cells("TypeHokm").Value)
                                ClsinfoPrint.Rows((Math.Floor(i / 8)) * 29)(counter * 2 + 1) = ClsinfoPrint.Rows(Math.Floor(i / 8) * 29)(counter * 2)
                                ' Offset 1 holds DtEjra in both columns. It must be written before
                                ' the year test below, which reads its first four characters back
                                ' from this cell.
                                ClsinfoPrint.Rows(Math.Floor((i / 8)) * 29 + 1)(counter * 2) = GrdInfo.GetCheckedRows(i).Cells("DtEjra").Value
                                ClsinfoPrint.Rows(Math.Floor((i / 8)) * 29 + 1)(counter * 2 + 1) = ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 1)(counter * 2)


                                ' Each case copies FiNew to the new column and FiOld to the old
                                ' column, with 0 for DBNull. Where two or three codes share a row,
                                ' the item that comes last overwrites the others, since amounts
                                ' are not summed.
                                Select Case itemHokm.Rows(j)("CodePardakht")

                                    Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.HaghShoghl
                                        ClsinfoPrint.Rows(Math.Floor((i / 8)) * 29 + 3)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))

                                        ClsinfoPrint.Rows(Math.Floor((i / 8)) * 29 + 3)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))


                                    Case ClsGlobal.CodePardakht.FogholadeShoghl
                                        ClsinfoPrint.Rows(Math.Floor((i / 8)) * 29 + 5)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows(Math.Floor((i / 8)) * 29 + 5)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.FogholadeSakhtiKar

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 6)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 6)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.mahromiat_Az_Tashilat, ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 7)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 7)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.MahrimiatRosta, ClsGlobal.CodePardakht.FogholadeRotbeBandi

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 8)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 8)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.Badi_Ab_O_Hava

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 9)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 9)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.FogholAdeBarjestegi, ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 10)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 10)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.AeleMandi

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 11)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 11)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))


                                    Case ClsGlobal.CodePardakht.olad

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 12)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 12)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.HadeaghlDaryafti

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 13)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 13)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.HaghMasoliat, ClsGlobal.CodePardakht.FogholAdeModiriat

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 14)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 14)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    ' Case 144 matches that literal CodePardakht value and writes
                                    ' offset 15.
                                    Case 144

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 15)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 15)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.KomakHazineMaskan, ClsGlobal.CodePardakht.FogholAdeIsargari

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 16)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 16)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    ' Three codes share offset 17, so a decree carrying more than
                                    ' one of them prints only the last item's amounts.
                                    Case ClsGlobal.CodePardakht.fogholAdeTadil, ClsGlobal.CodePardakht.TarmimFogholAdeJazb, ClsGlobal.CodePardakht.Tadil

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 17)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 17)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.FogholAdeVizheh

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 18)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 18)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.JazbManateghMahrom, ClsGlobal.CodePardakht.FogholadeIsargariMade51

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 19)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 19)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi, ClsGlobal.CodePardakht.TafavotBandYe98

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 20)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 20)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    ' Offset 21 serves three codes under the same last-item-wins
                                    ' rule.
                                    Case ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.TafavotTabiigh, ClsGlobal.CodePardakht.FogholAdeEstesNai

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 21)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 21)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.Tarmim

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 22)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 22)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))


                                    Case ClsGlobal.CodePardakht.FogholadeTakhassosi

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 23)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 23)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    Case ClsGlobal.CodePardakht.FogholadeKhas

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 24)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 24)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                    Case ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati

                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 25)(counter * 2) = IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 25)(counter * 2 + 1) = IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                    ' The two seniority codes are summed instead of overwritten.
                                    ' FiNew goes to _sanavati_Curret and FiOld to _mahe, and both
                                    ' are written to offset 4 after the item loop. Example:
                                    ' 800,000 and 200,000 new give 1,000,000.
                                    Case ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij

                                        _sanavati_Curret = _sanavati_Curret + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                        _mahe = _mahe + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))


                                End Select

                                ' Every item, listed above or not, adds to the offset 26 totals.
                                If IsDBNull(itemHokm.Rows(j)("FiNew")) = False Then _sumAllCurrent += CLng(itemHokm.Rows(j)("FiNew"))
                                If IsDBNull(itemHokm.Rows(j)("FiOld")) = False Then _sumAllPrev += CLng(itemHokm.Rows(j)("FiOld"))
                                ' A DBNull code skips the deductible step. Otherwise the year of
                                ' this decree's DtEjra picks a code list: above 1387, above 1369
                                ' or above 1350. For an earlier year no item counts.
                                If IsDBNull(itemHokm.Rows(j)("CodePardakht")) = False Then

                                    ' Reads the year back from offset 1. A DtEjra of 1390/01/01
                                    ' gives 1390 and the first list. CDbl throws when the text
                                    ' does not start with a number, ending the click in the catch.
                                    If CDbl(ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 1)(counter * 2).ToString.Substring(0, 4)) > 1387 Then
                                        Select Case itemHokm.Rows(j)("CodePardakht")
                                            ' In every year branch, codes in the first Case feed
                                            ' _moosheKosor_PrevYear from FiNew and _AfzayeshtKosor
                                            ' from FiOld. Codes in the second Case feed
                                            ' _sanavati_PrevYear and _sanavatiKosorPrev. Both
                                            ' Cases also feed _sumKosorCurrent and _sumKosorPrev.
                                            Case ClsGlobal.CodePardakht.HaghShaghel, ClsGlobal.CodePardakht.HaghShoghl, ClsGlobal.CodePardakht.Shoghl_Herfei, ClsGlobal.CodePardakht.FogholAdeModiriat
                                                _sumKosorCurrent = _sumKosorCurrent + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sumKosorPrev = _sumKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                                _moosheKosor_PrevYear = _moosheKosor_PrevYear + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _AfzayeshtKosor = _AfzayeshtKosor + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                            ' When _Form580_FogholadeIsargari51_Delete is True,
                                            ' the IIf entry becomes -1, which no code equals, so
                                            ' FogholadeIsargariMade51 stops counting as
                                            ' deductible.
                                            Case ClsGlobal.CodePardakht.FogholAdeIsargari, _
                                                ClsGlobal.CodePardakht.FogholadeShoghl, _
                                                ClsGlobal.CodePardakht.TafavotTatbigh, _
                                                ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, _
                                                ClsGlobal.CodePardakht.AfzayeshJezeBBand11, _
                                                ClsGlobal.CodePardakht.TafavotTatbighIsargaran, _
                                                ClsGlobal.CodePardakht.TafavotTatbighModiriat, _
                                                ClsGlobal.CodePardakht.FogholadeSakhtiKar, _
                                                ClsGlobal.CodePardakht.FogholAdeVizheh, _
                                                ClsGlobal.CodePardakht.TafavotBandYe98, _
                                                ClsGlobal.CodePardakht.Tadil, _
                                                ClsGlobal.CodePardakht.TafavotTatbighIsargaran, _
                                                ClsGlobal.CodePardakht.TafavotTatbighModiriat, _
                                                ClsGlobal.CodePardakht.TafavotTatbighMaghamat, _
                                                ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _
                                                ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _
                                                IIf(Not _Form580_FogholadeIsargari51_Delete, ClsGlobal.CodePardakht.FogholadeIsargariMade51, -1), _
                                                ClsGlobal.CodePardakht.HadeaghlDaryafti, _
                                                ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, _
                                                ClsGlobal.CodePardakht.FogholadeRotbeBandi, _
                                                ClsGlobal.CodePardakht.Tarmim, _
                                                ClsGlobal.CodePardakht.FogholadeTakhassosi, _
                                                ClsGlobal.CodePardakht.FogholadeKhas, _
                                                ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati

                                                ' These items also add to the deductible totals
                                                ' shown at offset 27, alongside the timeline's
                                                ' second base.
                                                _sumKosorCurrent = _sumKosorCurrent + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sumKosorPrev = _sumKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                                _sanavati_PrevYear = _sanavati_PrevYear + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sanavatiKosorPrev = _sanavatiKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                        End Select
                                    ElseIf CDbl(ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 1)(counter * 2).ToString.Substring(0, 4)) > 1369 Then
                                        ' In the above-1369 band, the base salary and both
                                        ' seniority codes form the first group.
                                        Select Case itemHokm.Rows(j)("CodePardakht")

                                            Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij

                                                ' In this band seniority amounts count in the first
                                                ' base, _moosheKosor_PrevYear, rather than the
                                                ' second.
                                                _sumKosorCurrent = _sumKosorCurrent + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sumKosorPrev = _sumKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                                _moosheKosor_PrevYear = _moosheKosor_PrevYear + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _AfzayeshtKosor = _AfzayeshtKosor + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                            Case ClsGlobal.CodePardakht.FogholadeShoghl, _
                                                ClsGlobal.CodePardakht.FogholadeSakhtiKar, _
                                                ClsGlobal.CodePardakht.fogholadeJazb, _
                                                ClsGlobal.CodePardakht.FogholAdeJazbModiran, _
                                                ClsGlobal.CodePardakht.FogholAdeBarjestegi, _
                                                ClsGlobal.CodePardakht.fogholAdeTadil, _
                                                ClsGlobal.CodePardakht.FogholAdeVizheh, _
                                                ClsGlobal.CodePardakht.TafavotTabiigh, _
                                                ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, _
                                                ClsGlobal.CodePardakht.HaghMasoliat, _
                                                ClsGlobal.CodePardakht.MahrimiatRosta, _
                                                ClsGlobal.CodePardakht.JazbManateghMahrom, _
                                                ClsGlobal.CodePardakht.haghFani, _
                                                ClsGlobal.CodePardakht.TarmimFogholAdeJazb, _
                                                ClsGlobal.CodePardakht.FogholAdeEstesNai, _
                                                ClsGlobal.CodePardakht.HaghSarparasti, _
                                                ClsGlobal.CodePardakht.HadeaghlDaryafti, _
                                                ClsGlobal.CodePardakht.FogholAdeNobatKari

                                                _sumKosorCurrent = _sumKosorCurrent + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sumKosorPrev = _sumKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                                _sanavati_PrevYear = _sanavati_PrevYear + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sanavatiKosorPrev = _sanavatiKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                        End Select
                                    ElseIf CDbl(ClsinfoPrint.Rows((Math.Floor((i / 8)) * 29) + 1)(counter * 2).ToString.Substring(0, 4)) > 1350 Then
                                        ' In the above-1350 band, only the base salary and
                                        ' FogholadeShoghl count, one in each group.
                                        Select Case itemHokm.Rows(j)("CodePardakht")
                                            Case ClsGlobal.CodePardakht.HoghoghMabna
                                                _sumKosorCurrent = _sumKosorCurrent + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sumKosorPrev = _sumKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                                _moosheKosor_PrevYear = _moosheKosor_PrevYear + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _AfzayeshtKosor = _AfzayeshtKosor + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                            Case ClsGlobal.CodePardakht.FogholadeShoghl
                                                _sumKosorCurrent = _sumKosorCurrent + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sumKosorPrev = _sumKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))
                                                _sanavati_PrevYear = _sanavati_PrevYear + IIf(IsDBNull(itemHokm.Rows(j)("FiNew")), 0, itemHokm.Rows(j)("FiNew"))
                                                _sanavatiKosorPrev = _sanavatiKosorPrev + IIf(IsDBNull(itemHokm.Rows(j)("FiOld")), 0, itemHokm.Rows(j)("FiOld"))

                                        End Select

                                    End If
                                End If


                            Next

                            ' Offset 26 prints the total of all items for each column, and its
                            ' label is set again here.
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 26)(counter * 2) = _sumAllCurrent
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 26)(counter * 2 + 1) = _sumAllPrev
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 26)("Sharh") = "جمع"

                            ' Offset 27 prints the deductible totals.
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 27)(counter * 2) = _sumKosorCurrent
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 27)(counter * 2 + 1) = _sumKosorPrev
                            ' Offset 28 prints new minus old in both columns. Example: 12,000,000
                            ' new and 10,000,000 old print 2,000,000 twice.
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 28)(counter * 2) = _sumKosorCurrent - _sumKosorPrev
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 28)(counter * 2 + 1) = _sumKosorCurrent - _sumKosorPrev

                            ' The seniority sums from the item loop fill offset 4, whose label is
                            ' also set again here.
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 4)(counter * 2) = _sanavati_Curret
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 4)(counter * 2 + 1) = _mahe
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 4)("Sharh") = "افزایش سنواتی"
                            ' Group comes straight from the grid: Goroh in the new column and
                            ' Goroh_Past in the old one.
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 2)(counter * 2) = GrdInfo.GetCheckedRows(i).Cells("Goroh").Value
                            ClsinfoPrint.Rows(Math.Floor(i / 8) * 29 + 2)(counter * 2 + 1) = GrdInfo.GetCheckedRows(i).Cells("Goroh_Past").Value
                            ' counter advances only after a placed decree, so skipped rows leave
                            ' no empty column pair.
                            counter += 1

                            ' These column totals are cleared for each decree. The timeline bases
                            ' stay until the spans below are built.
                            _sumAllCurrent = 0
                            _sumAllPrev = 0
                            _sumKosorCurrent = 0
                            _sumKosorPrev = 0
                            _sanavati_Curret = 0
                            _mahe = 0
                            ' DtEjra is parsed by position: characters 0 to 3 give the year, 5 and
                            ' 6 the month, 8 and 9 the day, whatever separator sits between them.
                            Dim year As Integer = CInt(GrdInfo.GetCheckedRows(i).Cells("DtEjra").Value.ToString.Substring(0, 4))
                            Dim month As Integer = CInt(GrdInfo.GetCheckedRows(i).Cells("DtEjra").Value.ToString.Substring(5, 2))
                            Dim day As Integer = CInt(GrdInfo.GetCheckedRows(i).Cells("DtEjra").Value.ToString.Substring(8, 2))
                            ' Days use a 30-day basis, so day 31 in months 1 to 6 becomes 30. For
                            ' example, 1399/03/31 is treated as day 30. From month 7 on, day 31
                            ' stays 31, which gives a start factor of (31 - 31) / 30 = 0.
                            day = IIf(month < 7 And day = 31, 30, day)

                            ' A span needs the next checked row's date, so the last checked row
                            ' adds no month rows. The next row is used even when its State is not
                            ' _New.
                            If i < GrdInfo.GetCheckedRows.Length - 1 Then

                                Dim year2 As Integer = CInt(GrdInfo.GetCheckedRows(i + 1).Cells("DtEjra").Value.ToString.Substring(0, 4))
                                Dim month2 As Integer = CInt(GrdInfo.GetCheckedRows(i + 1).Cells("DtEjra").Value.ToString.Substring(5, 2))
                                Dim day2 As Integer = CInt(GrdInfo.GetCheckedRows(i + 1).Cells("DtEjra").Value.ToString.Substring(8, 2))
                                day2 = IIf(month2 < 7 And day2 = 31, 30, day2)
                                ' A next decree starting on day 1 ends this span on day 31 of the
                                ' previous month. 1400/05/01 becomes 1400/04/31, and 1400/01/01
                                ' becomes 1399/12/31, which can make year2 equal year.
                                If day2 = 1 Then
                                    If month2 = 1 Then
                                        year2 = year2 - 1
                                        month2 = 12
                                        day2 = 31
                                    Else
                                        month2 = month2 - 1
                                        day2 = 31
                                    End If
                                End If

                                ' Compares the raw DtEjra values, so two decrees with the same
                                ' date add nothing. The rolled-back fields are not used in this
                                ' test.
                                If GrdInfo.GetCheckedRows(i).Cells("DtEjra").Value <> GrdInfo.GetCheckedRows(i + 1).Cells("DtEjra").Value Then

                                    ' A span across years fills the current year from month to 12,
                                    ' then each full year between, then year2 from month 1 to
                                    ' month2.
                                    If year2 <> year Then
                                        dv.Table = _infoTbRizKosor
                                        ' Finds an existing row for the start month, so a second
                                        ' decree in that month adds to it rather than duplicating
                                        ' it.
                                        dv.RowFilter = "Year_TbRizKosor=" & year & " and Month_TbRizKosor=" & month
                                        For k = month To 12

                                            Mrow = _infoTbRizKosor.NewRow

                                            Mrow("Year_TbRizKosor") = year
                                            Mrow("Month_TbRizKosor") = k
                                            ' Only the start month is prorated by (31 - day) / 30.
                                            ' Later months take the full base.
                                            If k = month Then

                                                If dv.Count = 1 Then

                                                    ' Months are prorated on a 30-day basis by the
                                                    ' factor (31 - day) / 30. With day 16 and a base of
                                                    ' 6,000,000, the month gets 6,000,000 * 15 / 30 =
                                                    ' 3,000,000. That amount is added to the row
                                                    ' already present for the same year and month, so a
                                                    ' second decree inside one month extends that month
                                                    ' rather than adding a new row.
                                                    dv(0)("Hoghogh_TbRizKosor") = dv(0)("Hoghogh_TbRizKosor") + Math.Round(_moosheKosor_PrevYear * ((31 - day) / 30), 0)
                                                    dv(0)("Mazaya_TbRizKosor") = dv(0)("Mazaya_TbRizKosor") + Math.Round(_sanavati_PrevYear * ((31 - day) / 30), 0)


                                                    ' The row's sum is rebuilt from its updated parts,
                                                    ' so both shares below follow the merged amount.
                                                    dv(0)("SumRowHoghoghMazaya_TbRizKosor") = dv(0)("Hoghogh_TbRizKosor") + dv(0)("Mazaya_TbRizKosor")

                                                    ' The employee share is 0.09 and the employer share
                                                    ' 0.135 of the month's Hoghogh plus Mazaya. Example:
                                                    ' 10,000,000 gives 900,000 and 1,350,000. Math.Round
                                                    ' with no digits argument rounds to a whole number.
                                                    dv(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(dv(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                                    dv(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(dv(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135)

                                                    ' SumMashmolKosor holds the full monthly base, not
                                                    ' the prorated amount. The pass after the loop
                                                    ' compares it from one row to the next.
                                                    dv(0)("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear

                                                    Mrow("TOneM72Current_TbRizKosor") = 0
                                                    Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                                    dv(0)("SumAllRow_TbRizKosor") = (dv(0)("MostakhdemKosorCurrent_TbRizKosor") + dv(0)("MostakhdemKosorLast_TbRizKosor") + dv(0)("KarfarmaKosorCurrent_TbRizKosor") + dv(0)("KarfarmaKosorLast_TbRizKosor") + dv(0)("FirstMogharari_TbRizKosor") + dv(0)("TOneM72Current_TbRizKosor") + dv(0)("TOneM72KosorLast_TbRizKosor"))

                                                Else

                                                    ' A new start-month row takes the prorated base.
                                                    ' Example: day 11 gives 20/30 of the monthly amount.
                                                    Mrow("Hoghogh_TbRizKosor") = Math.Round(_moosheKosor_PrevYear * ((31 - day) / 30), 0)
                                                    Mrow("Mazaya_TbRizKosor") = Math.Round(_sanavati_PrevYear * ((31 - day) / 30), 0)


                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = Mrow("Hoghogh_TbRizKosor") + Mrow("Mazaya_TbRizKosor")
                                                    Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                    Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                                    Mrow("KarfarmaKosorLast_TbRizKosor") = 0

                                                    Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                    Mrow("TOneM72Current_TbRizKosor") = 0
                                                    Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                                    Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))

                                                    ' Identity comes from the decree's own grid row, so
                                                    ' every month row of this span carries the same
                                                    ' person fields.
                                                    Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                                    Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                                    Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                                    Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                                    Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                                    Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                                    Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                                    Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                                    Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                                    Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                                    _infoTbRizKosor.Rows.Add(Mrow)

                                                End If

                                            Else
                                                ' Months after the start month take the full monthly
                                                ' base without proration.
                                                Mrow("Hoghogh_TbRizKosor") = _moosheKosor_PrevYear
                                                Mrow("Mazaya_TbRizKosor") = _sanavati_PrevYear

                                                Mrow("SumRowHoghoghMazaya_TbRizKosor") = CLng(Mrow("Hoghogh_TbRizKosor")) + CLng(Mrow("Mazaya_TbRizKosor"))
                                                Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                                Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                                Mrow("KarfarmaKosorLast_TbRizKosor") = 0

                                                Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                Mrow("TOneM72Current_TbRizKosor") = 0
                                                Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                                Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))

                                                Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                                Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                                Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                                Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                                Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                                Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                                Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                                Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                                Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                                Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                                ' One row is added for each month k, so a start in
                                                ' month 10 adds rows for months 10, 11 and 12.
                                                _infoTbRizKosor.Rows.Add(Mrow)

                                            End If
                                        Next


                                        ' Adds full years strictly between the two: 1397 to 1400
                                        ' adds 1398 and 1399, 24 rows. Nothing is added when year2
                                        ' is year + 1.
                                        For L = year + 1 To year2 - 1
                                            For M = 1 To 12

                                                Mrow = _infoTbRizKosor.NewRow

                                                Mrow("Year_TbRizKosor") = L
                                                Mrow("Month_TbRizKosor") = M
                                                Mrow("Hoghogh_TbRizKosor") = _moosheKosor_PrevYear
                                                Mrow("Mazaya_TbRizKosor") = _sanavati_PrevYear
                                                ' Full-year months carry the whole base in both the
                                                ' sum and SumMashmolKosor.
                                                Mrow("SumRowHoghoghMazaya_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                                Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                                Mrow("KarfarmaKosorLast_TbRizKosor") = 0

                                                Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                Mrow("TOneM72Current_TbRizKosor") = 0
                                                Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                                Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))

                                                Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                                Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                                Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                                Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                                Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                                Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                                Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                                Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                                Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                                Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                                _infoTbRizKosor.Rows.Add(Mrow)

                                            Next

                                        Next
                                        ' Rows run from month 1 up to month2, and month2 itself
                                        ' counts (day2 - 1) / 30. With day2 16 that month gets half
                                        ' the base.
                                        If month2 > 1 Or month2 = 1 And day2 <> 1 Then
                                            ' In the If above, And binds tighter than Or. After
                                            ' the roll-back day2 is never 1, so the test passes
                                            ' for any month2 of 1 or more.
                                            For L = 1 To month2

                                                Mrow = _infoTbRizKosor.NewRow

                                                Mrow("Year_TbRizKosor") = year2
                                                Mrow("Month_TbRizKosor") = L
                                                If L = month2 Then

                                                    ' End-month factor: day2 31 from a roll-back gives
                                                    ' 30/30, a full month, and day2 11 gives 10/30.
                                                    Mrow("Hoghogh_TbRizKosor") = Math.Round(_moosheKosor_PrevYear * ((day2 - 1) / 30), 0)
                                                    Mrow("Mazaya_TbRizKosor") = Math.Round(_sanavati_PrevYear * ((day2 - 1) / 30), 0)

                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = CLng(Mrow("Hoghogh_TbRizKosor")) + CLng(Mrow("Mazaya_TbRizKosor"))

                                                    Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                    Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                                    Mrow("KarfarmaKosorLast_TbRizKosor") = 0
                                                Else
                                                    Mrow("Hoghogh_TbRizKosor") = _moosheKosor_PrevYear
                                                    Mrow("Mazaya_TbRizKosor") = _sanavati_PrevYear


                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                    Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                                    Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                    Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                                    Mrow("KarfarmaKosorLast_TbRizKosor") = 0
                                                End If

                                                Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))

                                                Mrow("TOneM72Current_TbRizKosor") = 0
                                                Mrow("TOneM72KosorLast_TbRizKosor") = 0

                                                ' SumAllRow is computed again after the TOneM72
                                                ' columns are set to 0, and this second value is the
                                                ' one kept.
                                                Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))

                                                Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                                Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                                Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                                Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                                Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                                Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                                Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                                Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                                Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                                Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                                _infoTbRizKosor.Rows.Add(Mrow)

                                            Next

                                        End If


                                    ElseIf month2 <> month Then

                                        ' Same year, different month: the span runs from month to
                                        ' month2, with the first month prorated from day, the last
                                        ' from day2, and full months between. Example: 1399/02/16
                                        ' to 1399/05/11 gives 15/30 of month 2, full months 3 and
                                        ' 4, and 10/30 of month 5.
                                        dv.Table = _infoTbRizKosor
                                        dv.RowFilter = "Year_TbRizKosor=" & year & " and Month_TbRizKosor=" & month
                                        For k = month To month2

                                            Mrow = _infoTbRizKosor.NewRow

                                            Mrow("Year_TbRizKosor") = year
                                            Mrow("Month_TbRizKosor") = k
                                            If k = month Then
                                                If dv.Count = 1 Then
                                                    ' With an existing row for the start month, the
                                                    ' prorated amount is added to it and both shares are
                                                    ' recomputed from the new sum.
                                                    dv(0)("Hoghogh_TbRizKosor") = dv(0)("Hoghogh_TbRizKosor") + Math.Round(_moosheKosor_PrevYear * ((31 - day) / 30), 0)
                                                    dv(0)("Mazaya_TbRizKosor") = dv(0)("Mazaya_TbRizKosor") + Math.Round(_sanavati_PrevYear * ((31 - day) / 30), 0)
                                                    dv(0)("SumRowHoghoghMazaya_TbRizKosor") = dv(0)("Hoghogh_TbRizKosor") + dv(0)("Mazaya_TbRizKosor")

                                                    dv(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(dv(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    dv(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(dv(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)

                                                    dv(0)("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                    dv(0)("TOneM72Current_TbRizKosor") = 0
                                                    dv(0)("TOneM72KosorLast_TbRizKosor") = 0
                                                    dv(0)("SumAllRow_TbRizKosor") = (dv(0)("MostakhdemKosorCurrent_TbRizKosor") + dv(0)("MostakhdemKosorLast_TbRizKosor") + dv(0)("KarfarmaKosorCurrent_TbRizKosor") + dv(0)("KarfarmaKosorLast_TbRizKosor") + dv(0)("FirstMogharari_TbRizKosor") + dv(0)("TOneM72Current_TbRizKosor") + dv(0)("TOneM72KosorLast_TbRizKosor"))
                                                Else
                                                    Mrow("Hoghogh_TbRizKosor") = Math.Round(_moosheKosor_PrevYear * ((31 - day) / 30), 0)
                                                    Mrow("Mazaya_TbRizKosor") = Math.Round(_sanavati_PrevYear * ((31 - day) / 30), 0)


                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = CLng(Mrow("Hoghogh_TbRizKosor")) + CLng(Mrow("Mazaya_TbRizKosor"))
                                                    Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                    Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                                    Mrow("KarfarmaKosorLast_TbRizKosor") = 0

                                                    Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                    Mrow("TOneM72Current_TbRizKosor") = 0
                                                    Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                                    Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))
                                                    Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                                    Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                                    Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                                    Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                                    Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                                    Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                                    Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                                    Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                                    Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                                    Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                                    _infoTbRizKosor.Rows.Add(Mrow)

                                                End If
                                            Else
                                                If k = month2 Then
                                                    ' The end month counts days 1 to day2 - 1, so a next
                                                    ' decree on day 11 gives 10/30.
                                                    Mrow("Hoghogh_TbRizKosor") = Math.Round(_moosheKosor_PrevYear * ((day2 - 1) / 30), 0)
                                                    Mrow("Mazaya_TbRizKosor") = Math.Round(_sanavati_PrevYear * ((day2 - 1) / 30), 0)

                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = CLng(Mrow("Hoghogh_TbRizKosor")) + CLng(Mrow("Mazaya_TbRizKosor"))
                                                    Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                                    Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                    Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                                    Mrow("KarfarmaKosorLast_TbRizKosor") = 0
                                                Else
                                                    ' Middle months take the full base.
                                                    Mrow("Hoghogh_TbRizKosor") = _moosheKosor_PrevYear
                                                    Mrow("Mazaya_TbRizKosor") = _sanavati_PrevYear


                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                    Mrow("Hoghogh_TbRizKosor") = _moosheKosor_PrevYear
                                                    Mrow("Mazaya_TbRizKosor") = _sanavati_PrevYear

                                                    Mrow("SumRowHoghoghMazaya_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear

                                                    Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round((_moosheKosor_PrevYear + _sanavati_PrevYear) * 0.09)
                                                    Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                    Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round((_moosheKosor_PrevYear + _sanavati_PrevYear) * 0.135)
                                                    Mrow("KarfarmaKosorLast_TbRizKosor") = 0
                                                End If
                                                ' For every month after the first, these lines
                                                ' recompute both shares from SumRowHoghoghMazaya and
                                                ' set FirstMogharari and the TOneM72 columns to 0.
                                                ' The same formula therefore produces the final
                                                ' values for both branches above.
                                                Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                                Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09)
                                                Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                                Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135)
                                                Mrow("KarfarmaKosorLast_TbRizKosor") = 0
                                                Mrow("FirstMogharari_TbRizKosor") = 0
                                                Mrow("TOneM72Current_TbRizKosor") = 0
                                                Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                                Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))
                                                Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                                Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                                Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                                Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                                Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                                Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                                Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                                Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                                Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                                Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                                _infoTbRizKosor.Rows.Add(Mrow)
                                            End If

                                        Next

                                    ElseIf day2 <> day Then

                                        ' Same month, different day: one row covers the days
                                        ' between. Example: day 5 to day 20 gives (20 - 5) / 30,
                                        ' half the monthly base.
                                        dv.Table = _infoTbRizKosor
                                        dv.RowFilter = "Year_TbRizKosor=" & year & " and Month_TbRizKosor=" & month
                                        If dv.Count = 1 Then
                                            Mrow = _infoTbRizKosor.NewRow
                                            Mrow("Year_TbRizKosor") = year
                                            Mrow("Month_TbRizKosor") = month
                                            ' Merges into the existing month row the same way as
                                            ' the cross-month case, adding the prorated amount and
                                            ' recomputing the shares.
                                            dv(0)("Hoghogh_TbRizKosor") = dv(0)("Hoghogh_TbRizKosor") + Math.Round(_moosheKosor_PrevYear * ((day2 - day) / 30))
                                            dv(0)("Mazaya_TbRizKosor") = dv(0)("Mazaya_TbRizKosor") + Math.Round(_sanavati_PrevYear * ((day2 - day) / 30))
                                            dv(0)("SumRowHoghoghMazaya_TbRizKosor") = dv(0)("Hoghogh_TbRizKosor") + dv(0)("Mazaya_TbRizKosor")

                                            dv(0)("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(dv(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            dv(0)("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(dv(0)("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)

                                            dv(0)("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear
                                            dv(0)("TOneM72Current_TbRizKosor") = 0
                                            dv(0)("TOneM72KosorLast_TbRizKosor") = 0
                                            dv(0)("SumAllRow_TbRizKosor") = (dv(0)("MostakhdemKosorCurrent_TbRizKosor") + dv(0)("MostakhdemKosorLast_TbRizKosor") + dv(0)("KarfarmaKosorCurrent_TbRizKosor") + dv(0)("KarfarmaKosorLast_TbRizKosor") + dv(0)("FirstMogharari_TbRizKosor") + dv(0)("TOneM72Current_TbRizKosor") + dv(0)("TOneM72KosorLast_TbRizKosor"))
                                        Else
                                            Mrow = _infoTbRizKosor.NewRow
                                            Mrow("Year_TbRizKosor") = year
                                            Mrow("Month_TbRizKosor") = month
                                            ' Without an existing row, one new row holds only the
                                            ' days between the two decrees.
                                            Mrow("Hoghogh_TbRizKosor") = Math.Round(_moosheKosor_PrevYear * ((day2 - day) / 30), 0)
                                            Mrow("Mazaya_TbRizKosor") = Math.Round(_sanavati_PrevYear * ((day2 - day) / 30), 0)


                                            Mrow("SumRowHoghoghMazaya_TbRizKosor") = Mrow("Hoghogh_TbRizKosor") + Mrow("Mazaya_TbRizKosor")
                                            Mrow("MostakhdemKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.09, 0)
                                            Mrow("MostakhdemKosorLast_TbRizKosor") = 0
                                            Mrow("KarfarmaKosorCurrent_TbRizKosor") = Math.Round(Mrow("SumRowHoghoghMazaya_TbRizKosor") * 0.135, 0)
                                            Mrow("KarfarmaKosorLast_TbRizKosor") = 0

                                            Mrow("SumMashmolKosor_TbRizKosor") = _moosheKosor_PrevYear + _sanavati_PrevYear

                                            Mrow("TOneM72Current_TbRizKosor") = 0
                                            Mrow("TOneM72KosorLast_TbRizKosor") = 0
                                            Mrow("SumAllRow_TbRizKosor") = (Mrow("MostakhdemKosorCurrent_TbRizKosor") + Mrow("MostakhdemKosorLast_TbRizKosor") + Mrow("KarfarmaKosorCurrent_TbRizKosor") + Mrow("KarfarmaKosorLast_TbRizKosor") + Mrow("FirstMogharari_TbRizKosor") + Mrow("TOneM72Current_TbRizKosor") + Mrow("TOneM72KosorLast_TbRizKosor"))
                                            Mrow("Code") = GrdInfo.GetCheckedRows(i).Cells("Code").Value
                                            Mrow("Name") = GrdInfo.GetCheckedRows(i).Cells("Name").Value
                                            Mrow("Family") = GrdInfo.GetCheckedRows(i).Cells("Family").Value
                                            Mrow("NFather") = GrdInfo.GetCheckedRows(i).Cells("NFather").Value
                                            Mrow("CMeli") = GrdInfo.GetCheckedRows(i).Cells("CMeli").Value
                                            Mrow("ShSh") = GrdInfo.GetCheckedRows(i).Cells("ShSh").Value
                                            Mrow("MSodor") = GrdInfo.GetCheckedRows(i).Cells("MSodor").Value
                                            Mrow("ShMostakhdem") = GrdInfo.GetCheckedRows(i).Cells("ShMostakhdem").Value

                                            Mrow("ID_TbPrs") = GrdInfo.GetCheckedRows(i).Cells("ID_TbPrs").Value
                                            Mrow("Id_TbHokms") = GrdInfo.GetCheckedRows(i).Cells("Id_TbHokms").Value

                                            _infoTbRizKosor.Rows.Add(Mrow)
                                        End If
                                    End If

                                End If
                                ' BackHoghGoroh ends at -1 unless the last checked row was a _New
                                ' decree, in which case it holds that row's index.
                                BackHoghGoroh = -1
                            Else
                                BackHoghGoroh = i
                            End If

                            ' Clears the timeline bases so the next decree's deductible items
                            ' start from zero.
                            _sanavati_PrevYear = 0
                            _sanavatiKosorPrev = 0
                            _moosheKosor_PrevYear = 0
                            _AfzayeshtKosor = 0

                        End If
                    Next

                    ' Clears the month filter left by the last merge lookup.
                    dv.RowFilter = ""
                    ' Runs over rows in the order they were added, not sorted. Row 0 takes its
                    ' whole SumMashmolKosor, and each later row whose SumMashmolKosor differs from
                    ' the row before takes the difference; each amount is also added to that row's
                    ' SumAllRow. Example: 8,000,000, 8,000,000 and 9,000,000 give 8,000,000,
                    ' nothing and 1,000,000. With fewer than two rows the loop does not run.
                    For i = 1 To _infoTbRizKosor.Rows.Count - 1

                        If i = 1 Then
                            _infoTbRizKosor.Rows(0)("FirstMogharari_TbRizKosor") = _infoTbRizKosor.Rows(0)("SumMashmolKosor_TbRizKosor")
                            _infoTbRizKosor.Rows(0)("SumAllRow_TbRizKosor") = _infoTbRizKosor.Rows(0)("SumAllRow_TbRizKosor") + _infoTbRizKosor.Rows(0)("FirstMogharari_TbRizKosor")
                        End If
                        If _infoTbRizKosor.Rows(i)("SumMashmolKosor_TbRizKosor") <> _infoTbRizKosor.Rows(i - 1)("SumMashmolKosor_TbRizKosor") Then
                            _infoTbRizKosor.Rows(i)("FirstMogharari_TbRizKosor") = _infoTbRizKosor.Rows(i)("SumMashmolKosor_TbRizKosor") - _infoTbRizKosor.Rows(i - 1)("SumMashmolKosor_TbRizKosor")
                            _infoTbRizKosor.Rows(i)("SumAllRow_TbRizKosor") = _infoTbRizKosor.Rows(i)("SumAllRow_TbRizKosor") + _infoTbRizKosor.Rows(i)("FirstMogharari_TbRizKosor")
                        End If

                    Next
                    dv.Table = _infoTbRizKosor
                    dv.RowFilter = ""
                    ' Sorting by year, then month, makes dv(0) the earliest month row.
                    dv.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "

                    ' Pads the table to whole years with blank months before the first row's month
                    ' and after the last row's month, each carrying only identity fields. Example:
                    ' a first month of 4 adds months 1 to 3.
                    If _infoTbRizKosor.Rows.Count <> 0 Then

                        For i As Integer = 1 To dv(0)("Month_TbRizKosor") - 1
                            Mrow = _infoTbRizKosor.NewRow
                            Mrow("Year_TbRizKosor") = dv(0)("Year_TbRizKosor")

                            Mrow("ID_TbPrs") = dv(0)("ID_TbPrs")
                            Mrow("Code") = dv(0)("Code")
                            Mrow("Name") = dv(0)("Name")
                            Mrow("Family") = dv(0)("Family")
                            Mrow("NFather") = dv(0)("NFather")
                            Mrow("CMeli") = dv(0)("CMeli")

                            Mrow("ShMostakhdem") = dv(0)("ShMostakhdem")
                            Mrow("ShSh") = dv(0)("ShSh")
                            Mrow("MSodor") = dv(0)("MSodor")


                            ' The padding rows leave every amount column empty.
                            Mrow("Month_TbRizKosor") = i

                            _infoTbRizKosor.Rows.Add(Mrow)

                        Next
                        dv.Table = _infoTbRizKosor
                        dv.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "
                        ' The sorted view includes the rows just added, so dv(dv.Count - 1) is the
                        ' latest year and month, and the months after it up to 12 are added.
                        For i As Integer = dv(dv.Count - 1)("Month_TbRizKosor") + 1 To 12
                            Mrow = _infoTbRizKosor.NewRow
                            Mrow("Year_TbRizKosor") = dv(dv.Count - 1)("Year_TbRizKosor")

                            Mrow("ID_TbPrs") = dv(dv.Count - 1)("ID_TbPrs")
                            Mrow("Code") = dv(dv.Count - 1)("Code")
                            Mrow("Name") = dv(dv.Count - 1)("Name")
                            Mrow("Family") = dv(dv.Count - 1)("Family")
                            Mrow("NFather") = dv(dv.Count - 1)("NFather")
                            Mrow("CMeli") = dv(dv.Count - 1)("CMeli")

                            Mrow("ShMostakhdem") = dv(dv.Count - 1)("ShMostakhdem")
                            Mrow("ShSh") = dv(dv.Count - 1)("ShSh")
                            Mrow("MSodor") = dv(dv.Count - 1)("MSodor")

                            Mrow("Month_TbRizKosor") = i
                            _infoTbRizKosor.Rows.Add(Mrow)

                        Next

                    End If
                    dv.Table = _infoTbRizKosor
                    dv.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "

                    ' Rows 15, 16 and 17 of the five-one table take column totals of the timeline:
                    ' FirstMogharari, the employee share and the employer share. Compute over no
                    ' rows gives DBNull, which the IIf in SumCurrentRow treats as 0.
                    _ClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne") = _infoTbRizKosor.Compute("sum( FirstMogharari_TbRizKosor )", "")
                    ' SumCurrentRow adds the new FiLastYear to its earlier value, treating DBNull
                    ' as 0. The table is new, so the earlier value is whatever NewRow gave the
                    ' row.
                    _ClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne") = IIf(IsDBNull(_ClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne")), 0, _ClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne")) + IIf(IsDBNull(_ClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne")), 0, _ClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne"))

                    _ClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne") = _infoTbRizKosor.Compute("sum( MostakhdemKosorCurrent_TbRizKosor )", "")
                    _ClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne") = IIf(IsDBNull(_ClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne")), 0, _ClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne")) + IIf(IsDBNull(_ClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne")), 0, _ClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne"))

                    _ClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne") = _infoTbRizKosor.Compute("sum( KarfarmaKosorCurrent_TbRizKosor )", "")
                    _ClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne") = IIf(IsDBNull(_ClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne")), 0, _ClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne")) + IIf(IsDBNull(_ClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne")), 0, _ClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne"))

                    Dim rptVagh As New RptPrintVagh
                    ' Only ClsinfoPrint is bound to RptPrintVagh, so the report shows the
                    ' column-pair sheet.
                    rptVagh.SetDataSource(ClsinfoPrint)
                    Dim frmp As New FrmPrint
                    frmp.CrsViw.ReportSource = rptVagh

                    Dim mntg As Integer = CInt(_CurrentMantaghe)
                    Dim Param As New ClsParameter.InfoTable
                    Param._Id_TbMantaghe = _CurrentMantaghe
                    ' Same license lookup and per-field fallback as the single-decree reports.
                    Dim db As ClsParameterView = (New ClsParameterAccess)._Search_View_License(Param, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                    Dim NameRiasat As String = String.Empty, FamilyRiasat As String = String.Empty
                    Dim PostRiasat As String = String.Empty
                    If db.Rows.Count = 1 Then
                        NameRiasat = IIf(IsDBNull(db.Rows(0)("NameRiasat")), _Set_Parameter(Parameter._NameRiasat, mntg), db.Rows(0)("NameRiasat"))
                        FamilyRiasat = IIf(IsDBNull(db.Rows(0)("FamilyRiasat")), _Set_Parameter(Parameter._FamilyRiasat, mntg), db.Rows(0)("FamilyRiasat"))
                        PostRiasat = IIf(IsDBNull(db.Rows(0)("PostRiasat")), _Set_Parameter(Parameter._PostRiasat, mntg), db.Rows(0)("PostRiasat"))
                    Else
                        NameRiasat = _Set_Parameter(Parameter._NameRiasat, mntg)
                        FamilyRiasat = _Set_Parameter(Parameter._FamilyRiasat, mntg)
                        PostRiasat = _Set_Parameter(Parameter._PostRiasat, mntg)
                    End If

                    rptVagh.SetParameterValue(_NamePostModir, PostRiasat)
                    rptVagh.SetParameterValue(_NameModir, NameRiasat & " " & FamilyRiasat)
                    ' _MaximumRecord receives the detail row count, 29 times the number of blocks.
                    rptVagh.SetParameterValue("_MaximumRecord", ClsinfoPrint.Rows.Count)
                    frmp.ShowDialog()
                    ' Here the report object is closed directly once the modal viewer returns,
                    ' then the form is disposed.
                    rptVagh.Close()
                    frmp.Dispose()

                Case _State.DeleteHokmPish, _State.DeleteHokmValid
                    Dim info As New ClsTbHokms.InfoTable
                    info._State = ClsGlobal._StateHokm._Delete
                    ' The ids come from the current row. With no current row this line throws, and
                    ' the catch shows the message.
                    info._Id_TbHokms = GrdInfo.CurrentRow.Cells("Id_TbHokms").Value
                    info._Id_TbPrs = GrdInfo.CurrentRow.Cells("Id_TbPrs").Value
                    ' DeleteHokmPish removes the record with _Delete, and _loadData refreshes the
                    ' form only when that call returns True.
                    If _TypePrint = _State.DeleteHokmPish Then
                        If (New ClsTbHokmsAccess())._Delete(info._Id_TbHokms) Then
                            _loadData()
                        End If

                    ElseIf _TypePrint = _State.DeleteHokmValid Then

                        ' DeleteHokmValid keeps the record and stores it with State _Delete
                        ' through _Update.
                        info._State = ClsGlobal._StateHokm._Delete
                        Dim infotim As New ClsTbHokms.InfoTable
                        infotim._Id_TbPrs = info._Id_TbPrs
                        infotim._DtEjra = GrdInfo.CurrentRow.Cells("DtEjra").Value
                        ' Searches the person's decrees with SelectAyandeh_After_Current_Serial
                        ' around this DtEjra. The checks below decide from Serial.
                        infotim._Selection = ClsTbHokms.Selection.SelectAyandeh_After_Current_Serial
                        Dim db As ClsTbHokms = (New ClsTbHokmsAccess())._Search(infotim, ClsGlobal._TypeDataBase.None, "", Nothing)

                        ' No result means nothing follows this decree, so the state change goes
                        ' ahead.
                        If db.Rows.Count = 0 Then
                            If (New ClsTbHokmsAccess())._Update(info) Then
                                _loadData()
                            End If
                        Else
                            If db.Rows.Count = 1 Then

                                ' A single result is accepted only when it is this decree itself,
                                ' with the same Serial. Any other decree blocks the change with a
                                ' critical message.
                                If db.Rows(0)("Serial") <> GrdInfo.CurrentRow.Cells("Serial").Value Then
                                    MsgBox("حکم معتبر دیگری بعد از این حکم وجود دارد ، لذا حذف این حکم امکان پذیر نمی باشد", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "عدم امکان حذف")
                                Else
                                    If (New ClsTbHokmsAccess())._Update(info) Then
                                        _loadData()
                                    End If
                                End If
                            Else
                                Dim dv As New DataView
                                dv.Table = db
                                ' With several results, any Serial greater than the current one
                                ' blocks the change. For current Serial 4, results 3 and 4 allow
                                ' it and a result of 5 blocks it. The filter text needs a numeric
                                ' Serial.
                                dv.RowFilter = "Serial>" & GrdInfo.CurrentRow.Cells("Serial").Value
                                If dv.Count = 0 Then
                                    If (New ClsTbHokmsAccess())._Update(info) Then
                                        _loadData()
                                    End If
                                Else
                                    MsgBox("حکم معتبر دیگری بعد از این حکم وجود دارد ، لذا حذف این حکم امکان پذیر نمی باشد", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "عدم امکان حذف")
                                End If
                            End If

                        End If

                    End If



            End Select

        Catch ex As Exception

            ' The Crystal Reports start-up failure, matched by exact message text, shows its own
            ' dialog. Any other exception shows its message and ends the click with no report.
            Select Case ex.Message

                ' The text is compared exactly, so any other wording of the same failure goes to
                ' Case Else and shows the raw message.
                Case "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception."
                    MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "")
                Case Else
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "")
            End Select

        End Try
    End Sub


End Class
