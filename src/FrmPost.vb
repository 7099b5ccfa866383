' Lists post records in the GrdInfo grid and lets the user add or change them, either through the
' FrmInsertPost dialog or by editing the grid directly. Grid edits go through _Fill_Info, which
' copies the current row into a ClsTbPostData.InfoTable, and then through _Validation. The
' cancelable AddingRecord and UpdatingRecord events use that result to block a commit, while
' RecordAdded and RecordUpdated validate again before inserting or updating through
' ClsTbPostAccess. Each write is followed by _LoadData, which rebinds the whole grid from a fresh
' search; a dialog write counts only when it returns OK, and a grid write only once it has passed
' validation. The filter row is rebuilt into one condition tree of Like tests.
Imports System.ComponentModel
''' <summary>
''' _LoadData passes a newly created InfoTable with no fields set and an empty string to the search,
''' and binds the grid to whatever it returns. _Validation reuses the same search with only the code
''' set, to look for clashes.
''' </summary>
Public Class FrmPost
    '_____________________________________________________________
    Public Sub _LoadData()
        '------
        Dim ObjAccess As New ClsTbPostAccess
        _
            GrdInfo.DataSource = _
                ObjAccess._Search_ClsTbPostData(New ClsTbPostData.InfoTable, ClsGlobal._TypeDataBase.None, "")
    End Sub
    '_____________________________________________________________
    Public Sub _Initialize()
        '------

    End Sub
    '_____________________________________________________________
    Public Function _Validation(ByVal info As ClsTbPostData.InfoTable) As Boolean
        '------
        _Validation = True
        ' Validation does not stop at the first failure, so each problem gets its own message box.
        ' The result starts True and a failed check only ever sets it to False. A missing or zero
        ' code skips the duplicate search.
        If IsDBNull(info._Code_TbPost) Or IsNothing(info._Code_TbPost) Then
            MsgBox(" پست  انتخاب نشده است", MsgBoxStyle.Critical, "")
            _Validation = False
        ElseIf info._Code_TbPost = 0 Then
            MsgBox(" پست  انتخاب نشده است", MsgBoxStyle.Critical, "")
            _Validation = False
        Else
            ' The search filters on the code alone, and any match with another ID rejects it, so a
            ' record that finds its own stored row is not flagged.
            Dim InfoX As New ClsTbPostData.InfoTable
            ' For example, a record with ID 7 and code 12 matches every stored row with code 12.
            ' The row with ID 7 is itself, and any row with another ID is a clash.
            InfoX._Code_TbPost = info._Code_TbPost
            Dim ObjAccess As New ClsTbPostAccess
            '------
            Dim Duplicate As Boolean = False
            For Each Row As DataRow In ObjAccess._Search_ClsTbPostData(InfoX, _
                                             ClsGlobal._TypeDataBase.None, "").Rows
                ' A row whose ID is null counts as a clash, because no comparison with
                ' info._ID_TbPost is made for it.
                If IsDBNull(Row("ID_TbPost")) OrElse CLng(Row("ID_TbPost")) <> info._ID_TbPost Then
                    Duplicate = True
                End If
            Next
            If Duplicate Then
                MsgBox(" کد پست تکراری می باشد", _
                       MsgBoxStyle.Critical, "")
                _Validation = False
            End If
        End If
        ' The name check runs whatever the code checks found. It calls Trim on _Name_TbPost, so
        ' that field must hold a string.
        If info._Name_TbPost.Trim = "" Then
            MsgBox(" عنوان پست  انتخاب نشده است", MsgBoxStyle.Critical, "")
            _Validation = False
        End If
        '------
        Return _Validation
    End Function
    '_____________________________________________________________
    Public Function _Fill_Info() As ClsTbPostData.InfoTable
        '------
        Dim Info As New ClsTbPostData.InfoTable
        ' Reads GrdInfo.CurrentRow, so callers must make sure a current row exists. A column is
        ' copied only when its cell is not DBNull; otherwise the InfoTable keeps its own value for
        ' that field. The code is converted with CInt and the ID with CLng.
        With Info
            If Not IsDBNull(GrdInfo.CurrentRow.Cells("Code_TbPost").Value) Then
                _
                    ._Code_TbPost = _
                        CInt(GrdInfo.CurrentRow. _
                            Cells("Code_TbPost").Value)
            End If
            If Not IsDBNull(GrdInfo.CurrentRow.Cells("Name_TbPost").Value) Then
                ._Name_TbPost = _
                    CStr(GrdInfo.CurrentRow.Cells("Name_TbPost").Value)
            End If
            If Not IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPost").Value) Then
                ._ID_TbPost = _
                    CLng(GrdInfo.CurrentRow.Cells("ID_TbPost").Value)
            End If
        End With
        Return Info
    End Function
    '_____________________________________________________________
    Private Sub BtnNew_Click(ByVal sender As System.Object, _
                             ByVal e As Janus.Windows.Ribbon.CommandEventArgs) _
        Handles BtnNew.Click
        '------

        Dim Frm As New FrmInsertPost
        ' No serial is set before showing the dialog, which is what separates the new-record path
        ' from BtnEdit, where _Nserial is set first.
        Frm._Intialize()
        ' The list is reloaded only when the dialog reports OK; any other result leaves the grid
        ' as it was.
        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            _LoadData()
        End If
    End Sub
    '_____________________________________________________________
    Private Sub BtnEdit_Click(ByVal sender As System.Object, _
                              ByVal e As Janus.Windows.Ribbon.CommandEventArgs) _
        Handles BtnEdit.Click
        '------

        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            ' Rows other than data records are skipped, so only a real record opens for editing.
            If GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim Frm As New FrmInsertPost
                Frm._Intialize()
                ' _Nserial stays unset when the ID cell is DBNull.
                If Not IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbPost").Value) Then
                    Frm._Nserial = CLng(GrdInfo.CurrentRow.Cells("ID_TbPost").Value)
                End If

                If Not IsDBNull(GrdInfo.CurrentRow.Cells("Code_TbPost").Value) Then
                    Frm.TxtCode.Text = CStr(GrdInfo.CurrentRow.Cells("Code_TbPost").Value)
                End If
                ' The code reaches TxtCode through CStr on the cell Value, while the name is taken
                ' from the cell's display Text.
                If Not IsDBNull(GrdInfo.CurrentRow.Cells("Name_TbPost").Value) Then
                    Frm.TxtName.Text = GrdInfo.CurrentRow.Cells("Name_TbPost").Text
                End If
                If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    _LoadData()
                End If
            End If
        End If
    End Sub
    '_____________________________________________________________
    Private Sub GrdInfo_AddingRecord(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.AddingRecord
        ' Setting e.Cancel from the validation result stops an invalid new row from being
        ' committed. The user sees the message boxes that _Validation raises.
        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            If GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.NewRecord Then
                e.Cancel = Not _Validation(_Fill_Info)
            End If
        End If
    End Sub
    '_____________________________________________________________
    Private Sub GrdInfo_ApplyingFilter(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.ApplyingFilter
        ' Every filter-row cell that holds a value becomes a Like condition on its column, using
        ' the text passed through ClsGlobal._FixFarsi. All three edit-type branches build the same
        ' condition.
        Dim Condition As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim C1 As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim ConditionHamed As New Janus.Windows.GridEX.GridEXFilterCondition

        For Each Cols As Janus.Windows.GridEX.GridEXColumn In GrdInfo.RootTable.Columns
            If Not IsNothing(GrdInfo.FilterRow.Cells(Cols).Value) And Not IsDBNull(GrdInfo.FilterRow.Cells(Cols).Value) Then
                Select Case Cols.FilterEditType
                    Case Janus.Windows.GridEX.FilterEditType.TextBox
                        Condition = New Janus.Windows.GridEX.GridEXFilterCondition(Cols, Janus.Windows.GridEX.ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(Cols).Text))
                        ' The first condition is added with And and every later one with Or. So
                        ' when two columns are filled, rows satisfying either column's condition
                        ' are shown.
                        If ConditionHamed.Conditions.Count = 0 Then
                            ConditionHamed.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, Condition)
                        Else
                            ConditionHamed.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, Condition)
                        End If
                    Case Janus.Windows.GridEX.FilterEditType.NumericEdit
                        Condition = New Janus.Windows.GridEX.GridEXFilterCondition(Cols, Janus.Windows.GridEX.ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(Cols).Text))
                        If ConditionHamed.Conditions.Count = 0 Then
                            ConditionHamed.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, Condition)
                        Else
                            ConditionHamed.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, Condition)
                        End If
                    Case Else
                        Condition = New Janus.Windows.GridEX.GridEXFilterCondition(Cols, Janus.Windows.GridEX.ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(Cols).Text))
                        If ConditionHamed.Conditions.Count = 0 Then
                            ConditionHamed.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, Condition)
                        Else
                            ConditionHamed.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, Condition)
                        End If
                End Select
            End If
        Next
        ' Cancelling stops the grid from applying its own filter, and the combined tree is then
        ' set on the root table. When no cells are filled, ConditionHamed has no sub-conditions.
        e.Cancel = True
        GrdInfo.RootTable.FilterCondition = ConditionHamed
    End Sub
    '_____________________________________________________________
    Private Sub GrdInfo_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo.CellUpdated
        ' On a new or existing record, editing the code cell copies its value into the name cell,
        ' and editing the name copies it into the code. Only the column being edited triggers the
        ' copy, and the key comparison ignores case.
        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) AndAlso (GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.NewRecord Or GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record) Then
            If Not IsDBNull(GrdInfo.CurrentRow.Cells("Code_TbPost").Value) And GrdInfo.CurrentColumn.Key.ToLower = "Code_TbPost".ToLower Then
                GrdInfo.CurrentRow.Cells("Name_TbPost").Value = GrdInfo.CurrentRow.Cells("Code_TbPost").Value
            ElseIf Not IsDBNull(GrdInfo.CurrentRow.Cells("Name_TbPost").Value) And GrdInfo.CurrentColumn.Key.ToLower = "Name_TbPost".ToLower Then
                GrdInfo.CurrentRow.Cells("Code_TbPost").Value = GrdInfo.CurrentRow.Cells("Name_TbPost").Value
            End If
        End If
    End Sub
    '_____________________________________________________________
    Private Sub GrdInfo_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordAdded
        '------

        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            ' Only a row that passes _Validation is inserted, and an _Insert result of -1 is
            ' treated as failure.
            If GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim _Info As ClsTbPostData.InfoTable = _Fill_Info()
                If _Validation(_Info) Then
                    Dim ObjAccess As New ClsTbPostAccess
                    If ObjAccess._Insert(_Info, ClsGlobal._TypeDataBase.None, "") = -1 Then
                        MsgBox("عدم ثبت تغییرات", MsgBoxStyle.Critical, "")
                    End If
                    ' The reload happens even after a failed insert. Rebinding DataSource replaces
                    ' the grid rows with the stored data, so the unsaved entry disappears.
                    _LoadData()
                End If
            End If
        End If
    End Sub
    '_____________________________________________________________
    Private Sub GrdInfo_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordUpdated
        '------

        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            If GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim _Info As ClsTbPostData.InfoTable = _Fill_Info()
                If _Validation(_Info) Then
                    Dim ObjAccess As New ClsTbPostAccess
                    ' _Update signals failure with False rather than the -1 that _Insert uses. In
                    ' both cases the grid is then reloaded to show what the store holds.
                    If ObjAccess._Update(_Info, ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("عدم ثبت تغییرات", MsgBoxStyle.Critical, "")
                    End If
                    _LoadData()
                End If
            End If
        End If
    End Sub
    '_____________________________________________________________
    Private Sub GrdInfo_UpdatingRecord(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.UpdatingRecord
        ' Works like the AddingRecord guard but for edits to existing records, cancelling an
        ' invalid edit before it is committed.
        If Not IsDBNull(GrdInfo.CurrentRow) And Not IsNothing(GrdInfo.CurrentRow) Then
            If GrdInfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                e.Cancel = Not _Validation(_Fill_Info)
            End If
        End If
    End Sub
    '_____________________________________________________________

    Private Sub FrmPost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' _Initialize has an empty body, so loading the form only binds the grid.
        _Initialize()
        _LoadData()
    End Sub
End Class
