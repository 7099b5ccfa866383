' Builds a twenty-row detail table and a sorted ClsTbRizKosorView table, and binds each to a grid
' on the form. Control runs through _Calc_FormFiveOne_Detail. It clears the detail table and adds
' one row per item code, dated from the end date in TxtDtEnd. It then has _Calc_Bedehi_Kosor fill
' the second table and copies three of that table's column totals into detail rows 15 to 17. The
' method reads state the class shares: TxtDtEnd, _Type_FormFiveOne and the two grids, which are
' bound only while they are empty.
Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' When no table is passed, a new one is built and only reaches the screen through the final
    ''' grid binding, because the caller holds no reference to it.
    ''' </summary>
    Public Sub _Calc_FormFiveOne_Detail(Optional ByVal objClsTbDetailFormFiveOneView As ClsTbDetailFormFiveOneView = Nothing)
        If IsNothing(objClsTbDetailFormFiveOneView) Then
            objClsTbDetailFormFiveOneView = New ClsTbDetailFormFiveOneView()
        End If
        ' Clearing first means repeated calls rebuild the twenty rows instead of appending a
        ' second set, so fixed indexes such as Rows(15) keep pointing at the same item codes.
        objClsTbDetailFormFiveOneView.Rows.Clear()

        ' A row comes from NewRow and takes the table's schema and column defaults, so later += on
        ' SumCurrentRow starts from whatever default that column has.
        Dim _NewRow As DataRow = objClsTbDetailFormFiveOneView.NewRow()
        ' Idx 0 to 19 gives codes 1 to 20, and rows are added in this order. Row index Idx
        ' therefore holds code Idx+1, and Rows(15) below is code 16.
        For Idx As Integer = 0 To 19
            Select Case Idx
                Case 0
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 1
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 2
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 3
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 4
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 5
                    ' Code 6 gets no name lookup, so its name column keeps the new row's default
                    ' value.
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                Case 6
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 7
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 8
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 9
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 10
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 11
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 12
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 13
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 14
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 15
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 16
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 17
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 18
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
                Case 19
                    _NewRow("Code_TbDetailFormFiveOne") = Idx + 1
                    _NewRow("Name_TbDetailFormFiveOne") = ClsGlobal.GetString_Item_FormFiveOne(Idx + 1)
            End Select

            ' TxtDtEnd is read as yyyy/mm/dd at fixed offsets, so text shorter than ten characters
            ' makes Substring throw. The string pieces are compared to the number 1 by implicit
            ' conversion. Only the first day of month 1 rolls back to month 12. For example,
            ' 1402/01/01 gives 12, while 1402/05/01 gives 5.
            _NewRow("Month_TbDetailFormFiveOne") = IIf(TxtDtEnd.Text.Substring(8, 2) = 1 And TxtDtEnd.Text.Substring(5, 2) = 1, 12, CInt(TxtDtEnd.Text.Substring(5, 2)))
            ' The same test also lowers the year, so 1402/01/01 is stored as year 1401. In every
            ' other case the four-character year text is stored as it stands. IIf evaluates both
            ' branches, so the CInt on the year always runs.
            _NewRow("Year_TbDetailFormFiveOne") = IIf(TxtDtEnd.Text.Substring(8, 2) = 1 And TxtDtEnd.Text.Substring(5, 2) = 1, CInt(TxtDtEnd.Text.Substring(0, 4)) - 1, TxtDtEnd.Text.Substring(0, 4))

            objClsTbDetailFormFiveOneView.Rows.Add(_NewRow)
            ' A fresh row is prepared for the next pass. The one made after the last pass is never
            ' added, so the table ends with exactly twenty rows.
            _NewRow = objClsTbDetailFormFiveOneView.NewRow
        Next

        Dim objTbRizKosorView As New ClsTbRizKosorView
        ' _Calc_Bedehi_Kosor fills this table, and its rows are the only source for the three
        ' totals written into rows 15 to 17 below.
        _Calc_Bedehi_Kosor(objTbRizKosorView)
        Dim objDataView As New DataView()


        objDataView.Table = objTbRizKosorView
        ' Sorting by year, then month, shows the rows chronologically in GrdInfoRizKosor.
        objDataView.Sort = "Year_TbRizKosor,Month_TbRizKosor Asc "
        Dim Dv As New DataView
        ' The grid's current DataSource is used as a DataView, so the grid must already hold a
        ' view here. The sorted view replaces it only when the current view has no rows, so a grid
        ' that already shows data keeps it.
        Dv = GrdInfoRizKosor.DataSource
        If Dv.Count = 0 Then GrdInfoRizKosor.DataSource = objDataView

        ' The three recognised form types fill rows 15 to 17 identically. With any other type
        ' those cells keep their initial values.
        If _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_BedehiKosor Then
            ' DataTable.Compute returns DBNull when the table has no rows to sum. For example,
            ' FirstMogharari values of 100 and 250 store 350 in row 15 (code 16).
            objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( FirstMogharari_TbRizKosor )", String.Empty)
            ' The DBNull test adds 0 when nothing was summed; otherwise the total computed just
            ' above is added onto the row's running SumCurrentRow.
            objClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne"))

            ' Row 16 (code 17) takes the MostakhdemKosorCurrent total and is then folded into its
            ' own SumCurrentRow the same way.
            objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( MostakhdemKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne"))

            ' Row 17 (code 18) takes the KarfarmaKosorCurrent total, completing the three rows fed
            ' from the second table.
            objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( KarfarmaKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne"))

        ElseIf _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_CurrentHokm Then

            objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( FirstMogharari_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne"))

            objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( MostakhdemKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne"))

            objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( KarfarmaKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne"))

        ElseIf _Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati Then

            objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( FirstMogharari_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(15)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(15)("FiLastYear_TbDetailFormFiveOne"))

            objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( MostakhdemKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(16)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(16)("FiLastYear_TbDetailFormFiveOne"))

            objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne") = objTbRizKosorView.Compute("sum( KarfarmaKosorCurrent_TbRizKosor )", String.Empty)
            objClsTbDetailFormFiveOneView.Rows(17)("SumCurrentRow_TbDetailFormFiveOne") += IIf(IsDBNull(objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne")), 0, objClsTbDetailFormFiveOneView.Rows(17)("FiLastYear_TbDetailFormFiveOne"))

        End If

        ' The grid is bound only while it shows no records, so a later call refreshes the grid
        ' only if that grid is already bound to this same table.
        If GrdinfoFormFiveOne.RecordCount = 0 Then GrdinfoFormFiveOne.DataSource = objClsTbDetailFormFiveOneView.DefaultView

    End Sub


End Class
