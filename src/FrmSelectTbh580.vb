' Lets the user pick or delete forms for one person from a Janus GridEX grid, and runs as a modal
' dialog. The public _Form_State, _ShowCheck and _Nserial fields must be set before the form
' loads, because the Load handler calls _Loaddata and sets up the columns from them. The OK button
' either soft-deletes the current form (when the state is _Delete) or closes the dialog with an OK
' result once a record row is current. The grid's filter row is replaced by a custom condition.
Imports Janus.Windows.GridEX

Public Class FrmSelectTbh580
    ''' <summary>
    ''' Chooses which status _Loaddata searches for and which branch BtnOk_Click takes.
    ''' </summary>
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    ''' <summary>
    ''' When False the selection column is hidden and BtnOk_Click checks the current row itself.
    ''' </summary>
    Public _ShowCheck As Boolean = False
    Public _Nserial As Long = 0

    ''' <summary>
    ''' Fills the grid from a view search built from _Form_State and _Nserial. It runs on load and
    ''' again after a delete succeeds.
    ''' </summary>
    Public Sub _Loaddata()
        Dim Stmp As New ClsTbH580View.InfoTable
        ' Maps state to status: _None gives _Pish, _Delete or _OK give _New, and _PrintAll gives
        ' _Edited. Any other state leaves the status unset.
        Select Case _Form_State
            Case ClsGlobal._state._None
                Stmp._Status_TbH580 = ClsGlobal._StateHokm._Pish
            Case ClsGlobal._state._Delete, ClsGlobal._state._OK
                Stmp._Status_TbH580 = ClsGlobal._StateHokm._New
            Case ClsGlobal._state._PrintAll
                Stmp._Status_TbH580 = ClsGlobal._StateHokm._Edited
        End Select
        ' The person key is passed as a string, so for example _Nserial 42 becomes "42".
        Stmp._ID_TbPrs = CStr(_Nserial)
        Dim FormAc As New ClsTbH580Access
        GrdInfo.DataSource = FormAc._SearchView(Stmp, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Searches with the _Delete selection for the current row's person ID and serial. If any row
    ''' comes back, it shows a warning and returns False. The caller must make sure a current row
    ''' exists.
    ''' </summary>
    Public Function _Validtion_Delete() As Boolean
        Dim Sdata As New ClsTbH580Data.InfoTable
        Sdata._ID_TbPrs = CStr(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
        Sdata._Serial_TbH580 = CLng(GrdInfo.CurrentRow.Cells("Serial_TbH580").Value)
        Sdata._Selection = ClsTbH580Data.Selection._Delete
        Dim FormAc As New ClsTbH580Access
        Dim FormDt As ClsTbH580Data
        FormDt = FormAc._Search(Sdata, Nothing, ClsGlobal._TypeDataBase.None, "")
        If FormDt.Rows.Count <> 0 Then
            MsgBox("امكان حذف اين فرم وجود ندارد . لطفاً فرم ها را به ترتيب از آخرين فرم حذف نماييد", MsgBoxStyle.Critical, "هشدار")
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub FrmSelectTbh580_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Loaddata()
        ' Only in _PrintAll mode is the status column shown, with a caption and a list from the
        ' _TypeHokm domain.
        If _Form_State = ClsGlobal._state._PrintAll Then
            Dim Status As New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
            GrdInfo.RootTable.Columns("Status_TbH580").Visible = True
            GrdInfo.RootTable.Columns("Status_TbH580").Caption = "وضعیت فرم"
            GrdInfo.RootTable.Columns("Status_TbH580").ValueList.PopulateValueList(Status.DefaultView, "Id_Domain", "Name_Domain")
        End If
        Dim [Type] As New ClsDomain(ClsGlobal._Enum._TypeBazneshastegi, False)
        GrdInfo.RootTable.Columns("Type_TbH580").ValueList.PopulateValueList([Type].DefaultView, "Id_Domain", "Name_Domain")
        Dim State As New ClsDomain(ClsGlobal._Enum._StateHokm, False)
        ' This runs on every load, after the _PrintAll branch, and fills the same status column
        ' from the _StateHokm domain.
        GrdInfo.RootTable.Columns("Status_TbH580").ValueList.PopulateValueList(State.DefaultView, "Id_Domain", "Name_Domain")
        If _ShowCheck Then
            GrdInfo.RootTable.Columns("ColSelect").Visible = True
        Else
            GrdInfo.RootTable.Columns("ColSelect").Visible = False
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Select Case _Form_State
            Case ClsGlobal._state._Delete
                ' Requires a current row with a non-null ID_TbH580 before validating.
                If Not IsNothing(GrdInfo.CurrentRow) AndAlso Not IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbH580").Value) Then
                    If _Validtion_Delete() Then
                        Dim Sdata As New ClsTbH580Data.InfoTable
                        ' The delete is an update: the status is set to _Delete and the update
                        ' flag to _Yes, so no row is removed. The grid is then reloaded so that
                        ' the _New status filter drops the row.
                        Sdata._ID_TbH580 = CLng(GrdInfo.CurrentRow.Cells("ID_TbH580").Value)
                        Sdata._Status_TbH580 = ClsGlobal._StateHokm._Delete
                        Sdata._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                        Dim FormAc As New ClsTbH580Access()
                        If FormAc._Update(Sdata) Then
                            MsgBox("حذف فرم موردنظر با موفقيت انجام شد", MsgBoxStyle.Information, "")
                            _Loaddata()
                        Else
                            MsgBox("حذف فرم موردنظر با موفقيت انجام نشد", MsgBoxStyle.Information, "")
                        End If
                    End If
                End If
            Case Else
                ' In single-select mode the current record row is checked here, so the checked-row
                ' count test below passes without the user ticking anything.
                If Not _ShowCheck Then
                    If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
                        If GrdInfo.CurrentRow.RowType = RowType.Record Then
                            GrdInfo.CurrentRow.IsChecked = True
                        End If
                    End If
                End If

                ' Needs at least one checked row and a current row of Record type. Group or other
                ' non-record rows get the warning instead of closing.
                If GrdInfo.GetCheckedRows.Length <> 0 Then
                    If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
                        If GrdInfo.CurrentRow.RowType = RowType.Record Then
                            DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Else
                            MsgBox("فقط یك ردیف را انتخاب كنید", MsgBoxStyle.Critical, "هشدار")
                        End If

                    Else
                        MsgBox("فقط یك ردیف را انتخاب كنید", MsgBoxStyle.Critical, "هشدار")
                    End If
                Else
                    MsgBox("حداقل يك رديف را بايد انتخاب كنيد", MsgBoxStyle.Critical, "هشدار")
                End If
        End Select
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Closes with Cancel so the caller can tell it apart from an OK selection.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GrdInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.DoubleClick
        ' A double-click acts like pressing OK. The row check after it applies only in
        ' single-select mode.
        BtnOk.PerformClick()
        If _ShowCheck = False Then
            If Not IsNothing(GrdInfo.CurrentRow) And Not IsDBNull(GrdInfo.CurrentRow) Then
                GrdInfo.CurrentRow.IsChecked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps OK enabled only while a data record row is current. Header, group or empty selections
    ''' disable it.
    ''' </summary>
    Private Sub GrdInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.SelectionChanged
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
    ''' <summary>
    ''' Rebuilds the filter from every non-null filter-row cell. Each cell becomes a Contains
    ''' condition on its text after ClsGlobal._FixFarsi. The first condition is added with And and
    ''' the rest with Or, so two filled cells match rows satisfying either one.
    ''' </summary>
    Private Sub GrdInfo_ApplyingFilter(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.ApplyingFilter
        Dim Fc As New GridEXFilterCondition
        Dim Ufc1 As New GridEXFilterCondition
        Dim Ufc0 As New GridEXFilterCondition
        For Each gridexcolumn As GridEXColumn In GrdInfo.RootTable.Columns

            If Not IsNothing(GrdInfo.FilterRow.Cells(gridexcolumn).Value) And Not IsDBNull(GrdInfo.FilterRow.Cells(gridexcolumn).Value) Then

                Select Case gridexcolumn.FilterEditType

                    Case Janus.Windows.GridEX.FilterEditType.DropDownList
                        Fc = New GridEXFilterCondition(gridexcolumn, Janus.Windows.GridEX.ConditionOperator.Contains, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(gridexcolumn).Text), GrdInfo.FilterRow.Cells(gridexcolumn).Text)
                        If Ufc0.Conditions.Count = 0 Then
                            Ufc0.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, Fc)
                        Else
                            Ufc0.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, Fc)
                        End If

                    Case Janus.Windows.GridEX.FilterEditType.TextBox
                        Fc = New GridEXFilterCondition(gridexcolumn, Janus.Windows.GridEX.ConditionOperator.Contains, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(gridexcolumn).Text), GrdInfo.FilterRow.Cells(gridexcolumn).Text)
                        If Ufc0.Conditions.Count = 0 Then
                            Ufc0.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, Fc)
                        Else
                            Ufc0.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, Fc)
                        End If
                End Select
            End If

        Next
        GrdInfo.RootTable.FilterCondition = Ufc0
        ' Cancelling stops the grid's own filter, so only the condition set just above is applied.
        e.Cancel = True
    End Sub
End Class
