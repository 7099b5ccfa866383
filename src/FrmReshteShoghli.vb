' Lists records in the grid GrdInfo and lets the user add or change them, either in place or
' through FrmInsertReshteShoghli. _LoadData fills the grid from ClsTbReshteShoghliAccess. It runs
' again after each dialog that returns OK and after each validated in-grid insert or update.
' In-grid edits pass through _Fill_Info, which reads the current row, and _Validation, which
' checks it. These run first in the cancelable AddingRecord and UpdatingRecord events, then again
' in RecordAdded and RecordUpdated before the row is written. The filter row is turned into a
' custom condition instead of the grid's own filter.
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Public Class FrmReshteShoghli

#Region "مشخصات عمومی"
#End Region

#Region "توابع و روال های عمومی"
    ''' <summary>
    ''' Passes a new, unset InfoTable as the search criteria and binds the returned table to the
    ''' grid, replacing what it showed before. This is the only place the grid's data source is set.
    ''' </summary>
    Sub _LoadData()
        Dim access As New ClsTbReshteShoghliAccess
        GrdInfo.DataSource = access._Search_ClsTbReshteShoghliData(New ClsTbReshteShoghliData.InfoTable, ClsGlobal._TypeDataBase.None, "")
    End Sub
    Sub _Initialize()
    End Sub
    ''' <summary>
    ''' Returns False if any check fails. Checks don't stop at the first failure, so a missing code
    ''' and a blank title each show their own message. For example, code 5 stored once under ID 3
    ''' passes for ID 3 but fails for ID 4.
    ''' </summary>
    Function _Validation(ByVal info As ClsTbReshteShoghliData.InfoTable) As Boolean
        Dim ret As Boolean = True
        ' Or evaluates both sides. A code of zero gets its own branch with the same message as a
        ' missing code.
        If IsDBNull(info._Code_TbReshteShoghli) = True Or IsNothing(info._Code_TbReshteShoghli) = True Then
            MsgBox(" پست  انتخاب نشده است", MsgBoxStyle.Critical)
            ret = False
        ElseIf info._Code_TbReshteShoghli = 0 Then
            MsgBox(" پست  انتخاب نشده است", MsgBoxStyle.Critical)
            ret = False
        Else
            ' Only the code is set on the search criteria; the returned rows are then judged by
            ' count and ID below.
            Dim searchInfo As New ClsTbReshteShoghliData.InfoTable
            searchInfo._Code_TbReshteShoghli = info._Code_TbReshteShoghli
            Dim access As New ClsTbReshteShoghliAccess
            ' A code stored once is accepted only when it belongs to this same row (same ID), as
            ' for a row being updated. Any other stored match is reported as a duplicate.
            Dim found As DataTable = access._Search_ClsTbReshteShoghliData(searchInfo, ClsGlobal._TypeDataBase.None, "")
            ' Both IDs are turned into strings before comparing, so a numeric and a text value
            ' with the same digits count as equal.
            If found.Rows.Count > 1 Or (found.Rows.Count = 1 AndAlso Convert.ToString(found.Rows(0)("ID_TbReshteShoghli")) <> Convert.ToString(info._ID_TbReshteShoghli)) Then
                MsgBox(" کد پست تکراری می باشد", MsgBoxStyle.Critical)
                ret = False
            End If
        End If
        ' The title check is independent of the code branches above, so it runs even when the code
        ' already failed.
        If info._Name_TbReshteShoghli.Trim = "" Then
            MsgBox(" عنوان پست  انتخاب نشده است", MsgBoxStyle.Critical)
            ret = False
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Builds an InfoTable from the grid's current row. A DBNull cell is skipped and leaves that
    ''' field as the new InfoTable holds it. Every caller first checks that CurrentRow is a record
    ''' or new-record row.
    ''' </summary>
    Function _Fill_Info() As ClsTbReshteShoghliData.InfoTable
        Dim info As New ClsTbReshteShoghliData.InfoTable
        If IsDBNull(GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value) = False Then
            info._Code_TbReshteShoghli = GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value
        End If
        If IsDBNull(GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Value) = False Then
            info._Name_TbReshteShoghli = GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Value
        End If
        If IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbReshteShoghli").Value) = False Then
            info._ID_TbReshteShoghli = GrdInfo.CurrentRow.Cells("ID_TbReshteShoghli").Value
        End If
        Return info
    End Function
#End Region

#Region "کل متد ها و توابع و ماژولهای که کنترل میشوند"

#End Region

#Region "دکمه ها و عوامل خروج"
    ''' <summary>
    ''' Adding through the dialog bypasses the grid events. The grid is reloaded only when the
    ''' dialog returns OK, so a cancelled dialog leaves it unchanged.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnNew.Click
        Dim frm As New FrmInsertReshteShoghli
        frm._Intialize()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            _LoadData()
        End If

    End Sub
    ''' <summary>
    ''' Only a real record row is edited. The dialog receives the row's ID in _Nserial plus its code
    ''' and title, each only when the cell is not DBNull.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnEdit.Click
        If IsDBNull(GrdInfo.CurrentRow) = False And IsNothing(GrdInfo.CurrentRow) = False Then
            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                Dim frm As New FrmInsertReshteShoghli
                frm._Intialize()
                If IsDBNull(GrdInfo.CurrentRow.Cells("ID_TbReshteShoghli").Value) = False Then
                    frm._Nserial = GrdInfo.CurrentRow.Cells("ID_TbReshteShoghli").Value
                End If
                If IsDBNull(GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value) = False Then
                    frm.TxtCode.Text = GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value
                End If
                If IsDBNull(GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Value) = False Then
                    ' The title is taken from the cell's display Text, while the code uses its
                    ' Value.
                    frm.TxtName.Text = GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Text
                End If
                If frm.ShowDialog = DialogResult.OK Then
                    _LoadData()
                End If
            End If
        End If


    End Sub
#End Region

#Region "اتفاقات افتادن یک رویداد (ایونت) بر روی اشیا"

    ''' <summary>
    ''' Cancelling here stops the grid from committing a new row that fails _Validation, after its
    ''' messages have been shown.
    ''' </summary>
    Private Sub GrdInfo_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.AddingRecord
        If IsDBNull(GrdInfo.CurrentRow) = False And IsNothing(GrdInfo.CurrentRow) = False Then
            If GrdInfo.CurrentRow.RowType = RowType.NewRecord Then
                e.Cancel = Not _Validation(_Fill_Info)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Builds its own condition from the filter row and then cancels the event, so the grid uses
    ''' this condition rather than its default filtering.
    ''' </summary>
    Private Sub GrdInfo_ApplyingFilter(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.ApplyingFilter
        Dim condition, filter As New Janus.Windows.GridEX.GridEXFilterCondition
        ' Each filled filter cell adds one Like condition. All of them are joined with And, so a
        ' row is shown only if it matches every filled cell. For example, a code of 12 and a title
        ' of x show rows whose code is like 12 and whose title is like x.
        For Each _col As Janus.Windows.GridEX.GridEXColumn In GrdInfo.RootTable.Columns

            If IsNothing(GrdInfo.FilterRow.Cells(_col).Value) = False And IsDBNull(GrdInfo.FilterRow.Cells(_col).Value) = False Then
                ' Every edit type, including the Else case, yields the same Like condition on the
                ' cell's text after ClsGlobal._FixFarsi. And is used whether or not it is the
                ' first condition.
                Select Case _col.FilterEditType
                    Case Janus.Windows.GridEX.FilterEditType.NumericUpDown
                        condition = New Janus.Windows.GridEX.GridEXFilterCondition(_col, Janus.Windows.GridEX.ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(_col).Text))
                        If filter.Conditions.Count = 0 Then
                            filter.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, condition)
                        Else
                            filter.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, condition)
                        End If
                    Case Janus.Windows.GridEX.FilterEditType.TextBox
                        condition = New Janus.Windows.GridEX.GridEXFilterCondition(_col, Janus.Windows.GridEX.ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(_col).Text))
                        If filter.Conditions.Count = 0 Then
                            filter.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, condition)
                        Else
                            filter.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, condition)
                        End If
                    Case Else
                        condition = New Janus.Windows.GridEX.GridEXFilterCondition(_col, Janus.Windows.GridEX.ConditionOperator.Like, ClsGlobal._FixFarsi(GrdInfo.FilterRow.Cells(_col).Text))
                        If filter.Conditions.Count = 0 Then
                            filter.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, condition)
                        Else
                            filter.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, condition)
                        End If
                End Select


            End If
        Next
        GrdInfo.RootTable.FilterCondition = filter
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' Editing the code copies its value into the title cell, and editing the title copies its
    ''' value into the code cell. Which copy happens depends on GrdInfo.CurrentColumn's key,
    ''' compared without case. A DBNull source cell copies nothing.
    ''' </summary>
    Private Sub GrdInfo_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo.CellUpdated
        If IsDBNull(GrdInfo.CurrentRow) = False And IsNothing(GrdInfo.CurrentRow) = False Then
            If GrdInfo.CurrentRow.RowType = RowType.NewRecord Or GrdInfo.CurrentRow.RowType = RowType.Record Then
                If IsDBNull(GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value) = False And GrdInfo.CurrentColumn.Key.ToLower = "Code_TbReshteShoghli".ToLower Then
                    GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Value = GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value
                ElseIf IsDBNull(GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Value) = False And GrdInfo.CurrentColumn.Key.ToLower = "Name_TbReshteShoghli".ToLower Then
                    GrdInfo.CurrentRow.Cells("Code_TbReshteShoghli").Value = GrdInfo.CurrentRow.Cells("Name_TbReshteShoghli").Value
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validation runs again here before the insert. An _Insert result of -1 shows a failure
    ''' message, and the grid is reloaded whether or not the insert succeeded.
    ''' </summary>
    Private Sub GrdInfo_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordAdded
        If IsDBNull(GrdInfo.CurrentRow) = False And IsNothing(GrdInfo.CurrentRow) = False Then
            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                Dim info As ClsTbReshteShoghliData.InfoTable = _Fill_Info()
                If _Validation(info) = True Then
                    Dim access As New ClsTbReshteShoghliAccess
                    If access._Insert(info, ClsGlobal._TypeDataBase.None, "") = -1 Then
                        MsgBox("عدم ثبت تغییرات", MsgBoxStyle.Critical)
                    End If
                    _LoadData()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same path as RecordAdded, but with _Update, whose False result shows the failure message
    ''' before the reload.
    ''' </summary>
    Private Sub GrdInfo_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordUpdated
        If IsDBNull(GrdInfo.CurrentRow) = False And IsNothing(GrdInfo.CurrentRow) = False Then
            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                Dim info As ClsTbReshteShoghliData.InfoTable = _Fill_Info()

                If _Validation(info) = True Then
                    Dim access As New ClsTbReshteShoghliAccess

                    If access._Update(info, ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("عدم ثبت تغییرات", MsgBoxStyle.Critical)
                    End If
                    _LoadData()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Blocks committing an edited record that fails _Validation, so RecordUpdated is not reached
    ''' with that row.
    ''' </summary>
    Private Sub GrdInfo_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.UpdatingRecord
        If IsDBNull(GrdInfo.CurrentRow) = False And IsNothing(GrdInfo.CurrentRow) = False Then
            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                e.Cancel = Not _Validation(_Fill_Info)
            End If
        End If
    End Sub
    ''' <summary>
    ''' _Initialize runs before the first load; its body is empty.
    ''' </summary>
    Private Sub FrmReshteShoghli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Initialize()
        _LoadData()
    End Sub

#End Region

End Class
