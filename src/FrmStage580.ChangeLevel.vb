' Sets up the tabbed wizard on FrmStage580 for the current form state, form type and case kind.
' This decides which tab pages are visible and selected, whether BtnBefore and BtnNext show, what
' BtnNext reads, and which LoadData indexes are loaded. When _Form_State is _None or _OK, the
' layout comes from _Var_Type_For_Form and _Var_TypeBazneshastegi alone. Any other state is
' treated as navigation: _Var_One is compared with the Name of the page being left and _Var_Two
' with the Name of the target page. Some branches query the H580 header table, the Hokm or detail
' view, or the person record, and choose the layout from the rows returned.
Imports Janus.Windows.GridEX
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region "Propraty!"
#End Region

    ''' <summary>
    ''' _Var_One and _Var_Two are read only in the Case Else branch, and only as TabPage Name
    ''' strings; in the _None and _OK states they are ignored, so callers may pass anything there.
    ''' </summary>
    Sub ChangeLevel(ByVal _Var_One As String, ByVal _Var_Two As String)

        ' BtnEdit and BtnDelete are re-enabled on every call before any branch runs, so code that
        ' wants them disabled has to act after this method returns.
        BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
        BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True

        ' _None and _OK build a complete layout from the form type in one pass. Every other state
        ' value goes to the navigation branch at Case Else.
        Select Case Me._Form_State

            Case ClsGlobal._state._None
                ' In the _None state both wizard buttons are hidden and BtnCancel gets a new
                ' caption, so BtnCancel is the only navigation button left visible.
                BtnBefore.Visible = False
                BtnNext.Visible = False
                BtnCancel.Text = "بستن فرم"

                ' Three form types are handled. For any other value of _Var_Type_For_Form, no tab
                ' changes here and only CmdMng is cleared below.
                If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then

                    ' A case kind not listed here leaves every tab page as it already was.
                    Select Case _Var_TypeBazneshastegi

                        Case ClsGlobal._TypeBazneshastegi._Bazneshastegi
                            ' Only TbpThree is hidden. TbpOne, TbpTwo and TbpInfo keep whatever
                            ' visibility they had before the call.
                            TbpThree.TabVisible = False

                        Case ClsGlobal._TypeBazneshastegi._Fot

                            ' _rslt is filled by one of the two searches below. Both are keyed on
                            ' the header serial _Nserial_TbH580 and select by header.
                            Dim _Infotable As ClsHokm.InfoTable
                            Dim _DataAccess As ClsHokmAccess
                            Dim _rslt As ClsHokm

                            ' When input comes by payment code, the detail view is searched
                            ' instead of the Hokm table. Its result is converted to ClsHokm so the
                            ' single row check below serves both sources.
                            If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                                Dim _InfoTbl As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable
                                Dim _DA As New ClsTbDetailHokm580Access
                                Dim _RslTblDetail580 As ClsTbDetailHokm580_MatchBy_ClsHokmView
                                _InfoTbl._ID_TbH580 = Me._Nserial_TbH580
                                _InfoTbl._selected_TbHeaderHokm580 = ClsGlobal._Selection._By_Header
                                _RslTblDetail580 = _DA._Search_ClsTbDetailHokm580Veiw(_InfoTbl)
                                _rslt = CType(CObj(_RslTblDetail580), ClsHokm)
                            Else
                                _Infotable = New ClsHokm.InfoTable
                                _DataAccess = New ClsHokmAccess
                                _Infotable._ID_TbH580 = Me._Nserial_TbH580
                                _Infotable._selected = ClsGlobal._Selection._By_Header
                                ' The form type is passed to the Hokm search as its integer value.
                                _Infotable._Type_For_Form_Hokm = CInt(_Var_Type_For_Form)
                                _rslt = _DataAccess._Search(_Infotable, Nothing, ClsGlobal._TypeDataBase.None, "")
                            End If

                            ' If no row matches the header, TbpOne and TbpTwo are hidden and
                            ' TbpThree and TbpInfo are left unchanged. If there are rows, nothing
                            ' is changed.
                            If _rslt.Rows.Count = 0 Then
                                Me.TbpTwo.TabVisible = False
                                Me.TbpOne.TabVisible = False
                            End If

                        ' For the _Change kind, TbpOne and TbpTwo are hidden without any query.
                        Case ClsGlobal._TypeBazneshastegi._Change
                            Me.TbpTwo.TabVisible = False
                            Me.TbpOne.TabVisible = False
                    End Select
                ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Then
                    ' For _BedehiKosor, GrpSanavat is hidden and only TbpOne and TbpTwo are shown.
                    ' LoadData then runs for indexes 0 through 4, each with True.
                    GrpSanavat.Visible = False
                    Me.TbpOne.TabVisible = True
                    Me.TbpTwo.TabVisible = True
                    Me.TbpThree.TabVisible = False
                    Me.TbpInfo.TabVisible = False
                    For i As Integer = 0 To 4
                        LoadData(i, True)
                    Next
                ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then
                    ' This differs from _BedehiKosor in two ways: TbpOne is hidden, and the loop
                    ' starts at 1, so LoadData index 0 is never loaded for this type.
                    Me.TbpOne.TabVisible = False
                    Me.TbpTwo.TabVisible = True
                    Me.TbpThree.TabVisible = False
                    Me.TbpInfo.TabVisible = False
                    For i As Integer = 1 To 4
                        LoadData(i, True)
                    Next
                End If

                ' This runs after every form-type branch in the _None state, leaving CmdMng with
                ' an empty command collection.
                CmdMng.Commands.Clear()

            ' In the _OK state, BtnNext gets its final-step caption, CntMnu is emptied, BtnBefore
            ' is hidden and TbpInfo is shown. TbpOne is selected before the per-type branch runs.
            Case ClsGlobal._state._OK
                BtnNext.Text = "تاييد"
                Me.CntMnu.Commands.Clear()
                Me.BtnBefore.Visible = False
                Me.TbpInfo.TabVisible = True
                Me.TbpOne.Selected = True
                If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then

                    Select Case _Var_TypeBazneshastegi

                        Case ClsGlobal._TypeBazneshastegi._Bazneshastegi
                            Me.TbpOne.TabVisible = True
                            Me.TbpTwo.TabVisible = True
                            Me.TbpThree.TabVisible = False
                            ' This loads indexes 0 to 4 with True, the same set as _BedehiKosor;
                            ' TbpThree stays hidden for this kind.
                            For i As Integer = 0 To 4
                                LoadData(i, True)
                            Next
                            ' Each direct child control of TbpInfo is disabled. In WinForms a
                            ' disabled container also disables the controls inside it.
                            For Each ctl As Control In Me.TbpInfo.Controls
                                ctl.Enabled = False
                            Next
                        Case ClsGlobal._TypeBazneshastegi._Fot
                            Dim dv As New DataView
                            Dim _InfoTable580 As New ClsTbH580Data.InfoTable
                            Dim _DataAccess580 As New ClsTbH580Access
                            _InfoTable580._ID_TbPrs = CStr(Me._Nserial)
                            ' This fetches the person's H580 headers by _Nserial and keeps only
                            ' rows with Type_TbH580 equal to 1 and Status_TbH580 equal to 1.
                            ' CStr(1) yields "1", so the filter text is "Type_TbH580=1  and
                            ' Status_TbH580=1".
                            dv.Table = _DataAccess580._Search(_InfoTable580, Nothing, ClsGlobal._TypeDataBase.None, "")
                            dv.RowFilter = "Type_TbH580=" & CStr(1) & _
                            "  and Status_TbH580=" & CStr(1)
                            ' If any header passes the filter, only index 5 is loaded and TbpThree
                            ' is the only page shown besides TbpInfo.
                            If dv.Count <> 0 Then
                                LoadData(5, True)
                                Me.TbpTwo.TabVisible = False
                                Me.TbpOne.TabVisible = False
                                Me.TbpThree.TabVisible = True
                            Else
                                ' With no such header, the StateBaz column of the first person row
                                ' returned by the search decides the layout.
                                Dim _DA As New ClsPrsAccess
                                Dim _rslt As ClsPrs
                                Dim _infotbl As New ClsPrs.InfoTable
                                _infotbl._ID_TbPrs = CStr(Me._Nserial)
                                _rslt = _DA._Search(_infotbl, ClsGlobal._TypeDataBase.None, "")
                                If Not IsDBNull(_rslt.Rows(0)("StateBaz")) Then
                                    ' StateBaz 2 or 3 gives the same pages as a matching header:
                                    ' TbpThree plus a disabled TbpInfo, with only index 5 loaded.
                                    ' Any other non-null value shows all four pages and loads
                                    ' indexes 0 through 5.
                                    If CInt(_rslt.Rows(0)("StateBaz")) = 2 Or CInt(_rslt.Rows(0)("StateBaz")) = 3 Then
                                        Me.TbpOne.TabVisible = False
                                        Me.TbpTwo.TabVisible = False
                                        Me.TbpThree.TabVisible = True
                                        Me.TbpInfo.TabVisible = True
                                        For Each ctl As Control In Me.TbpInfo.Controls
                                            ctl.Enabled = False
                                        Next
                                        LoadData(5, True)
                                    Else
                                        Me.TbpOne.TabVisible = True
                                        Me.TbpTwo.TabVisible = True
                                        Me.TbpThree.TabVisible = True
                                        For i As Integer = 0 To 5
                                            LoadData(i, True)
                                        Next
                                        For Each ctl As Control In Me.TbpInfo.Controls
                                            ctl.Enabled = False
                                        Next
                                    End If
                                Else
                                    ' A null StateBaz also gives the full layout, but TbpInfo
                                    ' becomes the selected page instead of TbpOne.
                                    Me.TbpInfo.TabVisible = True
                                    Me.TbpOne.TabVisible = True
                                    Me.TbpTwo.TabVisible = True
                                    Me.TbpThree.TabVisible = True
                                    Me.TbpInfo.Selected = True
                                    ' Indexes 0 to 5 are all loaded with True; index 5 is the set
                                    ' TbpThree relies on in the other branches.
                                    For i As Integer = 0 To 5
                                        LoadData(i, True)
                                    Next
                                    For Each ctl As Control In Me.TbpInfo.Controls
                                        ctl.Enabled = False
                                    Next
                                End If
                            End If
                        ' For the _Change kind, only TbpInfo and TbpThree stay visible and only
                        ' index 5 is loaded. BtnBefore is hidden again even though it was already
                        ' hidden above.
                        Case ClsGlobal._TypeBazneshastegi._Change
                            Me.TbpInfo.TabVisible = True
                            Me.TbpOne.TabVisible = False
                            Me.TbpTwo.TabVisible = False
                            Me.TbpThree.TabVisible = True
                            Me.TbpOne.Selected = True
                            LoadData(5, True)
                            Me.BtnBefore.Visible = False
                    End Select
                ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Then
                    GrpSanavat.Visible = False
                    Me.TbpOne.TabVisible = True
                    Me.TbpTwo.TabVisible = True
                    Me.TbpThree.TabVisible = False
                    Me.TbpInfo.TabVisible = False
                    For i As Integer = 0 To 4
                        LoadData(i, True)
                    Next
                ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then
                    Me.TbpOne.TabVisible = False
                    Me.TbpTwo.TabVisible = True
                    Me.TbpThree.TabVisible = False
                    Me.TbpInfo.TabVisible = False
                    For i As Integer = 1 To 4
                        LoadData(i, True)
                    Next
                End If

            ' Navigation: _Var_One is the page being left and _Var_Two the target page, both
            ' matched against TabPage Name. A pair not listed changes nothing except the button
            ' enabling at the top of the method.
            Case Else
                Select Case _Var_One
                    Case Me.TbpOther.Name
                        ' From TbpOther, only a move to TbpTwo is handled.
                        Select Case _Var_Two
                            Case Me.TbpTwo.Name
                                Me.TbpTwo.TabVisible = True
                                Me.TbpInfo.TabVisible = False
                                Me.TbpTwo.Selected = True
                                Me.TbpOther.TabVisible = False
                                Me.BtnBefore.Visible = True
                                For i As Integer = 1 To 4
                                    ' Only index 1 gets True; the others get False. For example, i
                                    ' = 1 calls LoadData(1, True) and i = 3 calls LoadData(3,
                                    ' False).
                                    LoadData(i, If(i = 1, True, False))
                                Next
                                ' Here _Set_Period runs unconditionally, unlike the move from
                                ' TbpInfo to TbpTwo, which first checks the grid record counts.
                                Call _Set_Period()
                                BtnNext.Text = "مرحله بعد"
                        End Select

                    Case Me.TbpInfo.Name
                        ' BtnBefore starts hidden for every move out of TbpInfo; each target that
                        ' allows going back shows it again.
                        Me.BtnBefore.Visible = False
                        Select Case _Var_Two
                            Case Me.TbpOther.Name
                                Me.TbpOther.TabVisible = True
                                Me.TbpInfo.TabVisible = False
                                Me.TbpOther.Selected = True
                                ' _LoadData_Takafol(False) is called after TbpOther has been shown
                                ' and selected, and BtnBefore is then shown so the user can
                                ' return.
                                Me._LoadData_Takafol(False)
                                Me.BtnBefore.Visible = True
                                BtnNext.Text = "مرحله بعد"
                            Case Me.TbpTwo.Name
                                Me.TbpTwo.TabVisible = True
                                Me.TbpInfo.TabVisible = False
                                Me.TbpTwo.Selected = True
                                Me.TbpOther.TabVisible = False
                                Me.BtnBefore.Visible = True
                                For i As Integer = 1 To 4
                                    LoadData(i, If(i = 1, True, False))
                                Next
                                ' _Set_Period runs only if at least one of the four info grids has
                                ' records. If all four are empty, it is skipped. Or evaluates all
                                ' four counts.
                                If grdInfoOne.RecordCount <> 0 Or GrdinfoTwo.RecordCount <> 0 Or GrdinfoThree.RecordCount <> 0 Or GrdinfoFour.RecordCount <> 0 Then
                                    Call _Set_Period()
                                End If
                                BtnNext.Text = "مرحله بعد"
                            ' A move to TbpOne only shows BtnBefore; tab visibility and selection
                            ' are not changed here.
                            Case Me.TbpOne.Name
                                Me.BtnBefore.Visible = True
                            Case Me.TbpThree.Name
                                Me.TbpThree.TabVisible = True
                                Me.BtnBefore.Visible = True
                                Me.TbpThree.Selected = True
                                Me.TbpInfo.TabVisible = False
                                ' Only index 5 is loaded for TbpThree, and BtnNext gets the
                                ' final-step caption because this is the last page.
                                LoadData(5, True)
                                BtnNext.Text = "تاييد"
                            ' Any other target name, including an unknown one, rebuilds the layout
                            ' from the form type in the same way the _OK state does, but with
                            ' different page choices.
                            Case Else

                                If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then
                                    Select Case _Var_TypeBazneshastegi
                                        Case ClsGlobal._TypeBazneshastegi._Fot
                                            Dim dv As New DataView
                                            Dim _InfoTable580 As New ClsTbH580Data.InfoTable
                                            Dim _DataAccess580 As New ClsTbH580Access
                                            _InfoTable580._ID_TbPrs = CStr(Me._Nserial)
                                            ' This is the same header search and Type/Status
                                            ' filter as in the _OK state.
                                            dv.Table = _DataAccess580._Search(_InfoTable580, Nothing, ClsGlobal._TypeDataBase.None, "")
                                            dv.RowFilter = "Type_TbH580=" & CStr(1) & _
                                            "  and Status_TbH580=" & CStr(1)
                                            If dv.Count <> 0 Then
                                                LoadData(5, True)
                                                Me.TbpInfo.TabVisible = True
                                                Me.TbpTwo.TabVisible = False
                                                Me.TbpOne.TabVisible = False
                                                Me.TbpThree.TabVisible = False
                                                Me.TbpInfo.Selected = True
                                            Else
                                                Dim _DA As New ClsPrsAccess
                                                Dim _rslt As ClsPrs
                                                Dim _infotbl As New ClsPrs.InfoTable
                                                _infotbl._ID_TbPrs = CStr(Me._Nserial)
                                                _rslt = _DA._Search(_infotbl, ClsGlobal._TypeDataBase.None, "")
                                                ' StateBaz decides only what is loaded: 2 or 3 loads
                                                ' index 5, any other value loads 0 to 5, and null
                                                ' loads nothing. All three branches show TbpInfo
                                                ' alone.
                                                If Not IsDBNull(_rslt.Rows(0)("StateBaz")) Then
                                                    If CInt(_rslt.Rows(0)("StateBaz")) = 2 Or CInt(_rslt.Rows(0)("StateBaz")) = 3 Then
                                                        Me.TbpInfo.TabVisible = True
                                                        Me.TbpOne.TabVisible = False
                                                        Me.TbpTwo.TabVisible = False
                                                        Me.TbpThree.TabVisible = False
                                                        Me.TbpInfo.Selected = True
                                                        LoadData(5, True)
                                                    Else
                                                        Me.TbpInfo.TabVisible = True
                                                        Me.TbpOne.TabVisible = False
                                                        Me.TbpTwo.TabVisible = False
                                                        Me.TbpThree.TabVisible = False
                                                        Me.TbpInfo.Selected = True
                                                        For i As Integer = 0 To 5
                                                            LoadData(i, True)
                                                        Next


                                                    End If
                                                Else
                                                    Me.TbpInfo.TabVisible = True
                                                    Me.TbpOne.TabVisible = False
                                                    Me.TbpTwo.TabVisible = False
                                                    Me.TbpThree.TabVisible = False
                                                    Me.TbpInfo.Selected = True
                                                End If
                                            End If

                                            ' Whatever branch ran above, the _Fot case ends with
                                            ' TbpInfo alone visible and selected and BtnBefore
                                            ' hidden; the branches above differ only in their
                                            ' LoadData calls.
                                            Me.TbpInfo.TabVisible = True
                                            Me.TbpInfo.Selected = True
                                            Me.TbpTwo.TabVisible = False
                                            Me.TbpThree.TabVisible = False
                                            Me.TbpOne.TabVisible = False
                                            Me.BtnBefore.Visible = False
                                        ' Every kind other than _Fot shows TbpInfo only and also
                                        ' hides TbpOther, which the _Fot path leaves unchanged.
                                        Case Else
                                            Me.TbpInfo.TabVisible = True
                                            Me.TbpInfo.Selected = True
                                            Me.TbpTwo.TabVisible = False
                                            Me.TbpThree.TabVisible = False
                                            Me.TbpOne.TabVisible = False
                                            Me.BtnBefore.Visible = False
                                            Me.TbpOther.TabVisible = False
                                    End Select
                                ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Then
                                    ' For _BedehiKosor, the target is TbpTwo alone; TbpOther is
                                    ' hidden as well, and LoadData runs for indexes 0 to 4.
                                    Me.TbpInfo.TabVisible = False
                                    Me.TbpOne.TabVisible = False
                                    Me.TbpTwo.TabVisible = True
                                    Me.TbpThree.TabVisible = False
                                    Me.TbpOther.TabVisible = False
                                    Me.TbpTwo.Selected = True
                                    For i As Integer = 0 To 4
                                        LoadData(i, True)
                                    Next
                                ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then
                                    Me.TbpInfo.TabVisible = False
                                    Me.TbpOne.TabVisible = False
                                    Me.TbpTwo.TabVisible = True
                                    Me.TbpThree.TabVisible = False
                                    Me.TbpOther.TabVisible = False
                                    Me.TbpTwo.Selected = True
                                    ' Index 0 is skipped, as in every other _MoafiatAzKosor
                                    ' branch.
                                    For i As Integer = 1 To 4
                                        LoadData(i, True)
                                    Next

                                End If

                        End Select
                    ' From TbpTwo, the handled targets are TbpOne, TbpTwo itself and TbpInfo;
                    ' TbpThree is listed but changes nothing.
                    Case Me.TbpTwo.Name
                        Select Case _Var_Two

                            Case Me.TbpOne.Name
                                ' grdinfo receives focus before the tab pages change.
                                Me.grdinfo.Focus()
                                ' In form 580, _Bazneshastegi and _Fot each get their own BtnNext
                                ' caption, and any other kind leaves the caption unchanged. Other
                                ' form types get the final-step caption and show BtnBefore.
                                If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then
                                    Select Case _Var_TypeBazneshastegi
                                        Case ClsGlobal._TypeBazneshastegi._Bazneshastegi
                                            BtnNext.Text = "تاييد"
                                        Case ClsGlobal._TypeBazneshastegi._Fot
                                            BtnNext.Text = "مرحله بعد"

                                    End Select
                                Else

                                    BtnNext.Text = "تاييد"
                                    Me.BtnBefore.Visible = True
                                End If

                                Me.TbpOne.TabVisible = True
                                Me.TbpInfo.TabVisible = False
                                Me.TbpTwo.TabVisible = False
                                Me.TbpThree.TabVisible = False
                                Me.TbpOne.Selected = True
                                ' NumSanavat, NumMah and NumRoz are reset to 0 each time TbpOne is
                                ' entered from TbpTwo, before LoadData(0, True) runs.
                                Me.NumSanavat.Value = 0
                                Me.NumMah.Value = 0
                                Me.NumRoz.Value = 0
                                LoadData(0, True)

                            ' Re-entering TbpTwo hides the other numbered pages. Nothing is loaded
                            ' here.
                            Case Me.TbpTwo.Name
                                Me.TbpTwo.TabVisible = True
                                Me.TbpTwo.Selected = True
                                Me.TbpInfo.TabVisible = False
                                Me.TbpOne.TabVisible = False
                                Me.TbpThree.TabVisible = False
                                ' For _BedehiKosor and _MoafiatAzKosor, BtnBefore is hidden on
                                ' TbpTwo; for form 580 it keeps its current visibility.
                                If ((_Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor) Or (_Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor)) Then
                                    Me.BtnBefore.Visible = False
                                End If
                                ' GrdinfoFour is visible only for _MoafiatAzKosor; the If
                                ' expression yields exactly the result of the comparison.
                                GrdinfoFour.Visible = If(_Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor, True, False)

                            Case Me.TbpThree.Name

                            ' Going from TbpTwo to TbpInfo gives the same layout as the form-580
                            ' default branch, except that TbpOther is not touched.
                            Case Me.TbpInfo.Name
                                Me.TbpInfo.TabVisible = True
                                Me.TbpInfo.Selected = True
                                Me.TbpTwo.TabVisible = False
                                Me.TbpThree.TabVisible = False
                                Me.TbpOne.TabVisible = False
                                Me.BtnBefore.Visible = False

                        End Select
                    ' Leaving TbpThree is not handled, so nothing changes for any target.
                    Case Me.TbpThree.Name

                    ' From TbpOne, only a move to TbpThree is handled. It swaps TbpOne for
                    ' TbpThree and sets BtnNext's caption, leaving TbpInfo, TbpTwo and BtnBefore
                    ' as they were.
                    Case Me.TbpOne.Name
                        Select Case _Var_Two
                            Case Me.TbpThree.Name
                                Me.TbpThree.TabVisible = True
                                Me.TbpOne.TabVisible = False
                                Me.TbpThree.Selected = True
                                BtnNext.Text = "تایید"
                        End Select
                End Select
        End Select

    End Sub
End Class
