' Implements a person-picker dialog built on a Janus GridEX grid, whose behaviour is driven by the
' caller-set _SelectedType. On Load, that mode decides which query fills the grid and whether the
' checkbox column ColSelect is shown. On OK, the same mode decides whether the dialog just returns
' OK, requires checked rows, or opens a follow-up form (print, delete, edit or notice) for the
' current row's ID_TbPrs. The caller must set _SelectedType, and where used _NSerial_Prs and
' _IS_AFour, before showing the form, because Load and BtnOk_Click read them. Double-click,
' selection and filter handlers keep the OK button and the grid filter consistent with the current
' row and the filter-row cells.
Imports Janus.Data
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Public Class FrmSelectPrsJanus
    ''' <summary>
    ''' Mode switch read by both FrmSelectPrs_Load and BtnOk_Click; a value handled by only one of
    ''' them loads data without an OK action, or the reverse.
    ''' </summary>
    Public _SelectedType As ClsPrs._SelectedType = ClsPrs._SelectedType.None
    ''''''''''''''''''''''''''''''''''''''''''
    Public _NSerial_Prs As Long = -1
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    ''' <summary>
    ''' Only read in the HokmAll branch of BtnOk_Click, where it is copied onto the FrmPrintHokm
    ''' instance it opens.
    ''' </summary>
    Public _IS_AFour As Boolean = False
   
    ''''''''''''''''''''''''''  GetStrMs ''''''''''''''''''''''''''''''''''''''''''

    Public Function _GetStrMs(ByVal _Var As String) As String
        Select Case _Var
            Case "0"
                Return ("سینا کاوه")
            Case "1"
                Return ("بهرام تابان")
            Case "2"
                Return ("نادر روشن")
            Case "3"
                Return ("کامران آذر")
            Case "4"
                Return ("فرهاد پارسا")
            Case "5"
                Return ("سعید مهران")
            Case "6"
                Return ("مریم سپهر")
            Case "7"
                Return ("داود نیکو")
            Case "8"
                Return ("جواد امینی")
            Case Else
                Return String.Empty
        End Select
    End Function
    ''''''''''''''''''''''''''''''''''''''''''' form load /////////////////////////
    Private Sub FrmSelectPrs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fills the Type_Event and Status value lists from ClsDomain views so the grid shows
        ' Name_Domain text for stored Id_Domain values; this must run before binding so the
        ' lookups apply to the loaded rows.
        GrdInfo.RootTable.Columns("Type_Event").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._AllTypeHokm, False).DefaultView, "Id_Domain", "Name_Domain")
        GrdInfo.RootTable.Columns("Status").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._StateHokm, False).DefaultView, "Id_Domain", "Name_Domain")
        Select Case _SelectedType

            ' Every mode in this group shares one query path through _Search_View; only None with
            ' a supplied serial gets the extra status filter below.
            Case ClsPrs._SelectedType.None, _
                          ClsPrs._SelectedType.Form580All, _
                          ClsPrs._SelectedType.HokmValid, _
                          ClsPrs._SelectedType.HokmEdit, _
                          ClsPrs._SelectedType.FormOne580, _
                          ClsPrs._SelectedType.FormTwo580, _
                          ClsPrs._SelectedType.FormThree580, _
                          ClsPrs._SelectedType.SodorNehzat, _
                          ClsPrs._SelectedType.HokmPish, _
                          ClsPrs._SelectedType.DeleteHokmPish, _
                          ClsPrs._SelectedType.DeleteHokmValid, _
                          ClsPrs._SelectedType.PrintHokmPish, _
                          ClsPrs._SelectedType.PrintHokmValid, _
                          ClsPrs._SelectedType.PrintHokmAll

                Dim _InfoTable = New ClsPrs.InfoTable
                ' -1 is the "no person" marker; it is sent as 0, so a value of 42 becomes 42 while
                ' -1 becomes 0.
                _InfoTable._ID_TbPrs = IIf(_NSerial_Prs = -1, 0, _NSerial_Prs)
                _InfoTable._selectedType = _SelectedType
                Dim _dataview As New DataView
                ' The result table is wrapped in a DataView rather than bound directly so that
                ' RowFilter can narrow it without another query.
                _dataview.Table = New ClsPrsAccess()._Search_View(_InfoTable, ClsGlobal._TypeDataBase.None, "")

                ' Applies only when a serial was passed and the mode is None. Example: with serial
                ' 42 the view first shows rows where Status_TbH580 is 5; if none exist it falls
                ' back to rows with status 1, and if those are also absent the grid is empty.
                If _NSerial_Prs <> -1 And _SelectedType = ClsPrs._SelectedType.None Then
                    _dataview.RowFilter = "Status_TbH580=" & CStr(5)
                    If _dataview.Count = 0 Then
                        _dataview.RowFilter = "Status_TbH580=" & CStr(1)
                    End If
                End If


                GrdInfo.DataSource = _dataview

            Case ClsPrs._SelectedType.FormViewPrs
                ' Binds the _Search result directly with a fresh, unfilled InfoTable, so neither
                ' _NSerial_Prs nor the mode is passed to the query.
                GrdInfo.DataSource = New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.None, "")
            Case ClsPrs._SelectedType.FormPrintHesabVaghfe
                Dim _InfoTable = New ClsPrs.InfoTable
                ' Same serial rule as above: -1 is sent as 0.
                _InfoTable._ID_TbPrs = IIf(_NSerial_Prs = -1, 0, _NSerial_Prs)
                _InfoTable._selectedType = _SelectedType
                Dim _dataview As New DataView
                _dataview.Table = New ClsPrsAccess()._Search_View(_InfoTable, ClsGlobal._TypeDataBase.None, "")
                GrdInfo.DataSource = _dataview
            Case ClsPrs._SelectedType.HokmAll
                Dim _InfoTable = New ClsPrs.InfoTable
                _InfoTable._ID_TbPrs = IIf(_NSerial_Prs = -1, 0, _NSerial_Prs)
                _InfoTable._selectedType = _SelectedType
                Dim _dataview As New DataView
                _dataview.Table = New ClsPrsAccess()._Search_View(_InfoTable, ClsGlobal._TypeDataBase.None, "")
                GrdInfo.DataSource = _dataview
            Case ClsPrs._SelectedType.ExistAllTypeHokm, _
                ClsPrs._SelectedType.ExistAllTypeHokm_Pish, _
                ClsPrs._SelectedType.ExistAllTypeHokm_OK
                ' The three ExistAllTypeHokm variants differ only in the mode value passed through
                ' _selectedType; the query call is the same.
                Dim _InfoTable = New ClsPrs.InfoTable
                _InfoTable._ID_TbPrs = IIf(_NSerial_Prs = -1, 0, _NSerial_Prs)
                _InfoTable._selectedType = _SelectedType
                Dim _dataview As New DataView
                _dataview.Table = New ClsPrsAccess()._Search_View(_InfoTable, ClsGlobal._TypeDataBase.None, "")
                GrdInfo.DataSource = _dataview
            Case ClsPrs._SelectedType.EditBazneshastegi
                Dim _InfoTable = New ClsPrs.InfoTable
                ' Only the mode is set here, with no person ID, so the query is driven by
                ' _selectedType alone.
                _InfoTable._selectedType = _SelectedType
                GrdInfo.DataSource = New ClsPrsAccess()._Search(_InfoTable, ClsGlobal._TypeDataBase.None, "")
            Case ClsPrs._SelectedType.Form580Exist
                Dim _InfoTable = New ClsPrs.InfoTable()
                _InfoTable._selectedType = _SelectedType
                GrdInfo.DataSource = New ClsPrsAccess()._Search(_InfoTable, ClsGlobal._TypeDataBase.None, "")
            Case ClsPrs._SelectedType.ViewAllTypeHokm
                ' This mode queries through ClsPrintAllFormAccess with the History selection
                ' instead of ClsPrsAccess.
                Dim _InfoTable As New ClsPrintAllFormView.InfoTable
                _InfoTable._Selection = ClsPrintAllFormView.Selection.History
                GrdInfo.DataSource = New ClsPrintAllFormAccess()._SearchView(_InfoTable, Nothing)

            Case ClsPrs._SelectedType.FormHerasat, ClsPrs._SelectedType.FormEblaghEnteghal
                Dim _EnteghalAccess = New ClsEnteghalAccess()

            Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Janbazazan, _
                ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Razmande, _
                ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Estesnaii, _
                ClsPrs._SelectedType.FormBedehiKosor_Hagh_Tadris, _
                ClsPrs._SelectedType.FormBedehiKosor_GhirRasmi
                ' All five debt modes share this query; the mode value passed in is what tells
                ' them apart.
                Dim _InfoTable As New ClsPrs.InfoTable
                _InfoTable._selectedType = _SelectedType
                GrdInfo.DataSource = New ClsPrsAccess()._Search(_InfoTable, ClsGlobal._TypeDataBase.None, "")

            Case ClsPrs._SelectedType.Form580Send
                Dim _InfoTable = New ClsPrs.InfoTable()
                _InfoTable._selectedType = ClsPrs._SelectedType.Form580Send
                GrdInfo.DataSource = New ClsPrsAccess()._Search(_InfoTable, ClsGlobal._TypeDataBase.None, "")
                ' Showing ColSelect enables per-row checking, which BtnOk_Click requires for
                ' Form580Send before it returns OK.
                GrdInfo.RootTable.Columns("ColSelect").Visible = True

            Case ClsPrs._SelectedType.FormBedehiKosorAll, _
                ClsPrs._SelectedType.Form580Bazneshastegi, _
                ClsPrs._SelectedType.Form580Fot_Bazneshaste, _
                ClsPrs._SelectedType.Form580Fot_shaghel, _
                ClsPrs._SelectedType.Form580ChangeVares
                ' Like Form580Send, these modes show ColSelect, and BtnOk_Click rejects them
                ' unless at least one row is checked.
                Dim _InfoTable As New ClsPrs.InfoTable
                _InfoTable._selectedType = _SelectedType
                GrdInfo.DataSource = New ClsPrsAccess()._Search(_InfoTable, ClsGlobal._TypeDataBase.None, "")
                GrdInfo.RootTable.Columns("ColSelect").Visible = True
        End Select 'End Select

    End Sub

    ' //////////////////////////////////////////Button////////
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' Guards against having no current row; the else branch at the bottom shows the warning in
        ' that case.
        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            ' Only data records pass; group or other non-record rows fall through to the warning
            ' message.
            If GrdInfo.CurrentRow.RowType = RowType.Record Then

                ' Types that Load handles but this Select omits leave the dialog open with no
                ' action.
                Select Case _SelectedType

                    Case ClsPrs._SelectedType.Form580All, ClsPrs._SelectedType.FormViewPrs, _
                         ClsPrs._SelectedType.FormOne580, ClsPrs._SelectedType.FormTwo580, ClsPrs._SelectedType.FormThree580, _
                         ClsPrs._SelectedType.EditPrs, _
                         ClsPrs._SelectedType.EditBazneshastegi, _
                         ClsPrs._SelectedType.SodorNehzat, _
                         ClsPrs._SelectedType.FormBedehiKosorAll, ClsPrs._SelectedType.Form580Exist, _
                         ClsPrs._SelectedType.ViewAllTypeHokm, _
                         ClsPrs._SelectedType.ExistAllTypeHokm, ClsPrs._SelectedType.ExistAllTypeHokm_OK, _
                         ClsPrs._SelectedType.HokmValid, ClsPrs._SelectedType.HokmPish, _
                         ClsPrs._SelectedType.ExistAllTypeHokm_Pish, _
                         ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Janbazazan, _
                         ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Razmande, _
                         ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Estesnaii, _
                         ClsPrs._SelectedType.FormBedehiKosor_Hagh_Tadris, _
                         ClsPrs._SelectedType.FormBedehiKosor_GhirRasmi

                        ' Returns OK and closes; the selected row remains GrdInfo's current row
                        ' for whatever the caller reads after ShowDialog.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()

                    Case ClsPrs._SelectedType.FormHerasat
                        ' Builds the access object and an info record holding the row's ID, but
                        ' sets no DialogResult, so the dialog stays open.
                        Dim _EnteghalAccess As New ClsEnteghalAccess
                        Dim _Info As New ClsPrs_EnteghalView.InfoTable
                        _Info._Id_TbPrs = CType(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value, Long)

                    Case ClsPrs._SelectedType.FormEblaghEnteghal
                        Dim FrmEblagh As New FrmEblagh
                        ' Copies the row's fields into FrmEblagh; a DBNull cell becomes 0, so the
                        ' text box shows "0" rather than being blank.
                        FrmEblagh.TxtCode.Text = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("Code").Value), 0, GrdInfo.CurrentRow.Cells("Code").Value)
                        FrmEblagh.TxtName.Text = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("Name").Value), 0, GrdInfo.CurrentRow.Cells("Name").Value)
                        FrmEblagh.TxtFamily.Text = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("Family").Value), 0, GrdInfo.CurrentRow.Cells("Family").Value)
                        FrmEblagh.TxtMadrak.Text = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("madrak").Value), 0, GrdInfo.CurrentRow.Cells("madrak").Value)
                        FrmEblagh.TxtReshteMadrak.Text = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ReshteMadrak").Value), 0, GrdInfo.CurrentRow.Cells("ReshteMadrak").Value)
                        FrmEblagh.CmbPostGhabl.Text = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("Post").Value), 0, GrdInfo.CurrentRow.Cells("Post").Value)
                        FrmEblagh._Type = FrmEblagh._TypeForm.Enteghal
                        ' This dialog is closed before FrmEblagh is shown modally, so its
                        ' DialogResult is not set to OK on this path.
                        Me.Close()
                        If FrmEblagh.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If


                    Case ClsPrs._SelectedType.HokmAll
                        Dim _Info = New ClsHokmPrintView.infoTable
                        ' A DBNull ID becomes 0; the print grid is then filled through
                        ' _Search_PrintHokm for that ID with state _New before the print form
                        ' opens.
                        _Info._Id_TbPrs = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        Dim FrmHokm = New FrmPrintHokm
                        FrmHokm._TypePrint = FrmPrintHokm._State.PrintHokmAll
                        FrmHokm._IS_AFour = _IS_AFour
                        _Info._State = ClsGlobal._StateHokm._New
                        FrmHokm.GrdInfo.DataSource = New ClsTbHokmsAccess()._Search_PrintHokm(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                        FrmHokm.ShowDialog()
                        ' Exits after the print form closes without setting DialogResult, so this
                        ' picker stays open for another selection.
                        Exit Sub

                    Case ClsPrs._SelectedType.HokmEdit
                        Dim FrmOkHokm As New FrmOkHokm
                        FrmOkHokm._StateForm = FrmOkHokm._State._Edit
                        ' Converts the ID cell directly with CType, without the DBNull fallback
                        ' used by the print branches.
                        FrmOkHokm._nserial = CType(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value, Long)
                        ' This dialog returns OK only if the edit form itself returned OK;
                        ' otherwise it stays open.
                        If FrmOkHokm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        Else
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If


                    Case ClsPrs._SelectedType.PrintHokmValid
                        Dim FrmHokm = New FrmPrintHokm
                        FrmHokm._TypePrint = FrmPrintHokm._State.PrintHokmValid
                        ' Each print and delete branch opens FrmPrintHokm modally for the row's ID
                        ' (DBNull becomes 0) and leaves this dialog open afterwards.
                        FrmHokm._Nserial = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        FrmHokm.ShowDialog()

                    Case ClsPrs._SelectedType.PrintHokmPish
                        Dim FrmHokm = New FrmPrintHokm
                        FrmHokm._TypePrint = FrmPrintHokm._State.PrintHokmPish
                        FrmHokm._Nserial = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        FrmHokm.ShowDialog()

                    Case ClsPrs._SelectedType.DeleteHokmValid
                        Dim FrmHokm = New FrmPrintHokm
                        FrmHokm._TypePrint = FrmPrintHokm._State.DeleteHokmValid
                        FrmHokm._Nserial = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        FrmHokm.ShowDialog()

                    Case ClsPrs._SelectedType.DeleteHokmPish
                        Dim FrmHokm = New FrmPrintHokm
                        FrmHokm._TypePrint = FrmPrintHokm._State.DeleteHokmPish
                        FrmHokm._Nserial = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        FrmHokm.ShowDialog()

                    Case ClsPrs._SelectedType.PrintHokmAll
                        Dim FrmHokm = New FrmPrintHokm
                        FrmHokm._TypePrint = FrmPrintHokm._State.PrintHokmAll
                        FrmHokm._Nserial = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        FrmHokm.ShowDialog()

                    Case ClsPrs._SelectedType.FormPrintHesabVaghfe
                        Dim _Info = New ClsHokmPrintView.infoTable
                        _Info._Id_TbPrs = IIf(IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                        _Info._State = ClsGlobal._StateHokm._New
                        ' The print form gets the same ID both as _Nserial and through the
                        ' preloaded grid data from _Search_PrintHokm.
                        Dim FrmHokm = New FrmPrintHokm With {._Nserial = _Info._Id_TbPrs,
                        ._TypePrint = FrmPrintHokm._State.PrintHokmVaghfe}
                        FrmHokm.GrdInfo.DataSource = New ClsTbHokmsAccess()._Search_PrintHokm(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")

                        FrmHokm.ShowDialog()

                    Case ClsPrs._SelectedType.None

                        ' Repeats the outer row checks before returning OK for the None mode.
                        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
                            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()

                            End If
                        End If
                    Case ClsPrs._SelectedType.Form580Send, ClsPrs._SelectedType.Form580Bazneshastegi, _
                         ClsPrs._SelectedType.Form580Fot_Bazneshaste, ClsPrs._SelectedType.Form580Fot_shaghel, _
                          ClsPrs._SelectedType.Form580ChangeVares
                        ' GetCheckedRows counts rows ticked in ColSelect; with none checked the
                        ' user is warned and the dialog stays open, even though a current row
                        ' exists.
                        If GrdInfo.GetCheckedRows.Length = 0 Then
                            MsgBox("حداقل یكی از ردیف های جدول را باید انتخاب كنید", MsgBoxStyle.Information, "هشدار")
                        Else
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        End If


                End Select

            Else
                ' Shown when the current row is not a data record, for example a group row.
                MsgBox("فقط یك ردیف را انتخاب كنید", MsgBoxStyle.Critical, "هشدار")
            End If
        Else
            MsgBox("فقط یك ردیف را انتخاب كنید", MsgBoxStyle.Critical, "هشدار")
        End If

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Cancel always closes with DialogResult.Cancel, whatever the mode.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GrdInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.DoubleClick
        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            ' Ticks the double-clicked record only when ColSelect is visible, so that in
            ' multi-select modes the checked-row rule in BtnOk_Click is met for that row.
            If GrdInfo.CurrentRow.RowType = RowType.Record And GrdInfo.CurrentTable.Columns("ColSelect").Visible = True Then
                GrdInfo.CurrentRow.IsChecked = True
            End If
        End If
        ' Runs the OK logic for every double-click, even when no row was ticked, so
        ' double-clicking a non-record row ends in the warning message.
        BtnOk.PerformClick()
    End Sub

    Private Sub GrdInfo_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdInfo.SelectionChanged
        ' Keeps BtnOk enabled only while a data record is current; with no row or a non-record row
        ' the button is disabled.
        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                BtnOk.Enabled = True
            Else
                BtnOk.Enabled = False
            End If
        Else
            BtnOk.Enabled = False
        End If
    End Sub

    Private Sub GrdInfo_ApplyingFilter(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GrdInfo.ApplyingFilter
        ' The first two conditions are reassigned per column; only _GroupedFilterCondition
        ' collects the result.
        Dim _Gridexcond As New GridEXFilterCondition
        Dim _GridFilterPhrase As New GridEXFilterCondition
        Dim _GroupedFilterCondition As New GridEXFilterCondition

        ' Builds one grouped condition from every filter-row cell that has a value; columns whose
        ' cell is Nothing or DBNull are skipped.
        For Each _item As GridEXColumn In GrdInfo.RootTable.Columns
            If Not IsNothing(GrdInfo.FilterRow.Cells(_item).Value) And Not IsDBNull(GrdInfo.FilterRow.Cells(_item).Value) Then
                Select Case _item.FilterEditType
                    Case FilterEditType.TextBox
                        ' The value matched is the cell text passed through ClsGlobal._FixFarsi,
                        ' with the raw typed text as the fourth argument.
                        _Gridexcond = New GridEXFilterCondition(_item, ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(_item).Text), GrdInfo.FilterRow.Cells(_item).Text)
                        ' The first condition is added with And, and every later one with Or.
                        ' Example: typing in Name and Family gives "Name Like a Or Family Like b",
                        ' so a row matching either column is kept.
                        If _GroupedFilterCondition.Conditions.Count = 0 Then
                            _GroupedFilterCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, _Gridexcond)
                        Else
                            _GroupedFilterCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, _Gridexcond)

                        End If
                    ' Combo filter cells are matched with the same Like rule as text boxes, on
                    ' their displayed text; filter edit types other than TextBox and Combo add no
                    ' condition.
                    Case FilterEditType.Combo
                        _Gridexcond = New GridEXFilterCondition(_item, ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(_item).Text), GrdInfo.FilterRow.Cells(_item).Text)
                        If _GroupedFilterCondition.Conditions.Count = 0 Then
                            _GroupedFilterCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, _Gridexcond)
                        Else
                            _GroupedFilterCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, _Gridexcond)
                        End If
                End Select
            End If
        Next
        ' If no filter cell has a value, an empty grouped condition is assigned here.
        GrdInfo.RootTable.FilterCondition = _GroupedFilterCondition
        ' Cancels the event after the condition built above has been assigned to the root table,
        ' so the filter that stays in effect is the one assembled here.
        e.Cancel = True

    End Sub
End Class
