' Prepares the form for its current _Form_State before it is shown: which tabs, buttons and text
' boxes are visible or editable, which data is loaded and, in the _OK state, a proposed issue
' number and date. The _None and _OK states both load ruling and debt data keyed on
' _Nserial_HBedehiKosor and hide all editing buttons, while any other state shows only the detail
' tab with New, Edit and Delete. After the state switch, code columns in three grids get value
' lists from ClsDomain so that stored ids display as names, and the ruling grid's per-item columns
' are captioned by position. _Form_State and the serial fields are read here, so they must be set
' before this runs.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Data.SqlServerCe
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

#Region "Declration"
#End Region

#Region "Intialize"
    Public Sub _intialize()
        ' The receive-update button is disabled for every state before the switch, and the
        ' branches below only change its visibility.
        Me.BtnReceive_Update.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.BtnBefore.Visible = False
        ' Three paths: _None and _OK both show the debt and ruling tabs, but only _OK builds a
        ' proposed serial and date, and any other state opens the detail tab for editing.
        Select Case _Form_State
            Case ClsGlobal._state._None

                Me.TxtSn.ReadOnly = True
                Me.TxtDtSodor.ReadOnly = True

                Me.TbpBedehi.TabVisible = True
                Me.TbpHokm.TabVisible = True

                Me.TbpDetail.TabVisible = True

                Me.TbMain.SelectedTab = TbpBedehi

                Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.False

                Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.False

                Me.TxtDtSodor.ReadOnly = True
                Me.TxtSn.ReadOnly = True

                Me.BtnNext.Visible = False
                ' BtnNext is hidden in this state and the cancel button is relabeled, so it serves
                ' to close the form.
                Me.BtnCancel.Text = "بستن فرم"

                ' Both loaders key on _Nserial_HBedehiKosor; the ruling loader also takes the
                ' person serial _Nserial_Prs.
                Me._LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
                Me._LoadData_FiBedehiKosor(_Nserial_HBedehiKosor, False)

            Case ClsGlobal._state._OK
                Me.TbpBedehi.TabVisible = True
                Me.TbpHokm.TabVisible = True
                Me.TbpDetail.TabVisible = True

                Me.TbMain.SelectedTab = TbpBedehi

                Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.False

                Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.False

                Me._LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)
                Me._LoadData_FiBedehiKosor(_Nserial_HBedehiKosor, False)

                ' In this state BtnNext stays visible and is relabeled as the final-confirmation
                ' action.
                Me.BtnNext.Text = "تایید نهایی"

                Dim objtbsn As New ClsTbSnDabirkhaneData.infoTable
                ' The issue date defaults to the current date, whose first four characters are
                ' later used as the year for the serial lookup.
                Me.TxtDtSodor.Text = ClsGlobal._CurrentDate

                Dim objinfoD As New ClsParameter.InfoTable

                ' One parameter table for the current region is fetched once and then filtered
                ' three times by Type_TbPara: 45 supplies a prefix, 43 a fallback base serial and
                ' 46 a suffix.
                objinfoD._Selection = ClsParameter._Selection.Dabirkhane
                objinfoD._Id_TbMantaghe = ClsGlobal._CurrentMantaghe

                Dim DtD As ClsParameter = New ClsParameterAccess()._Search(objinfoD, ClsGlobal._TypeDataBase.None, "")

                Dim view_D As New DataView
                view_D.Table = DtD
                view_D.RowFilter = "Type_TbPara=" & 45
                ' The prefix is added only when exactly one type 45 row has a non-empty value; "0"
                ' adds nothing, otherwise a value such as 12 makes TxtSn start with "12/".
                If view_D.Count = 1 AndAlso Not IsDBNull(view_D(0).Item("Value_TbPara")) AndAlso view_D(0).Item("Value_TbPara") <> String.Empty Then
                    Me.TxtSn.Text += IIf(view_D(0).Item("Value_TbPara").ToString() = "0", "", view_D(0).Item("Value_TbPara") + "/")
                End If

                objtbsn._Selection = ClsTbSnDabirkhaneData.Selection.LastSn
                ' The last serial is looked up for the year value taken from the current date.
                objtbsn._sal = ClsGlobal._CurrentDate.Substring(0, 4)
                Dim dtsn As ClsTbSnDabirkhaneData = New ClsTbSnDabirkhaneAccess()._Search(objtbsn)

                ' The same DataView is reused, so changing RowFilter switches it to the type 43
                ' row without a new query.
                view_D.RowFilter = "Type_TbPara=" & 43
                ' The next serial is the last stored Sn plus one, for example 120 gives 121. If Sn
                ' is null or no row comes back, the type 43 parameter plus one is used instead, and
                ' 0 is used when neither exists.
                If dtsn.Rows.Count = 1 Then

                    If Not IsDBNull(dtsn.Rows(0).Item("Sn")) Then
                        ' TxtSn gets the number appended after any prefix, while _Sn keeps the
                        ' bare number.
                        Me.TxtSn.Text &= dtsn.Rows(0).Item(0) + 1
                        Me._Sn = dtsn.Rows(0).Item(0) + 1
                    ElseIf view_D.Count = 1 Then
                        Me.TxtSn.Text &= view_D(0).Item("Value_TbPara") + 1
                        Me._Sn = view_D(0).Item("Value_TbPara") + 1
                    Else
                        Me.TxtSn.Text += "0"
                        Me._Sn = 0
                    End If
                ElseIf view_D.Count = 1 Then
                    Me.TxtSn.Text &= view_D(0).Item("Value_TbPara") + 1
                    Me._Sn = view_D(0).Item("Value_TbPara") + 1
                Else
                    Me.TxtSn.Text += "0"
                End If


                ' The suffix follows the same rules as the prefix but goes after the number, so a
                ' value of 5 turns "12/121" into "12/121/5", and "0" adds nothing.
                view_D.RowFilter = "Type_TbPara=" & 46
                If view_D.Count = 1 Then

                    If Not IsDBNull(view_D(0).Item("Value_TbPara")) AndAlso view_D(0).Item("Value_TbPara") <> String.Empty Then
                        Me.TxtSn.Text += IIf(view_D(0).Item("Value_TbPara").ToString() = "0", "", "/" + view_D(0).Item("Value_TbPara"))
                    End If

                End If


            Case Else
                ' Any other state hides the serial and date fields and leaves only the detail tab,
                ' with New, Edit and Delete shown.
                Me.LblSn.Visible = False
                Me.LblDtSodor.Visible = False
                Me.TxtSn.Visible = False
                Me.TxtDtSodor.Visible = False

                Me.TbpBedehi.TabVisible = False
                Me.TbpHokm.TabVisible = False
                Me.TbpDetail.TabVisible = True

                Me.TbMain.SelectedTab = TbpDetail

                Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.True
                Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.True
                Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True
                Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.False

                Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.False
                Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.False

        End Select

        ' Value lists map stored Id_Domain codes to Name_Domain text; the ruling, debt and history
        ' grids all use the same _Selected_Hokm_For_Bedehi domain for their debt-type column.
        Me.Grdinfo_Hokm.RootTable.Columns("For_TypeBedehi").HasValueList = True
        Me.Grdinfo_Hokm.RootTable.Columns("For_TypeBedehi").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Selected_Hokm_For_Bedehi, False).DefaultView, "Id_Domain", "Name_Domain")

        Me.GrdInfo_Bedhi.RootTable.Columns("For_TypeBedehi_TbDBedehiKosor").HasValueList = True
        Me.GrdInfo_Bedhi.RootTable.Columns("For_TypeBedehi_TbDBedehiKosor").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Selected_Hokm_For_Bedehi, False).DefaultView, "Id_Domain", "Name_Domain")

        Me.GrdInfo_History.RootTable.Columns("For_TypeBedehi_TbDBedehiKosor").HasValueList = True
        Me.GrdInfo_History.RootTable.Columns("For_TypeBedehi_TbDBedehiKosor").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Selected_Hokm_For_Bedehi, False).DefaultView, "Id_Domain", "Name_Domain")


        ' The Type columns of the history and debt grids both take their names from the
        ' _TypeGovahiBedehiKosor domain.
        Me.GrdInfo_History.RootTable.Columns("Type").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._TypeGovahiBedehiKosor, False).DefaultView, "Id_Domain", "Name_Domain")

        Me.GrdInfo_Bedhi.RootTable.Columns("Type").HasValueList = True
        Me.GrdInfo_Bedhi.RootTable.Columns("Type").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._TypeGovahiBedehiKosor, False).DefaultView, "Id_Domain", "Name_Domain")

        ' Loops over item positions from 1 up to one before the position of payment code 508, so
        ' if 508 sits at position 5, items 1 to 4 are set up; each position yields the grid column
        ' names for amount, score and code.
        For i As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._508) - 1

            Dim _field As String = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
            Dim _fi As String = ClsGlobal._GetNamesItem_For_Position(i, "Fi", True)

            Dim _score As String = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
            Dim _fk_value As String = ClsGlobal._GetNamesItem_For_Position(i, "Code", True)

            ' A position is configured only when its Fi name resolves and its code column exists
            ' in the ruling grid; other positions are skipped.
            If Not IsNothing(_fi) AndAlso Not IsNothing(Me.Grdinfo_Hokm.RootTable.Columns(_fk_value)) Then
                Me.Grdinfo_Hokm.RootTable.Columns(_fk_value).HasValueList = True
                Me.Grdinfo_Hokm.RootTable.Columns(_fk_value).ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")

                ' All three columns of item i get captions ending in GetString_Horof(i), so one
                ' item's code, amount and score columns share the same label suffix.
                Me.Grdinfo_Hokm.RootTable.Columns(_fk_value).Caption = "عنوان پرداخت بند " & ClsGlobal.GetString_Horof(i)
                Me.Grdinfo_Hokm.RootTable.Columns(_fi).Caption = "مبلغ بند " & ClsGlobal.GetString_Horof(i)
                Me.Grdinfo_Hokm.RootTable.Columns(_score).Caption = "امتیاز بند " & ClsGlobal.GetString_Horof(i)

            End If

        Next

    End Sub

#End Region
    
End Class
