' Shows every permission type for a chosen non-admin user in a Janus GridEX grid, and grants or
' revokes one by inserting or deleting a user-permission record when its "Col" cell is edited.
' Each time the form is activated, it refills the domain value list, the user combo and three tree
' nodes, then reloads the grid. Changing the user also reloads the grid. After each toggle, the
' edited row index is kept in _current so the reload can return the cursor to that row. A custom
' filter handler replaces the grid's own filtering with an OR of "contains" conditions built from
' the filter row.
Imports Janus
Imports Janus.Windows.GridEX

Public Class FrmPermission_Beta


    ''' <summary>
    ''' Grid data source; _loadViewDetail replaces it with a new object on every load.
    ''' </summary>
    Dim objClsTbUserPermission As New ClsTbUserPermissionView

    Public Sub _Intialize()
        Dim obj As New ClsDomain(ClsGlobal._Enum._Faraiand, False)
        ' The Software column stores Id_Domain values and displays the matching Name_Domain.
        GrdinfoPermission.RootTable.Columns("Software").ValueList.PopulateValueList(obj.DefaultView, "Id_Domain", "Name_Domain")

        Dim _InfoTable As New ClsTbUserData.InfoTable
        _InfoTable._Selection = ClsTbUserData._Selection._NoAdmin
        _InfoTable._ID_Group = ClsGlobal._Current_Software
        ' Rebinding the DataSource can change the selection, so the previous value is captured
        ' here and put back only if it was a real value.
        Dim _SelectedUser As Object = cmbUser.SelectedValue
        cmbUser.DataSource = New ClsTbUserAccess()._Search(_InfoTable)
        cmbUser.ValueMember = "ID_TbUser"
        cmbUser.DisplayMember = "NameK"
        If _SelectedUser IsNot Nothing AndAlso Not IsDBNull(_SelectedUser) Then
            cmbUser.SelectedValue = _SelectedUser
        End If

        ' Only the first key is checked, so the three child nodes are added together or not at
        ' all, which prevents duplicates when Activated fires again. A node keyed "FPrs" must
        ' already exist, or this line throws.
        If Not TrwPermission.Nodes("FPrs").Nodes.ContainsKey("FPrs" & ClsGlobal.GetName_AllPermission(ClsGlobal._AllPermission._InfoPrs)) Then
            TrwPermission.Nodes("FPrs").Nodes.Add("FPrs" & ClsGlobal.GetName_AllPermission(ClsGlobal._AllPermission._InfoPrs), ClsGlobal.GetString_AllPermission(36))
            TrwPermission.Nodes("FPrs").Nodes.Add("FPrs" & ClsGlobal.GetName_AllPermission(ClsGlobal._AllPermission._InsertPrs), ClsGlobal.GetString_AllPermission(37))
            TrwPermission.Nodes("FPrs").Nodes.Add("FPrs" & ClsGlobal.GetName_AllPermission(ClsGlobal._AllPermission._EditPrs), ClsGlobal.GetString_AllPermission(38))
        End If

    End Sub

    Dim _ColSelect As String = "ColSelect"
    ''' <summary>
    ''' -1 means there is no grid row to restore after a reload.
    ''' </summary>
    Dim _current As Integer = -1


    Public Sub _loadViewDetail()
        Dim _InfoTable As New ClsTbUserPermissionView.InfoTable
        ' `And` does not short-circuit, so both tests always run. With no valid user, the Else
        ' branch binds an empty view, which clears the grid.
        If Not IsDBNull(cmbUser.SelectedValue) And cmbUser.SelectedIndex <> -1 Then
            _InfoTable._ID_TbUser = cmbUser.SelectedValue
            _InfoTable._selected = ClsTbUserPermissionView.selected._All_permission
            objClsTbUserPermission = New ClsTbUserPermissionAccess()._Search_View(_InfoTable)
            ' Rows are shown ordered by permission name.
            objClsTbUserPermission.DefaultView.Sort = "NameTypePermission"
            GrdinfoPermission.DataSource = objClsTbUserPermission
        Else
            objClsTbUserPermission = New ClsTbUserPermissionView
        End If
        GrdinfoPermission.DataSource = objClsTbUserPermission

        If objClsTbUserPermission.Rows.Count <> 0 Then

        End If

        ' _current is never reset, so once a row has been toggled, every later reload restores
        ' that same index.
        If _current <> -1 Then
            GrdinfoPermission.Row = _current
        End If
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the lists and the grid are refreshed
    ''' then.
    ''' </summary>
    Private Sub FrmPermissoin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        _Intialize()
        _loadViewDetail()
    End Sub

    Private Sub cmbUser_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUser.SelectedValueChanged
        If Not IsDBNull(cmbUser.SelectedValue) Then
            ' _loadViewDetail itself still rejects a SelectedIndex of -1.
            _loadViewDetail()
        End If
    End Sub


    ''' <summary>
    ''' Example: if a TextBox column holds "ab" and a Combo column holds "x", the result is col1
    ''' contains "ab" OR col2 contains "x". The first condition is added with LogicalOperator.None
    ''' and each later one with Or. If no filter cells have values, an empty condition is applied.
    ''' </summary>
    Private Sub GrdinfoPermission_ApplyingFilter(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdinfoPermission.ApplyingFilter

        Dim FilterFinalCondition As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim FilterMiddleCondition As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim FilterItemCondition As New Janus.Windows.GridEX.GridEXFilterCondition

        For Each Col As GridEXColumn In GrdinfoPermission.RootTable.Columns

            If Not IsNothing(GrdinfoPermission.FilterRow.Cells(Col).Value) And Not IsDBNull(GrdinfoPermission.FilterRow.Cells(Col).Value) Then

                Select Case Col.FilterEditType

                    Case FilterEditType.TextBox

                        ' The cell text is passed through ClsGlobal._FixFarsi_Hokm before
                        ' matching.
                        FilterItemCondition = New Janus.Windows.GridEX.GridEXFilterCondition(Col, ConditionOperator.Contains, ClsGlobal._FixFarsi_Hokm(GrdinfoPermission.FilterRow.Cells(Col).Text), GrdinfoPermission.FilterRow.Cells(Col).Text)

                        If FilterMiddleCondition.Conditions.Count = 0 Then
                            FilterMiddleCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.None, FilterItemCondition)
                        Else
                            FilterMiddleCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, FilterItemCondition)
                        End If

                    Case FilterEditType.Combo
                        FilterItemCondition = New Janus.Windows.GridEX.GridEXFilterCondition(Col, ConditionOperator.Contains, ClsGlobal._FixFarsi_Hokm(GrdinfoPermission.FilterRow.Cells(Col).Text), GrdinfoPermission.FilterRow.Cells(Col).Text)
                        If FilterMiddleCondition.Conditions.Count = 0 Then
                            FilterMiddleCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.None, FilterItemCondition)
                        Else
                            FilterMiddleCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, FilterItemCondition)
                        End If


                    Case FilterEditType.NumericUpDown
                        ' Numeric filters are also matched with Contains, against the value
                        ' converted to a string.
                        FilterItemCondition = New Janus.Windows.GridEX.GridEXFilterCondition(Col, ConditionOperator.Contains, ClsGlobal._FixFarsi_Hokm(CType(GrdinfoPermission.FilterRow.Cells(Col).Value, String)), GrdinfoPermission.FilterRow.Cells(Col).Value)
                        If FilterMiddleCondition.Conditions.Count = 0 Then
                            FilterMiddleCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.None, FilterItemCondition)
                        Else
                            FilterMiddleCondition.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, FilterItemCondition)
                        End If

                End Select

            End If

        Next


        ' Cancelling stops the grid's built-in filter, so only the condition built above takes
        ' effect.
        e.Cancel = True
        GrdinfoPermission.RootTable.FilterCondition = FilterMiddleCondition
    End Sub

    Private Sub GrdinfoPermission_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdinfoPermission.CellUpdated
    End Sub

    Private Sub GrdinfoPermission_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdinfoPermission.UpdatingCell

        ' Only edits to the "Col" column have any effect.
        Select Case e.Column.DataMember

            Case "Col"

                ' A row with an ID already holds the permission, so editing the cell deletes it.
                ' If the delete fails, the edit is cancelled.
                If Not IsDBNull(GrdinfoPermission.CurrentRow.Cells("ID_TbUserPermission").Value) Then
                    Dim _objClsTbUserPermission As New ClsTbUserPermissionAccess
                    If Not _objClsTbUserPermission._Delete(GrdinfoPermission.CurrentRow.Cells("ID_TbUserPermission").Value) Then
                        e.Cancel = True
                    End If

                Else

                    ' A row without an ID lacks the permission, so a record is inserted. An insert
                    ' that returns -1 cancels the edit.
                    Dim _InfoTable As New ClsTbUserPermissionData.InfoTable
                    _InfoTable._ID_TbUser = cmbUser.SelectedValue
                    _InfoTable._TypePermission = GrdinfoPermission.CurrentRow.Cells("TypePermission").Value
                    ' Uses the same current-software value that filters users in _Intialize.
                    _InfoTable._Software = ClsGlobal._Current_Software


                    Dim _objClsTbUserPermission As New ClsTbUserPermissionAccess
                    Dim _ID_TbUserPermission As Long = _objClsTbUserPermission._Insert(_InfoTable)

                    If _ID_TbUserPermission = -1 Then
                        e.Cancel = True
                    Else

                    End If
                End If

                ' This runs even after a cancelled edit, so the grid always reloads from the
                ' database and keeps its place.
                _current = GrdinfoPermission.Row
                _loadViewDetail()


        End Select

    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this handler is not wired to any event here.
    ''' </summary>
    Private Sub Ckb_Send_Data_To_Upper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TrwPermission_MouseClick(sender As Object, e As MouseEventArgs) Handles TrwPermission.MouseClick

    End Sub
End Class
