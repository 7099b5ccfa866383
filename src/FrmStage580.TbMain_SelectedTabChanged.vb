' Keeps the form's shared toolbar in step with the selected main tab, and sends grid double-clicks
' and one retry command to the handlers that already do that work. When the tab changes, a Select
' Case on the new tab's name sets the Visible state of each toolbar command that the case covers.
' Most cases read form-level state to decide: the current region, a research-connection flag, the
' form type and several calculation-mode flags. The grid handlers call the edit handlers directly
' and pass Nothing as the event arguments, so those handlers must not rely on that argument.
Imports Janus.Data
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.ComboBar
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region "TBMain"


    ''' <summary>
    ''' All commands share one toolbar, so each case sets the visibility of every command it
    ''' affects. A command a case leaves out keeps whatever the previously selected tab gave it. For
    ''' example, TbpThree does not touch the retry-receive commands.
    ''' </summary>
    Private Sub TbMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles TbMain.SelectedTabChanged
        ' Only five tab names are handled, and the first matching case wins. Selecting a tab whose
        ' name matches none of them leaves the whole toolbar as the previous tab set it.
        Select Case TbMain.SelectedTab.Name
            ' The tab with an empty name gets the same layout as TbpInfo: the edit and import
            ' commands are hidden, and only BtnRetryInfo may appear.
            Case ""
                BtnNew.Visible = InheritableBoolean.False
                BtnEdit.Visible = InheritableBoolean.False
                BtnDelete.Visible = InheritableBoolean.False
                Separator1.Visible = InheritableBoolean.False
                BtnAuto502.Visible = InheritableBoolean.False
                BtnRetryReceiveForm502File.Visible = InheritableBoolean.False
                BtnAutoHokm.Visible = InheritableBoolean.False
                BtnRetryReceiveHokmFile_UpdateHistory.Visible = InheritableBoolean.False
                BtnRetryReceiveHokmFile_DeleteHistory.Visible = InheritableBoolean.False
                BtnInsertExcelHokm.Visible = InheritableBoolean.False
                BtnAddBedehi.Visible = InheritableBoolean.False
                Separator2.Visible = InheritableBoolean.False
                BtnRecPrs502.Visible = InheritableBoolean.False
                BtnRecPrsHokm.Visible = InheritableBoolean.False
                Splt1397_98.Visible = InheritableBoolean.False
                BtnFirstYear1397.Visible = InheritableBoolean.False
                BtnFirstYear1398.Visible = InheritableBoolean.False
                BtnLastYear1397.Visible = InheritableBoolean.False
                BtnLastYear1399.Visible = InheritableBoolean.False

                ' BtnRetryInfo appears in every region except _Tehran_Shahr_Bazneshastegi.
                If _CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi Then
                    BtnRetryInfo.Visible = InheritableBoolean.True
                Else
                    BtnRetryInfo.Visible = InheritableBoolean.False
                End If
            Case TbpInfo.Name
                BtnNew.Visible = InheritableBoolean.False
                BtnEdit.Visible = InheritableBoolean.False
                BtnDelete.Visible = InheritableBoolean.False
                Separator1.Visible = InheritableBoolean.False
                BtnAuto502.Visible = InheritableBoolean.False
                BtnRetryReceiveForm502File.Visible = InheritableBoolean.False
                BtnAutoHokm.Visible = InheritableBoolean.False
                BtnRetryReceiveHokmFile_UpdateHistory.Visible = InheritableBoolean.False
                BtnRetryReceiveHokmFile_DeleteHistory.Visible = InheritableBoolean.False
                BtnInsertExcelHokm.Visible = InheritableBoolean.False
                BtnAddBedehi.Visible = InheritableBoolean.False
                Separator2.Visible = InheritableBoolean.False
                BtnRecPrs502.Visible = InheritableBoolean.False
                BtnRecPrsHokm.Visible = InheritableBoolean.False
                Splt1397_98.Visible = InheritableBoolean.False
                BtnFirstYear1397.Visible = InheritableBoolean.False
                BtnFirstYear1398.Visible = InheritableBoolean.False
                BtnLastYear1397.Visible = InheritableBoolean.False
                BtnLastYear1399.Visible = InheritableBoolean.False

                If _CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi Then
                    BtnRetryInfo.Visible = InheritableBoolean.True
                Else
                    BtnRetryInfo.Visible = InheritableBoolean.False
                End If
            ' This is the only case where the year-range buttons can become visible. Each of them
            ' depends on calculation-mode flags, so its final state comes from several blocks that
            ' follow in order.
            Case TbpOne.Name
                BtnNew.Visible = InheritableBoolean.True
                BtnEdit.Visible = InheritableBoolean.True
                BtnDelete.Visible = InheritableBoolean.True
                Separator1.Visible = InheritableBoolean.True
                BtnAuto502.Visible = InheritableBoolean.False
                BtnRetryReceiveForm502File.Visible = InheritableBoolean.False
                BtnAutoHokm.Visible = InheritableBoolean.True
                BtnRetryReceiveHokmFile_UpdateHistory.Visible = InheritableBoolean.True
                BtnRetryReceiveHokmFile_DeleteHistory.Visible = InheritableBoolean.True
                BtnInsertExcelHokm.Visible = InheritableBoolean.True
                BtnAddBedehi.Visible = InheritableBoolean.False
                Separator2.Visible = InheritableBoolean.True
                BtnRecPrs502.Visible = InheritableBoolean.False

                ' BtnRecPrsHokm needs both conditions. The connection flag must be True and the
                ' region must not be _Tehran_Shahr_Bazneshastegi; if either test fails, the button
                ' is hidden.
                If _IsConnectPajohesh = True Then
                    If _CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi Then
                        BtnRecPrsHokm.Visible = InheritableBoolean.True
                    Else
                        BtnRecPrsHokm.Visible = InheritableBoolean.False
                    End If
                Else
                    BtnRecPrsHokm.Visible = InheritableBoolean.False
                End If

                ' The precedence is Only_Tadil13970102, then FirstTadil97, then the default. Only
                ' the FirstTadil97 branch shows BtnFirstYear1397 rather than BtnLastYear1397. If
                ' neither software-calculation flag is set, both buttons keep their previous
                ' state.
                If _Form580_Tadil_Or_BandAlef_Calc_By_Software = True Then
                    If _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 = True Then
                        BtnFirstYear1397.Visible = InheritableBoolean.False
                        BtnLastYear1397.Visible = InheritableBoolean.True
                    ElseIf _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 = True Then
                        BtnFirstYear1397.Visible = InheritableBoolean.True
                        BtnLastYear1397.Visible = InheritableBoolean.False
                    Else
                        BtnFirstYear1397.Visible = InheritableBoolean.False
                        BtnLastYear1397.Visible = InheritableBoolean.True
                    End If
                ElseIf _Form580_TafavotBandYe98_Calc_By_Software = True Then
                    BtnFirstYear1397.Visible = InheritableBoolean.False
                    BtnLastYear1397.Visible = InheritableBoolean.True
                End If

                ' This block runs after the one above and can only turn buttons on. For example,
                ' if FirstTadil97 hid BtnLastYear1397 but LastHokm97_And_First_Hokm98 is True,
                ' BtnLastYear1397 becomes visible again next to BtnFirstYear1397.
                If _Form580_TafavotBandYe98_Calc_By_Software = True Then
                    BtnFirstYear1398.Visible = InheritableBoolean.True
                    If _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 = True Then
                        BtnLastYear1397.Visible = InheritableBoolean.True
                    End If
                End If

                ' And evaluates every operand, so Substring(0, 4) runs even when both flags are
                ' False. _DtEjra_Global therefore needs at least four characters whenever this tab
                ' is selected. The four-character prefix is compared as a number, so a value
                ' beginning with 1400 passes and one beginning with 1399 does not. The button is
                ' never set False in this case.
                If _Form580_Hokm_1400_Exist_In_Form = True And _Form580_Hokm_1400_Calc_By_Software = True And _DtEjra_Global.Substring(0, 4) > 1399 Then
                    BtnLastYear1399.Visible = InheritableBoolean.True
                End If

                ' This test reads back the Visible values set above, so it must stay after every
                ' block that changes the year buttons. The separator appears only when at least
                ' one of the four buttons is showing.
                If BtnFirstYear1397.Visible = InheritableBoolean.True Or BtnFirstYear1398.Visible = InheritableBoolean.True Or BtnLastYear1397.Visible = InheritableBoolean.True Or BtnLastYear1399.Visible = InheritableBoolean.True Then
                    Splt1397_98.Visible = InheritableBoolean.True
                Else
                    Splt1397_98.Visible = InheritableBoolean.False
                End If

            ' TbpTwo shows the 502 import commands and hides the hokm ones, which is the reverse
            ' of TbpOne.
            Case TbpTwo.Name
                BtnNew.Visible = InheritableBoolean.True
                BtnEdit.Visible = InheritableBoolean.True
                BtnDelete.Visible = InheritableBoolean.True
                Separator1.Visible = InheritableBoolean.True
                BtnAuto502.Visible = InheritableBoolean.True
                BtnRetryReceiveForm502File.Visible = InheritableBoolean.True
                BtnAutoHokm.Visible = InheritableBoolean.False
                BtnRetryReceiveHokmFile_UpdateHistory.Visible = InheritableBoolean.False
                BtnRetryReceiveHokmFile_DeleteHistory.Visible = InheritableBoolean.False
                BtnInsertExcelHokm.Visible = InheritableBoolean.False
                ' The single-line If has no Else. For any form type other than _Form580,
                ' BtnAddBedehi keeps its previous state instead of being hidden.
                If _Var_Type_For_Form = _Type_For_Form._Form580 Then BtnAddBedehi.Visible = InheritableBoolean.True
                ' TbpOne never sets BtnRetryInfo, but this case always hides it, whatever the
                ' region.
                BtnRetryInfo.Visible = InheritableBoolean.False
                ' Outside _Tehran_Shahr_Bazneshastegi, the second separator and BtnRecPrs502 are
                ' shown. In that region both are hidden, and the region-specific grid handling
                ' below applies.
                If _CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi Then
                    Separator2.Visible = InheritableBoolean.True
                    BtnRecPrs502.Visible = InheritableBoolean.True
                    BtnRecPrsHokm.Visible = InheritableBoolean.False
                Else
                    Separator2.Visible = InheritableBoolean.False
                    BtnRecPrs502.Visible = InheritableBoolean.False
                    BtnRecPrsHokm.Visible = InheritableBoolean.False

                    ' GrdinfoFour is a grid control, so it takes a plain Boolean rather than
                    ' InheritableBoolean. It is only set on this path; in other regions and tabs
                    ' it keeps its previous visibility.
                    GrdinfoFour.Visible = _Var_Type_For_Form = _Type_For_Form._MoafiatAzKosor 'In ghesmat Baraye nemayesh ghesmat moafiat az kosor Tehran Shahr Bazneshastegi hast.
                End If

                Splt1397_98.Visible = InheritableBoolean.False
                BtnFirstYear1397.Visible = InheritableBoolean.False
                BtnFirstYear1398.Visible = InheritableBoolean.False
                BtnLastYear1397.Visible = InheritableBoolean.False
                BtnLastYear1399.Visible = InheritableBoolean.False

            ' TbpThree shows New, Edit and Delete but hides Separator1 and everything related to
            ' imports, research and year ranges.
            Case TbpThree.Name
                BtnNew.Visible = InheritableBoolean.True
                BtnEdit.Visible = InheritableBoolean.True
                BtnDelete.Visible = InheritableBoolean.True
                Separator1.Visible = InheritableBoolean.False
                BtnAuto502.Visible = InheritableBoolean.False
                BtnAutoHokm.Visible = InheritableBoolean.False
                BtnInsertExcelHokm.Visible = InheritableBoolean.False
                BtnAddBedehi.Visible = InheritableBoolean.False
                Separator2.Visible = InheritableBoolean.False
                BtnRecPrs502.Visible = InheritableBoolean.False
                BtnRecPrsHokm.Visible = InheritableBoolean.False
                Splt1397_98.Visible = InheritableBoolean.False
                BtnFirstYear1397.Visible = InheritableBoolean.False
                BtnFirstYear1398.Visible = InheritableBoolean.False
                BtnLastYear1397.Visible = InheritableBoolean.False
                BtnLastYear1399.Visible = InheritableBoolean.False

                ' BtnRetryInfo is hidden here whatever the region.
                BtnRetryInfo.Visible = InheritableBoolean.False

        End Select
    End Sub
#End Region

#Region "Tab Takafol"
    ''' <summary>
    ''' Double-clicking a row works like the takafol edit command. The event arguments are passed as
    ''' Nothing, so BtnEditTakafol_Click must get its target from the grid rather than from e.
    ''' </summary>
    Private Sub GrdinfoTakafol_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoTakafol.DoubleClick
        BtnEditTakafol_Click(sender, Nothing)
    End Sub

    ''' <summary>
    ''' The command's event arguments are not used; all the work is done by _LoadData_Takafol,
    ''' called with True.
    ''' </summary>
    Private Sub BtnRetyRecieveTakafol_File_Click(ByVal sender As Object, ByVal e As CommandEventArgs) Handles BtnRetyRecieveTakafol_File.Click
        _LoadData_Takafol(True)
    End Sub

#End Region

#Region "Tab Vares"
    ''' <summary>
    ''' Double-clicking a vares row goes through the same BtnEdit_Click handler as the toolbar edit
    ''' command, with Nothing as the event arguments.
    ''' </summary>
    Private Sub GrdVares_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdVares.DoubleClick
        BtnEdit_Click(sender, Nothing)
    End Sub
#End Region

    Private Sub FrmStage580_MenuComplete(sender As Object, e As EventArgs) Handles MyBase.MenuComplete

    End Sub
End Class
