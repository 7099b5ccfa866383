' Fills the print rows of a decree table from the pay-item rows that share each row's id. For each
' decree row, a first pass puts the base pay and its annual increments into BandA and Bandb. A
' second pass puts every other item into the Bandc to Bandl slots in order, and sums any extra
' items into Bandm. The grand total is then written as a number and in words, and coded columns
' are converted to display text through ClsGlobal. Finally two full copies of the row are
' appended, which differ only in their Noskheh caption.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Runtime.InteropServices


Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in place on _VAR_ClsHokmPrintView and returns nothing. The table must already hold the
    ''' Band, caption, total and lookup columns named below, because every one of them is written by
    ''' name. Item rows are matched to a decree when their Id_TbHokm equals the decree row's
    ''' Id_TbHokms.
    ''' </summary>
    Sub _Initialize_Hokm(ByVal _VAR_ClsHokmPrintView As ClsHokmPrintView, ByVal _Var_ClsTbItemHokm As ClsTbItemHokm)
        ' Two views over the same item table are needed. One keeps the per-decree filter while it
        ' is being iterated. The other is narrowed further by payment code, so the view being
        ' looped over never changes its contents mid-loop.
        Dim _Dv_ItemHokm As New DataView
        _Dv_ItemHokm.Table = _Var_ClsTbItemHokm
        Dim _Dv_ItemHokmHoghogh As New DataView
        _Dv_ItemHokmHoghogh.Table = _Var_ClsTbItemHokm
        Dim _Index_ItemHokm As Integer
        Dim _Index_ItemHokmHoghogh As Integer
        Dim _Jam_Hoghogh As Long = 0
        Dim _Sahm_Mostakhdem As Long = 0
        Dim _Bime As Long = 0
        ' The upper bound is evaluated once, before the loop starts. The rows appended at the end
        ' of each pass are therefore never visited. With N rows on entry, the table holds 3N rows
        ' on exit.
        For Index_TbHokm As Integer = 0 To _VAR_ClsHokmPrintView.Rows.Count - 1
            ' Totals are reset so each decree's sums hold only its own items.
            _Jam_Hoghogh = 0
            _Sahm_Mostakhdem = 0
            _Bime = 0

            ' The view now shows only this decree's items, in table order, because no Sort is set.
            ' That order decides which case below writes Bandb last.
            _Dv_ItemHokm.RowFilter = "Id_TbHokm=" & _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Id_TbHokms")
            For _Index_ItemHokm = 0 To _Dv_ItemHokm.Count - 1
                ' Only the three codes named here are handled in this pass. All other codes are
                ' picked up by the second loop further down.
                Select Case _Dv_ItemHokm(_Index_ItemHokm).Item("CodePardakht")
                    ' The base-pay case seeds Bandb with the base amount so the increment cases
                    ' can add onto it. This holds only when the base item comes before the
                    ' increment items in table order. If an increment item comes first, this case
                    ' overwrites Bandb with the base amount alone.
                    Case ClsGlobal.CodePardakht.HoghoghMabna
                        _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                        ' Exactly one match is required. With none, or with duplicates, both bands
                        ' are set to 0 and the totals below are left unchanged.
                        If _Dv_ItemHokmHoghogh.Count = 1 Then
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandA") = _Dv_ItemHokmHoghogh(0).Item("FiNew")
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = _Dv_ItemHokmHoghogh(0).Item("FiNew")
                        Else
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandA") = 0
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = 0
                        End If
                        _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandAs") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghMabna)
                        ' Bandbs gets a provisional caption here. It is replaced by the increment
                        ' caption whenever an increment item is processed after this one.
                        _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandbs") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghSabet)
                        If _Dv_ItemHokmHoghogh.Count = 1 Then
                            _Jam_Hoghogh = _Jam_Hoghogh + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                            _Sahm_Mostakhdem = _Sahm_Mostakhdem + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                        End If
                    Case ClsGlobal.CodePardakht.AfzayeshSanavati
                        ' The narrowed filter still includes the current item, so Count is at
                        ' least 1. With two or more items of this code, Bandb is set to 0 instead
                        ' of being added to.
                        _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & CInt(ClsGlobal.CodePardakht.AfzayeshSanavati)
                        If _Dv_ItemHokmHoghogh.Count = 1 Then
                            ' Adds onto whatever Bandb holds. Example: the base case set Bandb to
                            ' 1000 and this item has FiNew 200, so Bandb becomes 1200.
                            If Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = CLng(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb")) + CLng(_Dv_ItemHokmHoghogh(0).Item("FiNew"))
                            Else
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = CLng(_Dv_ItemHokmHoghogh(0).Item("FiNew"))
                            End If
                        Else
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = 0
                        End If
                        _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandbs") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati)
                        ' These totals take the amount of the first matching row, once per item of
                        ' this code visited by the outer loop, regardless of the Count check
                        ' above.
                        _Jam_Hoghogh = _Jam_Hoghogh + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                        _Bime = _Bime + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                        _Sahm_Mostakhdem = _Sahm_Mostakhdem + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                    Case ClsGlobal.CodePardakht.AfzayeshSanavatiBasij
                        ' Mirrors the previous case and adds onto the same Bandb. Both kinds of
                        ' increment are therefore shown together in one band.
                        _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & CInt(ClsGlobal.CodePardakht.AfzayeshSanavatiBasij)
                        If _Dv_ItemHokmHoghogh.Count = 1 Then
                            If Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") += CLng(_Dv_ItemHokmHoghogh(0).Item("FiNew"))
                            Else
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = CLng(_Dv_ItemHokmHoghogh(0).Item("FiNew"))
                            End If
                        Else
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandb") = 0
                        End If
                        ' The caption written here is the AfzayeshSanavati text, so the printed
                        ' label is the same for both increment kinds.
                        _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandbs") = ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati)

                        _Jam_Hoghogh = _Jam_Hoghogh + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                        _Bime = _Bime + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                        _Sahm_Mostakhdem = _Sahm_Mostakhdem + IIf(IsDBNull(_Dv_ItemHokmHoghogh(0).Item("FiNew")), 0, _Dv_ItemHokmHoghogh(0).Item("FiNew"))
                End Select
            Next
            ' Counts the other items of this decree in table order. Its value picks which Band
            ' column the next item fills.
            _Index_ItemHokmHoghogh = 0
            ' Scans the whole item table rather than the filtered view, matching on id and
            ' excluding the three codes handled above. VB's And evaluates all four comparisons for
            ' every row.
            For _Index_ItemHokm = 0 To _Var_ClsTbItemHokm.Rows.Count - 1
                If _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("Id_TbHokm") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Id_TbHokms") _
                   And _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht") <> ClsGlobal.CodePardakht.HoghoghMabna _
                   And _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht") <> ClsGlobal.CodePardakht.AfzayeshSanavati _
                   And _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht") <> ClsGlobal.CodePardakht.AfzayeshSanavatiBasij Then

                    If Not IsDBNull(_Var_ClsTbItemHokm(_Index_ItemHokm).Item("FiNew")) Then
                        ' Every other item with an amount adds to the grand total, including those
                        ' beyond the tenth slot.
                        _Jam_Hoghogh = _Jam_Hoghogh + _Var_ClsTbItemHokm(_Index_ItemHokm).Item("FiNew")
                    End If
                    ' Slots 0 to 9 map to Bandc, Bandd, BandE, BandF, BandG, BandH, BandI, BandJ,
                    ' Bandk and Bandl. Each slot's caption column ends in "s". The eleventh and
                    ' later items are summed into Bandm.
                    Select Case _Index_ItemHokmHoghogh
                        Case 0
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            ' A null amount leaves the band untouched but still sets its caption
                            ' and uses up a slot. Example: amounts 500, null and 300 give Bandc
                            ' 500, Bandd unchanged and BandE 300.
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandc") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandcs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 1
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandd") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandds") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 2
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandE") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandEs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 3
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandF") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandFs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 4
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandG") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandGs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 5
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandH") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandHs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 6
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandI") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandIs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 7
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandJ") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("BandJs") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 8
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandk") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandks") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        Case 9
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandl") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandls") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                        ' Bandms ends up showing the caption of the last overflow item. Bandm
                        ' holds the sum of all overflow amounts.
                        Case Else
                            _Dv_ItemHokmHoghogh.RowFilter = _Dv_ItemHokm.RowFilter & " And " & "CodePardakht" & "=" & 1
                            If Not IsDBNull(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")) Then
                                ' The first overflow amount is stored as is. Later ones are added
                                ' through CLng, so Bandm must hold a number by then.
                                If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandm")) Then
                                    _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandm") = _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                                Else
                                    _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandm") = CLng(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandm")) + _Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("FiNew")
                                End If
                            End If
                            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Bandms") = ClsGlobal.GetString_CodePardakht(_Var_ClsTbItemHokm.Rows(_Index_ItemHokm).Item("CodePardakht"))
                            _Index_ItemHokmHoghogh = _Index_ItemHokmHoghogh + 1
                    End Select
                End If
            Next
            ' The column receives the grand total _Jam_Hoghogh. Example: base 1000, increment 200,
            ' and other items 300 and 50 give 1550.
            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sahm_Mostakhdem") = _Jam_Hoghogh

            ' Reads back the value just stored, so it must run after the assignment above. The
            ' result is passed through GetString_Numeric to fill the words column.
            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sahm_Mostakhdem_Horof") = ClsGlobal.GetString_Numeric(CLng(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sahm_Mostakhdem")))
            ' Each coded column is converted through its ClsGlobal lookup only when it is not
            ' null. Null Post, Madrak and TypeHokm values stay DBNull in the print.
            If Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Post")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Post") = ClsGlobal.GetString_Post(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Post"))
            End If
            ' Converted only when the value is numeric. Any other text in RASTEH or
            ' Reshteh_Shoghli is left as it stands.
            If (Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RASTEH"))) AndAlso (IsNumeric(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RASTEH"))) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RASTEH") = ClsGlobal.GetString_Rasteh(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RASTEH"))
            End If
            If (Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Reshteh_Shoghli"))) AndAlso (IsNumeric(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Reshteh_Shoghli"))) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Reshteh_Shoghli") = ClsGlobal.GetString_Rashteh_Shoghli(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Reshteh_Shoghli"))
            End If
            ' Or evaluates both sides. RotbeShoghli is blanked either when it is null or when
            ' ClsGlobal._Show_Maratabe is False, and is converted otherwise.
            If (IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RotbeShoghli"))) Or ClsGlobal._Show_Maratabe = False Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RotbeShoghli") = String.Empty
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RotbeShoghli") = ClsGlobal.GetString_Rotbe(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("RotbeShoghli"))
            End If
            If Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Madrak")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Madrak") = ClsGlobal.GetString_Madrak_View(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Madrak"))
            End If
            If Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("TypeHokm")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("TypeHokm") = ClsGlobal.GetString_TypeHokm(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("TypeHokm"))
            End If
            ' SnHokm mirrors the decree id whenever that id is present.
            If Not IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Id_TbHokms")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("SnHokm") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Id_TbHokms")
            End If

            ' For this block of columns, a null is replaced with an empty string or 0 so the print
            ' always has a value. A non-null value is assigned back to itself and so stays the
            ' same.
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Taahol")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Taahol") = String.Empty
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Taahol") = ClsGlobal.GetString_Taahol(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Taahol"))
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtSodor")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtSodor") = String.Empty
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtSodor") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtSodor")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad") = 0
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Zarib_Sanavati")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Zarib_Sanavati") = String.Empty
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Zarib_Sanavati") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Zarib_Sanavati")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sal")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sal") = 0
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sal") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Sal")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Mah")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Mah") = 0
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Mah") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Mah")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Roz")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Roz") = 0
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Roz") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Roz")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad") = 0
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("olad")
            End If
            If IsDBNull(_VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtBorn")) Then
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtBorn") = String.Empty
            Else
                _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtBorn") = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("DtBorn")
            End If
            ' Ostan and Mantagheh come from ClsGlobal._Set_Parameter with the current
            ' ClsGlobal._CurrentMantaghe, so they are identical on every row.
            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Ostan") = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, ClsGlobal._CurrentMantaghe)
            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Mantagheh") = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Mantaghe, ClsGlobal._CurrentMantaghe)
            ' The original row keeps this fixed caption. The two copies made below overwrite
            ' Noskheh with their own captions.
            _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item("Noskheh") = "بايگاني"
            Dim _Row_Mali As DataRow
            Dim _Row_Mostakhdem As DataRow

            ' Both rows are built from the table's own schema, so copying by column index lines up
            ' one to one. The copy happens after all the edits above, so the copies carry the
            ' computed bands, totals and converted text.
            _Row_Mali = _VAR_ClsHokmPrintView.NewRow
            _Row_Mostakhdem = _VAR_ClsHokmPrintView.NewRow
            For i As Integer = 0 To _VAR_ClsHokmPrintView.Columns.Count - 1
                _Row_Mostakhdem.Item(i) = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item(i)
            Next
            _Row_Mostakhdem.Item("Noskheh") = "مستخدم"
            ' Appended at the end of the table, beyond the outer loop's fixed bound. Example: with
            ' 2 decrees, rows 2 and 3 are copies of row 0, and rows 4 and 5 are copies of row 1.
            _VAR_ClsHokmPrintView.Rows.Add(_Row_Mostakhdem)
            For i As Integer = 0 To _VAR_ClsHokmPrintView.Columns.Count - 1
                ' Adding the previous copy does not change the source row. This copy therefore
                ' matches the original in every column except Noskheh.
                _Row_Mali.Item(i) = _VAR_ClsHokmPrintView.Rows(Index_TbHokm).Item(i)
            Next
            _Row_Mali.Item("Noskheh") = "امور مالي"
            _VAR_ClsHokmPrintView.Rows.Add(_Row_Mali)
        Next
    End Sub

End Class
