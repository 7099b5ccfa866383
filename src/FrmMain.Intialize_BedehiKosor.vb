' Prepares already loaded data tables for printing by rewriting and adding values in place. The
' first two methods take each header row of the print table and use one live DataView to filter
' the detail table down to that header's lines. They compute per-line sums and a group total, and
' pad the group to at least three lines. The third method pads a single table the same way.
' Numbers also get a display copy in the matching _H column through GetString_Numeric. The sal,
' mah and roz columns are added when missing, but every other column written here must already
' exist.
Imports Janus.Data.SqlServerCe
Imports Janus.Windows.UI.Dialogs
Imports misarel.ClsGlobal
Imports Janus.Windows.UI.Tab

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Intialize"
#Region "ForPrint"
#Region "صورتحساب"
    ''' <summary>
    ''' Each line's Sumi holds that line's own two shares, and it is shown only once the running
    ''' Mostakhdem total is positive. The last line of the filtered view gets that running total in
    ''' Majmo. For shares (100, 50) and (200, null), Sumi is 150 and then 200, one padding line is
    ''' added, and the view's last line carries Majmo 300.
    ''' </summary>
    Public Sub _Intialize_TbFIBedehiKosorData(ByVal objClsTbHBedehiKosor_Print As ClsTbHBedehiKosor_Print, ByRef objClsTbFiBedehiKosorData As ClsTbFiBedehiKosorData)
        For i As Integer = 0 To objClsTbFiBedehiKosorData.Rows.Count - 1
            If Not IsDBNull(objClsTbFiBedehiKosorData.Rows(i).Item("Nerkh")) Then
                ' Non-null rates get a trailing percent sign for display.
                objClsTbFiBedehiKosorData.Rows(i).Item("Nerkh") = objClsTbFiBedehiKosorData.Rows(i).Item("Nerkh") & "%"
            End If
        Next i

        Dim objDataView As New DataView
        Dim objRow As DataRow
        If Not objClsTbFiBedehiKosorData.Columns.Contains("sal") Then objClsTbFiBedehiKosorData.Columns.Add("sal")
        If Not objClsTbFiBedehiKosorData.Columns.Contains("mah") Then objClsTbFiBedehiKosorData.Columns.Add("mah")
        If Not objClsTbFiBedehiKosorData.Columns.Contains("roz") Then objClsTbFiBedehiKosorData.Columns.Add("roz")
        ' The view is live, so rows added to the table further down appear in it under the current
        ' filter without rebuilding it.
        objDataView.Table = objClsTbFiBedehiKosorData
        For i As Integer = 0 To objClsTbHBedehiKosor_Print.Rows.Count - 1
            ' The header ID is concatenated as a numeric literal, so the view holds only this
            ' statement's lines.
            objDataView.RowFilter = "ID_TbHBedehiKosor=" & objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TbHBedehiKosor")
            Dim Majmo_Mostakhdem As Long = 0
            Dim Majmo_Karfarma As Long = 0

            For ii As Integer = 0 To objDataView.Count - 1
                If Not IsDBNull(objDataView.Item(ii).Item("Sahm_Mostakhdem")) Then
                    Majmo_Mostakhdem = Majmo_Mostakhdem + objDataView.Item(ii).Item("Sahm_Mostakhdem")
                End If
                If Not IsDBNull(objDataView.Item(ii).Item("Sahm_Mostakhdem")) Then
                    objDataView.Item(ii).Item("Sahm_Mostakhdem_H") = GetString_Numeric(objDataView.Item(ii).Item("Sahm_Mostakhdem"))
                End If
                ' This is reassigned rather than accumulated, so after the next line it holds only
                ' this line's Mostakhdem plus Karfarma share, with nulls counted as 0.
                Majmo_Karfarma = IIf(IsDBNull(objDataView.Item(ii).Item("Sahm_Mostakhdem")), 0, objDataView.Item(ii).Item("Sahm_Mostakhdem"))

                Majmo_Karfarma = Majmo_Karfarma + IIf(IsDBNull(objDataView.Item(ii).Item("Sahm_Karfarma")), 0, objDataView.Item(ii).Item("Sahm_Karfarma"))
                ' A line gets an empty Sumi while the cumulative Mostakhdem total is still not
                ' positive.
                objDataView.Item(ii).Item("Sumi") = IIf(Majmo_Mostakhdem > 0, Majmo_Karfarma, "")


                ' Sumi_H is filled only when Sumi is non-empty and numeric.
                If IIf(IsDBNull(objDataView.Item(ii).Item("Sumi")), "", objDataView.Item(ii).Item("Sumi")) <> "" Then
                    If IsNumeric(objDataView.Item(ii).Item("Sumi")) Then
                        objDataView.Item(ii).Item("Sumi_H") = GetString_Numeric(objDataView.Item(ii).Item("Sumi"))
                    End If
                End If

            Next

            ' Pads the group to three lines. With 0 lines it adds IDs 0, 1 and 2, with 1 line it
            ' adds IDs 1 and 2, and with three or more it adds nothing. This also keeps Item(0)
            ' and Count - 1 below within range.
            For ii As Integer = objDataView.Count To 2
                objRow = objClsTbFiBedehiKosorData.NewRow
                objRow.Item("ID_TbHBedehiKosor") = objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TbHBedehiKosor")
                objRow.Item("ID_TbFiBedehiKosor") = ii
                objClsTbFiBedehiKosorData.Rows.Add(objRow)
            Next ii
            objDataView.RowFilter = "ID_TbHBedehiKosor=" & objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TbHBedehiKosor")
            ' The Mostakhdem running total goes on the last line of the filtered view.
            objDataView.Item(objDataView.Count - 1).Item("Majmo") = Majmo_Mostakhdem
            objDataView.Item(objDataView.Count - 1).Item("Majmo_H") = GetString_Numeric(Majmo_Mostakhdem)

            ' Date parts are copied to the statement's first line only for the Erfaghi_Razmande
            ' type, and a null type counts as 0.
            If IIf(IsDBNull(objClsTbHBedehiKosor_Print.Rows(i).Item("Type_Bedhi")), 0, objClsTbHBedehiKosor_Print.Rows(i).Item("Type_Bedhi")) = _TypeBedehiKosor.Erfaghi_Razmande _
            Then
                objDataView.Item(0).Item("sal") = CStr(objClsTbHBedehiKosor_Print.Rows(i).Item("sal"))
                objDataView.Item(0).Item("mah") = CStr(objClsTbHBedehiKosor_Print.Rows(i).Item("mah"))
                objDataView.Item(0).Item("roz") = CStr(objClsTbHBedehiKosor_Print.Rows(i).Item("roz"))
            End If


        Next i
    End Sub
#End Region

#Region "مقایسه اقساط"
    ''' <summary>
    ''' The roles are swapped here. Majmo_Mostakhdem is each line's own sum of both shares, and
    ''' Majmo_Karfarma is the running sum of both shares across the group. For lines (100, 50) and
    ''' (200, null), Sumi is 150 and then 200, and the view's last line gets Majmo 350.
    ''' </summary>
    Public Sub _Intialize_TbFiBedehiKosorView_ForPrint(ByVal objClsTbHBedehiKosor_Print As ClsTbHBedehiKosor_Print, ByRef objClsTbFiBedehiKosorView_ForPrint As ClsTbFiBedehiKosorView_ForPrint)
        For i As Integer = 0 To objClsTbFiBedehiKosorView_ForPrint.Rows.Count - 1
            If Not IsDBNull(objClsTbFiBedehiKosorView_ForPrint.Rows(i).Item("Nerkh")) Then
                ' Rewrites the rate through CStr; unlike the statement method, no percent sign is
                ' added.
                objClsTbFiBedehiKosorView_ForPrint.Rows(i).Item("Nerkh") = CStr(objClsTbFiBedehiKosorView_ForPrint.Rows(i).Item("Nerkh"))
            End If
        Next i

        Dim objDataView As New DataView
        Dim objRow As DataRow
        If Not objClsTbFiBedehiKosorView_ForPrint.Columns.Contains("sal") Then objClsTbFiBedehiKosorView_ForPrint.Columns.Add("sal")
        If Not objClsTbFiBedehiKosorView_ForPrint.Columns.Contains("mah") Then objClsTbFiBedehiKosorView_ForPrint.Columns.Add("mah")
        If Not objClsTbFiBedehiKosorView_ForPrint.Columns.Contains("roz") Then objClsTbFiBedehiKosorView_ForPrint.Columns.Add("roz")
        objDataView.Table = objClsTbFiBedehiKosorView_ForPrint
        For i As Integer = 0 To objClsTbHBedehiKosor_Print.Rows.Count - 1
            objDataView.RowFilter = "ID_TbHBedehiKosor=" & objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TbHBedehiKosor")
            Dim Majmo_Mostakhdem As Long = 0
            Dim Majmo_Karfarma As Long = 0

            For ii As Integer = 0 To objDataView.Count - 1
                ' This is reset for each line, so Sumi below shows this line's total, with nulls
                ' counted as 0.
                Majmo_Mostakhdem = IIf(IsDBNull(objDataView.Item(ii).Item("Sahm_Mostakhdem")), 0, objDataView.Item(ii).Item("Sahm_Mostakhdem"))
                Majmo_Mostakhdem = Majmo_Mostakhdem + IIf(IsDBNull(objDataView.Item(ii).Item("Sahm_Karfarma")), 0, objDataView.Item(ii).Item("Sahm_Karfarma"))

                Majmo_Karfarma = Majmo_Karfarma + IIf(IsDBNull(objDataView.Item(ii).Item("Sahm_Mostakhdem")), 0, objDataView.Item(ii).Item("Sahm_Mostakhdem"))
                Majmo_Karfarma = Majmo_Karfarma + IIf(IsDBNull(objDataView.Item(ii).Item("Sahm_Karfarma")), 0, objDataView.Item(ii).Item("Sahm_Karfarma"))

                objDataView.Item(ii).Item("Sumi") = IIf(Majmo_Mostakhdem > 0, Majmo_Mostakhdem, "")
                ' When the line total is not positive, the display column is formatted from "0"
                ' while Sumi itself stays empty.
                objDataView.Item(ii).Item("Sumi_H") = GetString_Numeric(IIf(Majmo_Mostakhdem > 0, Majmo_Mostakhdem, "0"))

            Next

            ' Uses the same three-line padding as the statement method, but padding lines take the
            ' header's ID_TBPrs, negated, as their ID.
            For ii As Integer = objDataView.Count To 2
                objRow = objClsTbFiBedehiKosorView_ForPrint.NewRow
                objRow.Item("ID_TbHBedehiKosor") = objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TbHBedehiKosor")
                objRow.Item("ID_TbFiBedehiKosor") = objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TBPrs") * -1
                objClsTbFiBedehiKosorView_ForPrint.Rows.Add(objRow)
            Next ii


            ' A null type counts as 0. Date parts and the total are written only when the type of
            ' the statement's first line is not _Erfaghi_Estesnaii.
            If IIf(IsDBNull(objDataView.Item(0).Item("Type")), 0, objDataView.Item(0).Item("Type")) <> _
            _TypeGovahiBedehiKosor._Erfaghi_Estesnaii _
            Then
                objDataView.Item(0).Item("sal") = CStr(objClsTbHBedehiKosor_Print.Rows(i).Item("sal"))
                objDataView.Item(0).Item("mah") = CStr(objClsTbHBedehiKosor_Print.Rows(i).Item("mah"))
                objDataView.Item(0).Item("roz") = CStr(objClsTbHBedehiKosor_Print.Rows(i).Item("roz"))


                ' Reapplies the same filter before writing the group's running total of both
                ' shares to the view's last line.
                objDataView.RowFilter = "ID_TbHBedehiKosor=" & objClsTbHBedehiKosor_Print.Rows(i).Item("ID_TbHBedehiKosor")
                objDataView.Item(objDataView.Count - 1).Item("Majmo") = Majmo_Karfarma
                objDataView.Item(objDataView.Count - 1).Item("Majmo_H") = GetString_Numeric(Majmo_Karfarma)
            End If
        Next i
    End Sub
#End Region

    ''' <summary>
    ''' Replaces each non-null Type code with the text from GetString_TypeMasolBedhiOKosor. It then
    ''' pads the whole table, not each group, to at least three rows; for example, a single-row
    ''' table gets padding rows with IDs 1 and 2 and empty names.
    ''' </summary>
    Public Sub _Intialize_TbMasolOkBedehiOKosorData(ByRef objClsTbMasolOkBedehiOKosorData As ClsTbMasolOkBedehiOKosorData)
        For i As Integer = 0 To objClsTbMasolOkBedehiOKosorData.Rows.Count - 1
            If Not IsDBNull(objClsTbMasolOkBedehiOKosorData.Rows(i).Item("Type")) Then
                objClsTbMasolOkBedehiOKosorData.Rows(i).Item("Type") = GetString_TypeMasolBedhiOKosor(objClsTbMasolOkBedehiOKosorData.Rows(i).Item("Type"))
            End If
        Next i

        Dim objRow As DataRow
        For ii As Integer = objClsTbMasolOkBedehiOKosorData.Rows.Count To 2
            objRow = objClsTbMasolOkBedehiOKosorData.NewRow
            objRow.Item("ID_TbMasolOkBedehiOKosor") = ii
            objRow.Item("Name_Family") = String.Empty
            objClsTbMasolOkBedehiOKosorData.Rows.Add(objRow)
        Next ii
    End Sub

#End Region
#End Region


End Class
