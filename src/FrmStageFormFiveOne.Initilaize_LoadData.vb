' Sets up the staged form-five-one screen and fills its grids. _Initilaize picks visible tabs and
' buttons from _Type_FormFiveOne and _Form_State. In the _OK state it may also build a serial
' preview in TxtSn from parameter rows and the last stored serial. It then binds the lookup value
' lists and calls _LoadData for levels 1 to 3, or for level 1 alone in other states. Level 1 binds
' GrdInfoHokm and then fills GrdInfoHokmItem from its current row; levels 2 and 3 bind the two
' detail grids and run their calculations when inserting. Every level filters by
' _NSerial_TbHeaderFormFiveOne, so that serial must be set before these calls.
Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run after _Type_FormFiveOne and _Form_State are set, since both decide which tabs and
    ''' buttons show. The value lists are populated before _LoadData, so bound Id_Domain codes
    ''' display as Name_Domain text.
    ''' </summary>
    Public Sub _Initilaize()

        ' Exactly one of the two pages is hidden: the judgment tab for the BedehiKosor type, and
        ' the BedehiKosor tab for every other type.
        If (_Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_BedehiKosor) Then
            TbpHokm.TabVisible = False
        Else
            TbpBedehiKosor.TabVisible = False
            ' Only for the VaghfehKhedmati type does the item grid show the old column set beside
            ' the new one, captioned old judgment and new judgment.
            If (_Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati) Then
                Me.GrdInfoHokmItem.RootTable.ColumnSets("GlsOld").Caption = "حکم قدیم"
                Me.GrdInfoHokmItem.RootTable.ColumnSets("GlsNew").Caption = "حکم جدید"
                Me.GrdInfoHokmItem.RootTable.ColumnSets("GlsOld").Visible = True
            End If
        End If

        ' In insert state the date and serial fields, the RizKosor and FormFiveOne tabs, and the
        ' back button are hidden.
        If (_Form_State = _state._insert) Then
            Me.LblDt.Visible = False
            Me.LblSn.Visible = False
            Me.TxtSn.Visible = False
            Me.TxtDt.Visible = False
            Me.TbpRizKosor.TabVisible = False
            Me.TbpFormFiveOne.TabVisible = False
            Me.BtnBefore.Visible = False
        ElseIf (_Form_State = _state._OK) Then
            Me.BtnNext.Text = "تایید"
            ' The serial preview is built only when this flag converts to 1. Its text is the
            ' parameter 45 value, then the next number, then the parameter 46 value, joined by
            ' slashes. For example, 12, a last serial of 40 and 7 give "12/41/7".
            If (CInt(_Form_Five_One_Show_Sn_Dt_Form) = 1) Then
                Dim _infoSn_Dabirkhane As New ClsTbSnDabirkhaneData.infoTable
                Dim _Tmp_str_1 As String = String.Empty
                Dim _Tmp_str_2 As String = String.Empty

                Me.TxtDt.Text = _CurrentDate

                Dim _infoParameterDabirkhane As New ClsParameter.InfoTable
                _infoParameterDabirkhane._Selection = ClsParameter._Selection.Dabirkhane
                _infoParameterDabirkhane._Id_TbMantaghe = CInt(_CurrentMantaghe)
                ' Reads the Dabirkhane parameter rows for _CurrentMantaghe; the one DataView over
                ' them is re-filtered below by Type_TbPara.
                Dim _tbparameterDabirkhane As ClsParameter = New ClsParameterAccess()._Search(_infoParameterDabirkhane, _TypeDataBase.None, "")
                Dim _dataview_Dabirkhane As New DataView
                _dataview_Dabirkhane.Table = _tbparameterDabirkhane
                _dataview_Dabirkhane.RowFilter = "Type_TbPara=" & 45
                If _dataview_Dabirkhane.Count = 1 Then
                    ' A null or "0" value adds nothing, so no leading slash appears either.
                    If (Not IsDBNull(_dataview_Dabirkhane(0)("Value_TbPara"))) AndAlso (_dataview_Dabirkhane(0)("Value_TbPara") <> "0") Then
                        Me.TxtSn.Text += _dataview_Dabirkhane(0)("Value_TbPara") + "/"
                    End If
                End If

                _infoSn_Dabirkhane._Selection = ClsTbSnDabirkhaneData.Selection.LastSn
                ' The year is the first four characters of _CurrentDate, so the date must begin
                ' with a four-digit year. The search asks for the last serial stored for that
                ' year.
                _infoSn_Dabirkhane._sal = CLng(_CurrentDate.Substring(0, 4))

                Dim _tbsn_Dabirkhane As ClsTbSnDabirkhaneData = New ClsTbSnDabirkhaneAccess()._Search(_infoSn_Dabirkhane)

                ' From here the view holds parameter 43, which gives the number to continue from
                ' when no stored serial exists.
                _dataview_Dabirkhane.RowFilter = "Type_TbPara=" & 43
                If _tbsn_Dabirkhane.Rows.Count = 1 Then
                    If (Not IsDBNull(_tbsn_Dabirkhane.Rows(0).Item("Sn"))) Then
                        ' The next serial is the last stored one plus one; _Str_sn keeps the
                        ' number alone, without the text around it.
                        Me.TxtSn.Text += CStr(_tbsn_Dabirkhane.Rows(0).Item(0) + 1)
                        _Str_sn = _tbsn_Dabirkhane.Rows(0).Item(0) + 1
                    Else
                        If (_dataview_Dabirkhane.Count = 1) Then
                            Me.TxtSn.Text += CStr(_dataview_Dabirkhane(0)("Value_TbPara") + 1)
                            _Str_sn = _dataview_Dabirkhane(0)("Value_TbPara") + 1
                        Else
                            ' With neither a stored serial nor a parameter 43 row, the number part
                            ' is 0.
                            Me.TxtSn.Text += "0"
                            _Str_sn = 0
                        End If
                    End If

                Else
                    ' When no row comes back, the parameter 43 value plus one is used, as for a
                    ' null serial.
                    If (_dataview_Dabirkhane.Count = 1) Then
                        Me.TxtSn.Text += CStr(_dataview_Dabirkhane(0)("Value_TbPara") + 1)
                        _Str_sn = _dataview_Dabirkhane(0)("Value_TbPara") + 1
                    Else
                        Me.TxtSn.Text += "0"
                    End If
                End If

                _dataview_Dabirkhane.RowFilter = "Type_TbPara=" & 46
                If _dataview_Dabirkhane.Count = 1 Then
                    ' The same null-or-"0" rule as above applies to the text after the number.
                    If (Not IsDBNull(_dataview_Dabirkhane(0)("Value_TbPara"))) AndAlso (_dataview_Dabirkhane(0)("Value_TbPara") <> "0") Then
                        Me.TxtSn.Text += "/" + _dataview_Dabirkhane(0)("Value_TbPara")
                    End If
                End If

            End If

            Dim _Tmp_point As New Point(685, 488)
            _Tmp_point = Me.BtnBefore.Location

            Me.TbpHokm.TabVisible = True
            Me.TbpRizKosor.TabVisible = True
            Me.TbpFormFiveOne.TabVisible = True

            ' The form opens on the RizKosor tab in this state.
            Me.TbpRizKosor.Selected = True

            ' These two lines swap the positions of the back and next buttons, using the old back
            ' position saved just above.
            Me.BtnBefore.Location = Me.BtnNext.Location
            Me.BtnNext.Location = _Tmp_point

            ' Editing buttons are disabled here, and they are hidden for every state at the end of
            ' _Initilaize.
            Me.BtnNew.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnRetryHokm.Enabled = Janus.Windows.UI.InheritableBoolean.False

            ' Replaces the caption set at the start of this branch.
            Me.BtnNext.Text = "ثبت و تایید نهایی"
            Me.BtnNext.AutoSize = True

        End If

        'complete ValueList in GrdFiveOne
        Me.GrdinfoFormFiveOne.RootTable.Columns("Code_TbDetailFormFiveOne").ValueList.PopulateValueList(New ClsDomain(_Enum._Item_FormFiveOne, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.GrdInfoHokmItem.RootTable.Columns("Sharh_TbItemHokm").ValueList.PopulateValueList(New ClsDomain(_Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.GrdInfoHokm.RootTable.Columns("State").ValueList.PopulateValueList(New ClsDomain(_Enum._StateHokm, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.GrdInfoHokm.RootTable.Columns("TypeHokm").ValueList.PopulateValueList(New ClsDomain(_Enum._TypeHokm, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.GrdInfoRizKosor.RootTable.Columns("Month_TbRizKosor").ValueList.PopulateValueList(New ClsDomain(_Enum._Month_Shamsi, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.GrdinfoFormFiveOne.RootTable.Columns("Month_TbDetailFormFiveOne").ValueList.PopulateValueList(New ClsDomain(_Enum._Month_Shamsi, False).DefaultView, "Id_Domain", "Name_Domain")

        ' The _None and _OK states load all three levels; other states load only the judgment grid
        ' here.
        If _Form_State = _state._None Or _Form_State = _state._OK Then

            For _var_Level As Integer = 1 To 3

                _LoadData(_var_Level)

            Next
        Else
            _LoadData(1)
        End If

        Me.BtnCalcRetry.Visible = Janus.Windows.UI.InheritableBoolean.False
        Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.False
        Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.False
        Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.False
        Me.BtnRetryHokm.Visible = Janus.Windows.UI.InheritableBoolean.False

    End Sub

    ''' <summary>
    ''' Shows the items of the judgment selected in GrdInfoHokm, sorted by CodePardakht. When there
    ''' is no current row, the item grid keeps its previous source.
    ''' </summary>
    Public Sub _LoadData_SelectedHokmItem()
        If Not IsNothing(Me.GrdInfoHokm.CurrentRow) Then
            Dim _infoItemHokm As New ClsTbItemHokm.InfoTable
            _infoItemHokm._ID_TbHokm = IIf(IsNothing(Me.GrdInfoHokm.CurrentRow), -1, Me.GrdInfoHokm.CurrentRow.Cells("Id_TbHokms").Value)
            Dim _dataviewItemHokm As New DataView
            ' -1 stands for no judgment; in that case an empty item table is bound instead of
            ' running a search.
            If _infoItemHokm._ID_TbHokm <> -1 Then
                _dataviewItemHokm.Table = New ClsTbItemHokmAccess()._Search(_infoItemHokm, _TypeDataBase.None, "", Nothing)
                _dataviewItemHokm.Sort = "CodePardakht"
                Me.GrdInfoHokmItem.DataSource = _dataviewItemHokm
            Else
                Me.GrdInfoHokmItem.DataSource = New ClsTbItemHokm().DefaultView
            End If

        End If
    End Sub

    ''' <summary>
    ''' Level 1 fills the judgments, level 2 the RizKosor rows and level 3 the detail rows; any
    ''' other level does nothing.
    ''' </summary>
    Public Sub _LoadData(ByVal _var_Level As Integer)

        Select Case _var_Level

            Case 1

                Dim _info_join As New ClsTbConnect_HeaderFormFiveOne_HokmsView.InfoTable
                Dim _tb_join As ClsTbConnect_HeaderFormFiveOne_HokmsView

                Dim _Hokmview As ClsTbHokmsFormFiveOneView
                Dim _infoHokm_View As ClsTbHokmsFormFiveOneView.InfoTable

                _info_join._ID_TbHeaderFormFiveOne = Me._NSerial_TbHeaderFormFiveOne
                ' Only links with state 1 are read.
                _info_join._State = 1


                _tb_join = New ClsTbConnect_HeaderFormFiveOne_HokmsAccess().Search_ClsTbConnect_HeaderFormFiveOne_HokmsView(_info_join, Nothing, True)

                ' When the header has no linked judgments and the state is neither _None nor _OK,
                ' the person's judgments in the _New state are searched instead. That search uses
                ' the dates in TxtDtStart and TxtDtEnd.
                If (_tb_join.Rows.Count = 0 And Not _Form_State = _state._None) And Not _Form_State = _state._OK Then


                    _infoHokm_View = New ClsTbHokmsFormFiveOneView.InfoTable()
                    _infoHokm_View._DtStart = Me.TxtDtStart.Text
                    _infoHokm_View._DtEnd = Me.TxtDtEnd.Text
                    _infoHokm_View._Id_TbPrs = _Nserial_TbPrs
                    _infoHokm_View._State = _StateHokm._New
                    _infoHokm_View._Selection = ClsTbHokmsFormFiveOneView.Selection._For_Current_Vaghfe_Holm

                    _Hokmview = New ClsTbHokmsAccess()._Search_ClsTbHokmsFormFiveOneView(_infoHokm_View, Nothing, True)

                    Me.GrdInfoHokm.DataSource = _Hokmview
                Else
                    Me.GrdInfoHokm.DataSource = _tb_join
                End If
                Me.GrdInfoHokm.Refresh()
                ' Called after binding, so the item grid follows the current row of the newly
                ' bound source.
                _LoadData_SelectedHokmItem()

            Case 2

                Dim _tb_RizKosor As ClsTbRizKosorData
                Dim _infoRizKosor As New ClsTbRizKosorData.InfoTable

                _infoRizKosor._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne

                _tb_RizKosor = New ClsTbRizKosorAccess().Search_ClsTbRizKosorData(_infoRizKosor)

                Me.GrdInfoRizKosor.DataSource = _tb_RizKosor.DefaultView
                ' In insert state the debt calculation runs after the grid is bound, with Nothing
                ' as its argument.
                If (_Form_State = _state._insert) Then
                    _Calc_Bedehi_Kosor(Nothing)
                End If

            Case 3

                Dim _tb_Detail_FormFiveOne As ClsTbDetailFormFiveOneData
                Dim _infoDetailFormFiveOne As New ClsTbDetailFormFiveOneData.InfoTable

                _infoDetailFormFiveOne._ID_TbHeaderFormFiveOne = _NSerial_TbHeaderFormFiveOne

                _tb_Detail_FormFiveOne = New ClsTbDetailFormFiveOneAccess()._Search_ClsTbDetailFormFiveOneData(_infoDetailFormFiveOne)
                Me.GrdinfoFormFiveOne.DataSource = _tb_Detail_FormFiveOne.DefaultView
                ' As with level 2, the detail calculation runs only in insert state and only after
                ' binding.
                If (_Form_State = _state._insert) Then
                    _Calc_FormFiveOne_Detail(Nothing)
                End If

        End Select

    End Sub

End Class
