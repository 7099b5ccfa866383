' Event handlers for the form that rebuilds and edits the stored items of a header record,
' identified by _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, for the person in _Nserial_Prs.
' The reload command works on whichever tab is selected. On the ruling tab it reads view rows,
' checks the region, replaces the stored items and refreshes GrdInfo_Hokm. On the service tab it
' deletes the stored service records, copies them again from a search and refreshes
' GrdInfo_Savabegh. The receive command opens an import dialog and reloads when the dialog returns
' OK, so each of the two handlers can call the other. The grid handlers save a checkbox toggle
' before the edit is accepted and then reload the grid. The numeric handlers recompute the final
' year and leave totals.
Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

    Private Sub BtnReload_Click(sender As Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReload.Click

        ' The branch is chosen by comparing tab names, so renaming TbpPadashPaianKhedmat or
        ' TbpSanavat in the designer would silently skip its branch.
        If Me.TbMain.SelectedTab.Name = Me.TbpPadashPaianKhedmat.Name Then

            Dim _Tb As New ClsTbInputDetailAllHokm_PadashPaianKhedmatView
            ' The view is filled from the search only when it has no rows; the search is keyed by
            ' the person serial alone.
            If _Tb.Rows.Count = 0 Then
                Dim _InfoSearch As New ClsTbInputDetailAllHokm_PadashPaianKhedmatView.InfoTable
                Dim _AccessTbInputAllHokm As New ClsTbInputDetailAllHokmAccess
                _InfoSearch._ID_TbPrs = _Nserial_Prs
                _Tb = _AccessTbInputAllHokm._SearchView_PadashPaianKhedmat(_InfoSearch, _TypeDataBase.None, "")
            End If


            ' No view rows means nothing was found for the person. _max_Reload counts these empty
            ' reloads, and only the one that reaches exactly 3 opens the receive dialog
            ' automatically.
            If _Tb.Rows.Count = 0 Then
                _max_Reload += 1
                If _max_Reload = 3 Then

                    ' When the dialog returns OK it calls BtnReload_Click again, so this call can
                    ' re-enter the handler. A later empty reload makes the counter 4 or more, so
                    ' the dialog is not opened a second time this way.
                    BtnReceiveHokm_Click(Nothing, Nothing)

                End If
            Else
                ' حذف اسناد ورودی از قبل-------
                Dim _AccessInput As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess
                Dim _blnInsert As Boolean
                '-------------
                Dim _DV_InputFund_Complete As New DataView
                _DV_InputFund_Complete.Table = _Tb
                ' The insert flag starts True. The result of the delete below does not control
                ' whether rows are inserted.
                _blnInsert = True
                Dim _CodeInhaie_Pard As String = ""
                ' Only the first view row is used for the region check, so all rows are assumed to
                ' share one header region.
                If Not IsDBNull(_Tb.Rows(0)("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")) Then
                    _CodeInhaie_Pard = _Tb.Rows(0)("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm").ToString
                    If _CodeInhaie_Pard <> "0" Then

                        ' Pads the code with leading zeros to four characters, for example "123"
                        ' becomes "0123" and "7" becomes "0007". Codes of four or more characters
                        ' are left unchanged.
                        _CodeInhaie_Pard = IIf(_CodeInhaie_Pard.Length = 3, "0", IIf(_CodeInhaie_Pard.Length = 2, "00", IIf(_CodeInhaie_Pard.Length = 1, "000", ""))) + _CodeInhaie_Pard

                        ' Rebuilds a region number from the padded digits d0 d1 d2 d3 as d1*1000 +
                        ' d3*100 + d0*10 + d2. For "0123" this gives 1*1000 + 3*100 + 0*10 + 2 =
                        ' 1302, which is then compared with _CurrentMantaghe. The single-character
                        ' strings are turned into numbers by implicit late-bound conversion.
                        If _CurrentMantaghe <> _CodeInhaie_Pard.Substring(1, 1) * 1000 + _CodeInhaie_Pard.Substring(3, 1) * 100 + _CodeInhaie_Pard.Substring(0, 1) * 10 + _CodeInhaie_Pard.Substring(2, 1) Then
                            MessageBox.Show("بر حسب اطلاعات دریافت شده فرد موردنظر پرسنل منطقه شما نمی باشد", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' When the regions differ, items are inserted only if the current
                            ' region is the test region. Otherwise the view rows are ignored, and
                            ' the stored items are kept.
                            _blnInsert = IIf(_CurrentMantaghe = _Manategh._Test, True, False)

                            ' Setting the counter to 3 means the next empty reload raises it to 4,
                            ' so a region mismatch stops the automatic receive dialog.
                            ' _max_Try_Load_Hokm is given the same value.
                            _max_Reload = 3
                            _max_Try_Load_Hokm = 3

                        End If

                    End If
                End If

                If _blnInsert = True Then
                    ' All existing items for this header are deleted before inserting, so a reload
                    ' replaces the items instead of adding duplicates. The delete runs only here,
                    ' after the region check, and its result is discarded.
                    _AccessInput._Delete_All_TbHPadashPaianKhedmatVaZakhireMorkhasi(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                    Dim _nCodePar1 As Long
                    For Each _Row As DataRow In _Tb.Rows
                        _nCodePar1 = 0

                        Dim _Info As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                        ' A null payment code becomes 0, and a row with code 0 is skipped, so only
                        ' rows with a nonzero code are stored.
                        _Info._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(_Row("CodePardakht")), 0, _Row("CodePardakht"))

                        If _Info._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = 0 Then

                        Else
                            _Info._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(_Row("Fi")), 0, _Row("Fi"))
                            _Info._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(_Row("Score")), 0, _Row("Score"))

                            ' The old amount and score start equal to the new ones. The mutable
                            ' flag IsMisarel starts as a copy of the options flag, and the grid
                            ' can toggle it later.
                            _Info._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Info._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                            _Info._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Info._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                            _Info._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(_Row("Col_Options")), False, _Row("Col_Options"))
                            _Info._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(_Row("Col_Ghanon")), False, _Row("Col_Ghanon"))
                            _Info._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Info._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi

                            _Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                            _Info._ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _CurrentUser
                            ' Every field written here is marked _Updated._Yes so the insert
                            ' includes all of them.
                            _Info._Update_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                            _Info._Update_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                            Dim _AccessItemHokm As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess
                            ' A result of -1 means the insert failed. The loop stops at the first
                            ' failure, and items inserted before it stay in the table because
                            ' nothing is rolled back here.
                            If _AccessItemHokm._Insert(_Info, _TypeDataBase.None, "") = -1 Then
                                _nCodePar1 = -1
                                MessageBox.Show("ثبت اقلام حکم به طور کامل انجام نشد", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If

                    Next
                End If
            End If

            ' The grid is reloaded on every path of this tab, including an empty view or a skipped
            ' insert, so it always shows what is currently stored.
            _LoadData_Hokm(Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, Me._Nserial_Prs)
        ElseIf Me.TbMain.SelectedTab.Name = Me.TbpSanavat.Name Then

            Dim _AccessSavabegh As New ClsTbSavabeghForCalcPadashPaianKhedmatAccess
            ' The stored service records for the header are deleted first. Only if the delete
            ' reports success are they rebuilt, so a failed delete leaves the old rows and the
            ' grid unchanged.
            Dim _blnSaved As Boolean = _AccessSavabegh._Delete_TBHPadashPaianKhedmatVaZakhireMorkhasiData(Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            If _blnSaved = True Then

                Dim _Info As New ClsTbOne_PadashPaianKhedmatView.InfoTable
                _Info._Id_TbPrs = Me._Nserial_Prs
                _Info._Type_For_Form_TbOne = ClsGlobal._Type_For_Form._Form580
                Dim _Access As New ClsTbOneAccess
                ' The search is keyed by the person and the form type _Form580, and each row found
                ' becomes one service record.
                Dim _TbOne As ClsTbOne_PadashPaianKhedmatView = _Access._Search_PadashPaianKhedmat(_Info, Nothing, _TypeDataBase.None, "")
                For Each _Row As DataRow In _TbOne.Rows
                    Dim _Info_Savabegh As New ClsTbSavabeghForCalcPadashPaianKhedmatData.InfoTable
                    ' When By_Bime_TbOne is 1, the insurance day, month and year columns are
                    ' copied. In every other case, null included, the plain day, month and year
                    ' columns are copied.
                    If IIf(IsDBNull(_Row("By_Bime_TbOne")), 0, _Row("By_Bime_TbOne")) = 1 Then
                        _Info_Savabegh._Days_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("DaysBime_TbOne")), 0, _Row("DaysBime_TbOne"))
                        _Info_Savabegh._Month_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("MonthsBime_TbOne")), 0, _Row("MonthsBime_TbOne"))
                        _Info_Savabegh._Years_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("YearsBime_TbOne")), 0, _Row("YearsBime_TbOne"))
                    Else
                        _Info_Savabegh._Days_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("Days_TbOne")), 0, _Row("Days_TbOne"))
                        _Info_Savabegh._Month_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("Month_TbOne")), 0, _Row("Month_TbOne"))
                        _Info_Savabegh._Years_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("Years_TbOne")), 0, _Row("Years_TbOne"))
                    End If
                    _Info_Savabegh._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat = _CurrentUser
                    ' A null description becomes the number 0 rather than an empty string.
                    _Info_Savabegh._Sharhe_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("Sharhe_TbOne")), 0, _Row("Sharhe_TbOne"))
                    _Info_Savabegh._SharheBime_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("SharheBime_TbOne")), 0, _Row("SharheBime_TbOne"))
                    _Info_Savabegh._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("Col_Options")), False, _Row("Col_Options"))
                    _Info_Savabegh._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(_Row("Col_Ghanon")), False, _Row("Col_Ghanon"))
                    ' CalcByUser starts equal to CalcByOptions. The grid's EditingCell handler
                    ' changes it afterwards.
                    _Info_Savabegh._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Info_Savabegh._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat

                    _Info_Savabegh._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                    _Info_Savabegh._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                    _Info_Savabegh._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                    _Info_Savabegh._Update_Days_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                    _Info_Savabegh._Update_Month_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                    _Info_Savabegh._Update_Years_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                    _Info_Savabegh._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                    _Info_Savabegh._Id_TbPrs = _Nserial_Prs

                    Dim _AccessSav As New ClsTbSavabeghForCalcPadashPaianKhedmatAccess
                    ' The loop stops at the first failed insert, and records inserted before it
                    ' remain. The grid is still reloaded below, so it shows the partial set.
                    If _AccessSav._Insert(_Info_Savabegh, _TypeDataBase.None, "") = -1 Then
                        MessageBox.Show("ثبت سوابق خدمت به طور کامل انجام نشد", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit For
                    End If
                Next
                ' The reload passes True here, while the CellEdited handler passes False.
                _LoadData_Savabegh(Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, True)
            End If

        End If

    End Sub

    Private Sub BtnReceiveHokm_Click(sender As Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReceiveHokm.Click
        Dim _Frm As New FrmInsertDataExcel
        ' The typed code is handed to the import dialog for validation. The selection value asks
        ' the dialog to handle header, ruling items and debts in its delete-all mode.
        _Frm._Code_For_Validation = TxtCode.Text
        _Frm._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _Frm._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
        ' Only an OK result triggers a reload. Any other result leaves the form as it was.
        If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BtnReload_Click(Nothing, Nothing)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs after EditingCell has already saved the toggled value, so the reload shows the stored
    ''' state, including any values the data layer changed.
    ''' </summary>
    Private Sub GrdInfo_Savabegh_CellEdited(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_Savabegh.CellEdited
        _LoadData_Savabegh(Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, False)
    End Sub

    Private Sub GrdInfo_Savabegh_EditingCell(sender As Object, e As Janus.Windows.GridEX.EditingCellEventArgs) Handles GrdInfo_Savabegh.EditingCell
        ' Edits on group, header or new rows are ignored. Only a real record row with a current
        ' row is saved.
        If IsNothing(Me.GrdInfo_Savabegh.CurrentRow) = False AndAlso Me.GrdInfo_Savabegh.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record = True Then
            If e.Column.Key = "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat" Then
                Dim _Info As New ClsTbSavabeghForCalcPadashPaianKhedmatData.InfoTable
                _Info._ID_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(GrdInfo_Savabegh.CurrentRow.Cells("ID_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, GrdInfo_Savabegh.CurrentRow.Cells("ID_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Info._Sharhe_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(GrdInfo_Savabegh.CurrentRow.Cells("Sharhe_TbSavabeghForCalcPadashPaianKhedmat").Value), String.Empty, GrdInfo_Savabegh.CurrentRow.Cells("Sharhe_TbSavabeghForCalcPadashPaianKhedmat").Value)
                ' Saves the negation of the cell's value at edit start, treating the edit as a
                ' checkbox toggle. A cell showing True is saved as False.
                _Info._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = Not (e.Value)
                _Info._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(GrdInfo_Savabegh.CurrentRow.Cells("Col_Ghanon").Value), False, GrdInfo_Savabegh.CurrentRow.Cells("Col_Ghanon").Value)
                _Info._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = IIf(IsDBNull(GrdInfo_Savabegh.CurrentRow.Cells("Col_Options").Value), False, GrdInfo_Savabegh.CurrentRow.Cells("Col_Options").Value)
                ' Only the three flag fields are marked as updated, so the update call changes
                ' just those columns.
                _Info._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                _Info._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes
                _Info._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes

                _Info._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat = _CurrentUser

                _Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                Dim _Access As New ClsTbSavabeghForCalcPadashPaianKhedmatAccess
                ' If the update fails the edit is cancelled, so the checkbox keeps its old state
                ' and the grid stays in step with the database.
                If Not _Access._Update(_Info) Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' DialogResult is set to Cancel before closing, so a caller waiting on ShowDialog sees
        ' Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NumSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi_ValueChanged(sender As Object, e As EventArgs) Handles NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged, NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged, NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged
        ' Guarded by _Loaded_Form, so values assigned while the form loads do not start a
        ' recalculation. The final years figure is updated before the end-of-service calculation
        ' runs.
        If Me._Loaded_Form = True Then
            _Manage_Sanavat_Final()
            _CalcPadashPaianKhedmat(False)
        End If
    End Sub

    Private Sub GrdInfo_Hokm_CellEdited(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_Hokm.CellEdited
        ' Reloads the items for the header and the person after each cell edit, refreshing the
        ' grid with the values just saved.
        _LoadData_Hokm(Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, Me._Nserial_Prs)
    End Sub

    Private Sub GrdInfo_Hokm_EditingCell(sender As Object, e As Janus.Windows.GridEX.EditingCellEventArgs) Handles GrdInfo_Hokm.EditingCell
        If IsNothing(Me.GrdInfo_Hokm.CurrentRow) = False AndAlso Me.GrdInfo_Hokm.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record = True Then
            ' Only the IsMisarel column is saved immediately. Edits to other columns pass through
            ' without a database write.
            If e.Column.Key = "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi" Then
                Dim _Info As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                _Info._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, GrdInfo_Hokm.CurrentRow.Cells("ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)


                _Info._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, GrdInfo_Hokm.CurrentRow.Cells("CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                ' Same toggle rule as the service grid: the stored IsMisarel is the negation of
                ' the value at edit start.
                _Info._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = Not (e.Value)
                _Info._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("Col_Ghanon").Value), False, GrdInfo_Hokm.CurrentRow.Cells("Col_Ghanon").Value)
                _Info._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("Col_Options").Value), False, GrdInfo_Hokm.CurrentRow.Cells("Col_Options").Value)

                _Info._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                _Info._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                _Info._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                _Info._ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = _CurrentUser

                _Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = Me._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                Dim _Access As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess
                ' A failed update cancels the edit, so the grid keeps the old flag.
                If Not _Access._Update(_Info) Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi_ValueChanged(sender As Object, e As EventArgs) Handles NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged, NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged
        ' Unlike the years handler, this one has no _Loaded_Form guard, so it also runs when the
        ' value is set during loading. The final leave figure is managed before the leave-reserve
        ' calculation.
        _Manage_ZakhireMorkhasi_Final()
        _CalcZakhireMorkhasi(False)
    End Sub

    Private Sub GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi_GotFocus(sender As Object, e As EventArgs) Handles GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.GotFocus
        ' Acts only once the form is loaded and in insert or edit state. The conditions are joined
        ' with And, so all of them are evaluated.
        If Me._Loaded_Form = True And (Me._Form_State = _state._insert Or Me._Form_State = _state._Edit) Then
            ' The accepted leave days and hours are copied into the final fields only when both
            ' final fields are 0, so entries the user made are never overwritten. Setting them
            ' fires the final-leave ValueChanged handler, which recomputes.
            If Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0 And Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0 Then
                Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
            End If
        End If
    End Sub

    Private Sub NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi_ValueChanged(sender As Object, e As EventArgs) Handles NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged, NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueChanged
        ' Runs for changes to both final days and final hours, recomputing the leave reserve after
        ' each one.
        _Manage_ZakhireMorkhasi_Final()
        _CalcZakhireMorkhasi(False)

    End Sub

    Private Sub SpltHokm_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SpltHokm.SplitterMoved

    End Sub
End Class
