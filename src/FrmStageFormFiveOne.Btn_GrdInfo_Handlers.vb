' Event handlers for a three-tab form that walks through the Hokm, RizKosor and FormFiveOne tabs.
' Back navigation shows only the previous tab and reloads its data through _LoadData. While
' _Form_State is insert, entering each grid switches which toolbar commands are visible. BtnNew
' opens a hokm selection dialog, BtnCalcRetry rebinds and recalculates the current tab's grid, and
' BtnRetryHokm repeats the hokm search. The handlers share the person serial _Nserial_TbPrs and
' the start and end date text boxes.
Imports Janus.Data
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls

Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps one tab back. Each branch hides every tab except the target and then calls _LoadData
    ''' with a stage number: 1 keeps the Hokm tab, 2 returns from RizKosor to Hokm, and 3 returns
    ''' from FormFiveOne to RizKosor.
    ''' </summary>
    Private Sub BtnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBefore.Click
        Dim Loc As Point
        Dim SelectedTabName As String = TbMain.SelectedTab.Name
        If SelectedTabName = TbpHokm.Name Then
            _LoadData(1)
        ElseIf SelectedTabName = TbpRizKosor.Name Then
            Loc = New Point(685, 488) 'BTN BEFORE LOC
            ' Loc keeps BtnBefore's old position, so the next two assignments swap the two buttons
            ' before BtnBefore is hidden on the first tab.
            Loc = BtnBefore.Location

            TbpHokm.TabVisible = True
            TbpRizKosor.TabVisible = False
            TbpFormFiveOne.TabVisible = False

            TbpHokm.Selected = True
            BtnNext.Text = "مرحله بعد"
            BtnBefore.Visible = False
            BtnBefore.Location = BtnNext.Location
            BtnNext.Location = Loc
            _LoadData(2)
        ElseIf SelectedTabName = TbpFormFiveOne.Name Then
            TbpHokm.TabVisible = False
            TbpRizKosor.TabVisible = True
            TbpFormFiveOne.TabVisible = False

            TbpRizKosor.Selected = True
            BtnNext.Text = "مرحله بعد"
            _LoadData(3)
        End If
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click

        Select Case TbMain.SelectedTab.Name
            Case TbpHokm.Name
                ' Runs only when the hokm grid has focus inside its tab and the start date passes
                ' Validate_Date. Otherwise the click does nothing.
                If Not IsNothing(TbpHokm.ActiveControl) AndAlso TbpHokm.ActiveControl.Name = GrdInfoHokm.Name And ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                    Dim DtStart As Double
                    ' Assumes yyyy/mm/dd text with separators at positions 4 and 7. The substrings
                    ' are converted implicitly and packed as yyyy*10000 + mm*100 + dd, so the date
                    ' can be compared numerically with _End_Date_License.
                    DtStart = (TxtDtStart.Text.Substring(0, 4) * 10000) + (TxtDtStart.Text.Substring(5, 2) * 100) + (TxtDtStart.Text.Substring(8, 2))
                    ' Start dates after the license end date get a critical message box instead of
                    ' the dialog.
                    If DtStart <= ClsGlobal._End_Date_License Then
                        Dim Frm_SelectHokmByItem As New FrmSelectHokmByItem
                        Dim _Lst_Serial_Hokm As New List(Of Long)
                        ' Passes the Id_TbHokms of every row already in the grid to the dialog in
                        ' _Lst_Serial_Hokm.
                        For Each InfoRow As GridEXRow In GrdInfoHokm.GetRows
                            _Lst_Serial_Hokm.Add(InfoRow.Cells("Id_TbHokms").Value)
                        Next
                        Frm_SelectHokmByItem._nserial_Prs = _Nserial_TbPrs
                        Frm_SelectHokmByItem._DtStart = TxtDtStart.Text
                        Frm_SelectHokmByItem._DtEnd = TxtDtEnd.Text
                        Frm_SelectHokmByItem._ShowCheck = True
                        Frm_SelectHokmByItem._State = ClsGlobal._StateHokm._New
                        Frm_SelectHokmByItem._Lst_Serial_Hokm = _Lst_Serial_Hokm
                        ' The dialog is modal. It is disposed straight after closing, and no
                        ' result is read back here.
                        Frm_SelectHokmByItem.ShowDialog()
                        Frm_SelectHokmByItem.Dispose()
                    Else
                        MsgBox("شما امکان دسترسی به این بخش را ندارید", MsgBoxStyle.Critical, "عدم امکان دسترسی")
                    End If
                End If
            ' On the RizKosor and FormFiveOne tabs the New command has no effect.
            Case TbpRizKosor.Name

            Case TbpFormFiveOne.Name

        End Select

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GrdInfoHokm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfoHokm.Enter
        ' Toolbar changes apply only in insert state. In other states the buttons keep whatever
        ' visibility they already had.
        If _Form_State = ClsGlobal._state._insert Then
            BtnCalcRetry.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnRetryHokm.Visible = Janus.Windows.UI.InheritableBoolean.True
            ' Delete is offered only when the grid holds at least one record.
            If GrdInfoHokm.RecordCount = 0 Then
                BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.False
            Else
                BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True
            End If

            If Not IsNothing(GrdInfoHokm.CurrentRow) Then
                ' The GlsOld column set of the item grid is shown only when the current hokm's
                ' Goroh_Past holds a real value, neither Nothing nor DBNull.
                GrdInfoHokmItem.RootTable.ColumnSets("GlsOld").Visible = Not IsNothing(GrdInfoHokm.CurrentRow.Cells("Goroh_Past").Value) And Not IsDBNull(GrdInfoHokm.CurrentRow.Cells("Goroh_Past").Value)
            End If
        End If
    End Sub

    Private Sub GrdInfoHokm_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfoHokm.SelectionChanged
        ' Item details are reloaded only when there is a current row and its Id_TbHokms is neither
        ' Nothing nor DBNull.
        If Not IsNothing(GrdInfoHokm.CurrentRow) And IsDBNull(GrdInfoHokm.CurrentRow) = False Then
            If Not IsNothing(GrdInfoHokm.CurrentRow.Cells("Id_TbHokms").Value) And IsDBNull(GrdInfoHokm.CurrentRow.Cells("Id_TbHokms").Value) = False Then
                _LoadData_SelectedHokmItem()
            End If
        End If
    End Sub

    ''' <summary>
    ''' In insert state, only the recalculation command stays visible. FormFiveOne's grid below uses
    ''' the same set.
    ''' </summary>
    Private Sub GrdInfoRizKosor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdInfoRizKosor.Enter
        If _Form_State = ClsGlobal._state._insert Then
            BtnCalcRetry.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnRetryHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    Private Sub GrdinfoFormFiveOne_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdinfoFormFiveOne.Enter
        If _Form_State = ClsGlobal._state._insert Then
            BtnCalcRetry.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.False
            BtnRetryHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    Private Sub BtnCalcRetry_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnCalcRetry.Click
        Select Case TbMain.SelectedTab.Name
            Case TbpRizKosor.Name
                ' The grid is rebound to a new view object before the calculation runs. The
                ' calculations receive Nothing as their argument.
                GrdInfoRizKosor.DataSource = New ClsTbRizKosorView().DefaultView
                _Calc_Bedehi_Kosor(Nothing)
            Case TbpFormFiveOne.Name
                GrdinfoFormFiveOne.DataSource = New ClsTbDetailFormFiveOneData(False).DefaultView
                _Calc_FormFiveOne_Detail(Nothing)
        End Select
    End Sub

    Private Sub BtnRetryHokm_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetryHokm.Click
        ' Repeats the hokm search with the current date range and person, in the new state, for
        ' the current-vaghfe selection. The result replaces the hokm grid's data source.
        Dim _Info As New ClsTbHokmsFormFiveOneView.InfoTable
        _Info._DtStart = TxtDtStart.Text
        _Info._DtEnd = TxtDtEnd.Text
        _Info._Id_TbPrs = _Nserial_TbPrs
        _Info._State = ClsGlobal._StateHokm._New
        _Info._Selection = ClsTbHokmsFormFiveOneView.Selection._For_Current_Vaghfe_Holm
        GrdInfoHokm.DataSource = New ClsTbHokmsAccess()._Search_ClsTbHokmsFormFiveOneView(_Info, Nothing, True)
    End Sub

End Class
