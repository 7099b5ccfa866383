' Event handlers for a row-picking dialog built on a GridEX grid. Cancel closes the dialog with a
' Cancel result, and double-clicking checks the current record row and then clicks OK. OK is
' enabled only while the current row is a data record. Filter-row entries become a custom filter,
' the year combo reloads data once the form has loaded, and grid keystrokes pass through a
' character-mapping helper.
Option Strict On
Imports Janus.Windows.GridEX
Partial Public Class FrmSelectViewAllForm
    Inherits System.Windows.Forms.Form

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GrdInfo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdInfo.DoubleClick
        ' Only record rows are checked, so group or header rows are never marked.
        If Not IsNothing(GrdInfo.CurrentRow) And Not (IsDBNull(GrdInfo.CurrentRow)) Then
            If GrdInfo.CurrentRow.RowType = RowType.Record Then
                GrdInfo.CurrentRow.IsChecked = True
            End If
        End If
        ' Runs even when no record row was checked.
        BtnOk.PerformClick()
    End Sub

    Private Sub GrdInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.SelectionChanged
        ' Any non-record row, or no current row, disables OK.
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

    Private Sub GrdInfo_ApplyingFilter(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GrdInfo.ApplyingFilter
        Dim main As New GridEXFilterCondition
        Dim cnd1 As New GridEXFilterCondition
        Dim cnd2 As New GridEXFilterCondition
        ' Each filter cell that has a value adds a Contains condition, using _FixFarsi of the
        ' typed text. Only the first condition joins with And and the rest with Or, so filled
        ' cells in columns A and B give "A contains x OR B contains y".
        For Each clm As GridEXColumn In GrdInfo.RootTable.Columns
            If Not IsNothing(GrdInfo.FilterRow.Cells(clm).Value) And Not IsDBNull(GrdInfo.FilterRow.Cells(clm).Value) Then
                Select Case clm.FilterEditType
                    Case FilterEditType.Combo
                        cnd1 = New GridEXFilterCondition(clm, ConditionOperator.Contains, _FixFarsi(GrdInfo.FilterRow.Cells(clm).Text), GrdInfo.FilterRow.Cells(clm).Text)
                        If cnd2.Conditions.Count = 0 Then
                            cnd2.AddCondition(LogicalOperator.And, cnd1)
                        Else
                            cnd2.AddCondition(LogicalOperator.Or, cnd1)
                        End If
                    Case FilterEditType.TextBox
                        cnd1 = New GridEXFilterCondition(clm, ConditionOperator.Contains, _FixFarsi(GrdInfo.FilterRow.Cells(clm).Text), GrdInfo.FilterRow.Cells(clm).Text)
                        If cnd2.Conditions.Count = 0 Then
                            cnd2.AddCondition(LogicalOperator.And, cnd1)
                        Else
                            cnd2.AddCondition(LogicalOperator.Or, cnd1)
                        End If
                End Select
            End If
        Next
        GrdInfo.RootTable.FilterCondition = cnd2
        ' Cancelling stops the grid from applying its own filter, so only the condition built
        ' above takes effect.
        e.Cancel = True

    End Sub

    Private Sub CmbDefaulT_YeaR_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDefaulT_YeaR.SelectedValueChanged
        If Not IsNothing(CmbDefaulT_YeaR.SelectedValue) And Not IsDBNull(CmbDefaulT_YeaR.SelectedValue) And Not IsNothing(GrdInfo.DataSource) Then
            ' Skips reloading while _Form_load is not yet True.
            If _Form_load = True Then
                _loaddata()
            End If

        End If
    End Sub

    Private Sub GrdInfo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GrdInfo.KeyPress
        ' Spaces pass through unchanged, and every other key is replaced by the result of
        ' _FixFarsi_Hokm.
        e.KeyChar = CChar(IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_Hokm(e.KeyChar)))
    End Sub
End Class
