' Shows the chosen non-admin user's permissions in a Janus GridEX grid and turns each tick of the
' "Col" cell into a database insert or delete. On every activation `_Intialize` refills the
' software value list and the user combo, then `_loadViewDetail` reloads the grid for the selected
' user. A change of user reloads the grid too. A cell edit is written in UpdatingCell, and
' CellUpdated then reloads the grid so it matches the stored rows. The grid's filter is rebuilt by
' hand from the filter row.
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Public Class FrmPermission
    ''' <summary>
    ''' Holds the grid's current data source; `_loadViewDetail` replaces it on every load for a
    ''' valid user.
    ''' </summary>
    Dim objClsTbUserPermission As New ClsTbUserPermissionView
    Private _ColSelect As String = "ColSelect"

    ''' <summary>
    ''' Rebinding the combo's DataSource resets its selection, so the current value is saved first
    ''' and put back afterward. When that value is Nothing or DBNull, nothing is restored.
    ''' </summary>
    Public Sub _Intialize()
        Dim objDomain As New ClsDomain(ClsGlobal._Enum._Faraiand, False)
        GrdinfoPermission.RootTable.Columns("Software").ValueList.PopulateValueList(objDomain.DefaultView, "Id_Domain", "Name_Domain")
        Dim objClsTbUser As New ClsTbUserData.InfoTable
        objClsTbUser._Selection = ClsTbUserData._Selection._NoAdmin
        objClsTbUser._ID_Group = ClsGlobal._Current_Software
        Dim objUser As New ClsTbUserAccess
        Dim _SelectedUser As Object = cmbUser.SelectedValue
        ' Only users matching `_NoAdmin` with `_ID_Group` set to the current software are listed.
        cmbUser.DataSource = objUser._Search(objClsTbUser)
        cmbUser.ValueMember = "ID_TbUser"
        cmbUser.DisplayMember = "NameK"
        If _SelectedUser IsNot Nothing AndAlso Not IsDBNull(_SelectedUser) Then
            cmbUser.SelectedValue = _SelectedUser
        End If
    End Sub

    Public Sub _loadViewDetail()

        Dim objClsTbUserPermissionSearch As New ClsTbUserPermissionView.InfoTable

        ' An empty selection (DBNull or index -1) binds an empty view, so the previous user's rows
        ' don't stay visible. `And` does not short-circuit, so both tests always run.
        If IsDBNull(cmbUser.SelectedValue) = False And cmbUser.SelectedIndex <> -1 Then
            objClsTbUserPermissionSearch._ID_TbUser = cmbUser.SelectedValue
            objClsTbUserPermissionSearch._selected = ClsTbUserPermissionView.selected._All_permission
            ' The search asks for `_All_permission`, so the grid gets one row per permission type,
            ' whether or not the user holds it.
            objClsTbUserPermission = New ClsTbUserPermissionAccess()._Search_View(objClsTbUserPermissionSearch)
            objClsTbUserPermission.DefaultView.Sort = "NameTypePermission"
            GrdinfoPermission.DataSource = objClsTbUserPermission
        Else
            GrdinfoPermission.DataSource = New ClsTbUserPermissionView
        End If

    End Sub

#Region "Event Control"
    ''' <summary>
    ''' Runs on every activation, so the user list and grid are rebuilt each time the form regains
    ''' focus; the chosen user stays selected.
    ''' </summary>
    Private Sub FrmPermissoin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        _Intialize()
        _loadViewDetail()

    End Sub

    Private Sub cmbUser_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUser.SelectedValueChanged
        ' Skips the reload while the combo has no real value.
        If IsDBNull(cmbUser.SelectedValue) = False Then _loadViewDetail()
    End Sub

#End Region

#Region "Filtering..."

    ''' <summary>
    ''' Every filled filter cell in a Combo, CheckedCombo or Editable column adds a BeginsWith
    ''' condition, with its text passed through `_FixFarsi_Hokm`. The first condition is added with
    ''' And and each later one with Or. For example, cells filled in columns A and B give "A begins
    ''' with x Or B begins with y", so a row matching either cell is shown. Combo cells use the
    ''' displayed Text, and Editable cells use Value converted with CStr.
    ''' </summary>
    Private Sub GrdinfoPermission_ApplyingFilter(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdinfoPermission.ApplyingFilter

        Dim ObjColumns As GridEXColumn
        Dim ObjColumnsFilterSearch As New GridEXFilterCondition
        Dim ObjColumnsFilterSearchBack As New GridEXFilterCondition
        Dim ObjColumnsFilterAdvanceSearch As New GridEXFilterCondition

        For Each ObjColumns In GrdinfoPermission.RootTable.Columns

            If IsNothing(GrdinfoPermission.FilterRow.Cells(ObjColumns).Value) = False And IsDBNull(GrdinfoPermission.FilterRow.Cells(ObjColumns).Value) = False Then
                Select Case ObjColumns.FilterEditType

                    Case FilterEditType.Combo 'Filter...
                        ObjColumnsFilterSearch = New GridEXFilterCondition(ObjColumns, ConditionOperator.BeginsWith, ClsGlobal._FixFarsi_Hokm(GrdinfoPermission.FilterRow.Cells(ObjColumns).Text), GrdinfoPermission.FilterRow.Cells(ObjColumns).Text)
                        If ObjColumnsFilterSearchBack.Conditions.Count = 0 Then
                            ObjColumnsFilterSearchBack.AddCondition(LogicalOperator.And, ObjColumnsFilterSearch)
                        Else
                            ObjColumnsFilterSearchBack.AddCondition(LogicalOperator.Or, ObjColumnsFilterSearch)
                        End If

                    Case FilterEditType.CheckedCombo 'Filter...
                        ObjColumnsFilterSearch = New GridEXFilterCondition(ObjColumns, ConditionOperator.BeginsWith, ClsGlobal._FixFarsi_Hokm(GrdinfoPermission.FilterRow.Cells(ObjColumns).Text), GrdinfoPermission.FilterRow.Cells(ObjColumns).Text)
                        If ObjColumnsFilterSearchBack.Conditions.Count = 0 Then
                            ObjColumnsFilterSearchBack.AddCondition(LogicalOperator.And, ObjColumnsFilterSearch)
                        Else
                            ObjColumnsFilterSearchBack.AddCondition(LogicalOperator.Or, ObjColumnsFilterSearch)
                        End If

                    Case FilterEditType.Editable 'Filter...
                        ObjColumnsFilterSearch = New GridEXFilterCondition(ObjColumns, ConditionOperator.BeginsWith, ClsGlobal._FixFarsi_Hokm(CStr(GrdinfoPermission.FilterRow.Cells(ObjColumns).Value)), GrdinfoPermission.FilterRow.Cells(ObjColumns).Value)
                        If ObjColumnsFilterSearchBack.Conditions.Count = 0 Then
                            ObjColumnsFilterSearchBack.AddCondition(LogicalOperator.And, ObjColumnsFilterSearch)
                        Else
                            ObjColumnsFilterSearchBack.AddCondition(LogicalOperator.Or, ObjColumnsFilterSearch)
                        End If
                End Select
            End If

        Next

        ' Replaces the grid's own filter. When no cell is filled, an empty condition is assigned.
        GrdinfoPermission.RootTable.FilterCondition = ObjColumnsFilterSearchBack


    End Sub
#End Region

#Region "Function and Sub Functions..."

    ''' <summary>
    ''' Reloads after each committed edit, so a newly inserted permission gets its
    ''' ID_TbUserPermission in the grid before it can be unticked.
    ''' </summary>
    Private Sub GrdinfoPermission_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdinfoPermission.CellUpdated
        _loadViewDetail()
    End Sub

    ''' <summary>
    ''' Only the "Col" column is persisted. Setting `e.Cancel` after a failed database call rejects
    ''' the new cell value.
    ''' </summary>
    Private Sub GrdinfoPermission_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdinfoPermission.UpdatingCell
        Dim objdataNew As ClsTbUserPermissionData.InfoTable
        Dim ObjDataAccess As ClsTbUserPermissionAccess

        Select Case e.Column.DataMember
            Case "Col"
                ' Unticking a row that already has a permission ID deletes that record. Every
                ' other case, including ticking, goes to the insert branch.
                If e.InitialValue And Not e.Value And Not IsDBNull(GrdinfoPermission.CurrentRow.Cells("ID_TbUserPermission").Value) Then
                    ObjDataAccess = New ClsTbUserPermissionAccess()
                    If ObjDataAccess._Delete(GrdinfoPermission.CurrentRow.Cells("ID_TbUserPermission").Value) = False Then
                        e.Cancel = True
                    End If
                Else
                    objdataNew = New ClsTbUserPermissionData.InfoTable
                    objdataNew._ID_TbUser = cmbUser.SelectedValue
                    objdataNew._TypePermission = GrdinfoPermission.CurrentRow.Cells("TypePermission").Value
                    ' The software comes from `ClsGlobal._Current_Software`, not from the row's
                    ' Software column.
                    objdataNew._Software = ClsGlobal._Current_Software
                    ObjDataAccess = New ClsTbUserPermissionAccess
                    ' `_Insert` returning -1 is treated as failure.
                    If ObjDataAccess._Insert(objdataNew) = -1 Then
                        e.Cancel = True
                    End If
                End If
        End Select

    End Sub

#End Region

End Class
