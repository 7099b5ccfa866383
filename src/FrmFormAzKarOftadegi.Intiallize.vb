' Prepares this personnel form and packs it for saving. _Intiallize binds the post combos and
' three parameter combos (each with an extra -1 row), then uses _Form_State to either load the
' rule-item grid through _LoadData_Hokm or hide grid columns. _LoadData_Hokm binds the grid for
' the current header serial, retries through BtnReload_Click when it comes back empty, and copies
' the grid total into TxtHoghogh. The shared _Fill_infoClsTbHFormAzKarOftadegiData then reads the
' form's serial fields, controls and grid total into an InfoTable, so it expects the combos and
' grid to have been filled first.
Partial Public Class FrmFormAzKarOftadegi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the record from the given form instance rather than Me, so any code holding a form
    ''' can call it. Each numeric and lookup field it copies has its matching _Update_ flag set to
    ''' _Yes.
    ''' </summary>
    Public Shared Function _Fill_infoClsTbHFormAzKarOftadegiData(
                                    ByVal _Var_FrmFormAzKarOftadegi As FrmFormAzKarOftadegi) _
                                            As ClsTbHFormAzKarOftadegiData.InfoTable
        Dim _Info As New ClsTbHFormAzKarOftadegiData.InfoTable
        With _Info
            ._ID_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi
            ._ID_TbPrs = CStr(_Var_FrmFormAzKarOftadegi._Nserial_Prs)
            ._Status_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi._Status
            ._Address_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtAddress.Text
            ._BedonHoghogh_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumBedonHoghogh.Value
            ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._Cmeli_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtCmeli.Text
            ._Code_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtCode.Text
            ._DayKhedmat_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumDay.Value
            ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._DtBimari_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtDtBimari.Text
            ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._DtBorn_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtDtBorn.Text
            ._DtEjra_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi._DtEjra
            ._DtForm_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtDt.Text
            ._DtEjra_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi._DtEjra
            ' Register date, region and user come from ClsGlobal's current session values, not
            ' from the form.
            ._DtRegister_TbHFormAzKarOftadegi = ClsGlobal._CurrentDate
            ._Estehghaghi_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumEstehghaghi.Value
            ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._Estelagi_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumEstelagi.Value
            ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._Family_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtFamily.Text
            ._ID_Mantaghe_TbHFormAzKarOftadegi = CInt(ClsGlobal._CurrentMantaghe)
            ._ID_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi
            ._ID_TbPrs = CStr(_Var_FrmFormAzKarOftadegi._Nserial_Prs)
            ._ID_TbUser_TbHFormAzKarOftadegi = ClsGlobal._CurrentUser
            ._MonthKhedmat_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumMonth.Value
            ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._Name_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtName.Text
            ._Name_TypeBimari_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtTypeBimari.Text.Trim
            ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtNazarMahalKhedmat.Text.Trim
            ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtNazarShora.Text.Trim
            ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ._NFather_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.TxtNFather.Text
            ._ID_TbPost = CLng(_Var_FrmFormAzKarOftadegi.CmbCodePost.SelectedValue)
            ._NamePost_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.CmbNamePost.Text
            ' Only this text field goes through ClsGlobal._FixFarsi_Hokm before it is stored; the
            ' other text boxes are copied as typed or trimmed.
            ._ShSh_TbHFormAzKarOftadegi = ClsGlobal._FixFarsi_Hokm(_Var_FrmFormAzKarOftadegi.TxtShSh.Text)
            ' Any state other than RdoMotahel checked, including neither radio checked, stores
            ' mojarrad. IIf returns Object, hence the CInt.
            ._StatusTaahol_TbHFormAzKarOftadegi = CInt(IIf(_Var_FrmFormAzKarOftadegi.RdoMotahel.Checked, ClsGlobal._Taahol.Moteaahel, ClsGlobal._Taahol.mojarrad))
            ' This value from TxtHoghogh is a fallback; it is overwritten below whenever the grid
            ' reports a total row.
            ._SumHokm_TbHFormAzKarOftadegi = CLng(_Var_FrmFormAzKarOftadegi.TxtHoghogh.Value)
            ._TedadOlad_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumTedadOlad.Value
            ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ' Same pattern: Rdo79 checked gives _79, anything else gives _80.
            ._TypeMade_TbHFormAzKarOftadegi = CInt(IIf(_Var_FrmFormAzKarOftadegi.Rdo79.Checked, ClsGlobal._Type_FormAzkarOftadegi._79, ClsGlobal._Type_FormAzkarOftadegi._80))
            ._YearKhedmat_TbHFormAzKarOftadegi = _Var_FrmFormAzKarOftadegi.NumYear.Value
            ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            ' If the user picked the extra row added in _Intiallize, the stored id is -1 and the
            ' matching Txt field above carries the text instead.
            ._TypeBimari_TbHFormAzKarOftadegi = CLng(_Var_FrmFormAzKarOftadegi.CmbTypeBimari.SelectedValue)
            ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = CLng(_Var_FrmFormAzKarOftadegi.CmbNazarMahalKhedmat.SelectedValue)
            ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi = CLng(_Var_FrmFormAzKarOftadegi.CmbNazarShora.SelectedValue)
            ' Without a total row the record keeps the TxtHoghogh value and _Update_SumHokm is
            ' left as the InfoTable default.
            If Not IsNothing(_Var_FrmFormAzKarOftadegi.GrdInfo_Hokm.GetTotalRow) Then
                Dim _row_BuilderRowHokm As Janus.Windows.GridEX.GridEXRow = _Var_FrmFormAzKarOftadegi.GrdInfo_Hokm.GetTotalRow()
                ' A DBNull grid total is stored as 0. For example, a grid whose FiNew cells are
                ' all empty yields SumHokm 0 rather than failing in CLng.
                ._SumHokm_TbHFormAzKarOftadegi = CLng(IIf(IsDBNull(_row_BuilderRowHokm.Cells("FiNew_TbItemHokmFormAzKarOftadegi").Value), 0, _row_BuilderRowHokm.Cells("FiNew_TbItemHokmFormAzKarOftadegi").Value))
                ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
            End If
        End With
        Return _Info
    End Function
    ''' <summary>
    ''' Must run before the form is used: it fills every lookup that
    ''' _Fill_infoClsTbHFormAzKarOftadegiData later reads through SelectedValue.
    ''' </summary>
    Sub _Intiallize()
        ' The payment-description column shows names from the CodePardakht domain while the grid
        ' cells hold Id_Domain values.
        Me.GrdInfo_Hokm.RootTable.Columns("SharhePardakht_TbItemHokmFormAzKarOftadegi").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")

        Dim _Info As misarel.ClsTbPostData.InfoTable
        Dim _View As misarel.ClsTbPostData
        _Info = New misarel.ClsTbPostData.InfoTable
        _View = New misarel.ClsTbPostAccess()._Search_ClsTbPostData(_Info, misarel.ClsGlobal._TypeDataBase.None, "")

        ' Both post combos are bound to the same _View with ID_TbPost as value. The code combo
        ' supplies the stored id and the name combo supplies the stored name text.
        Me.CmbCodePost.DataSource = _View
        Me.CmbCodePost.ValueMember = "ID_TbPost"
        Me.CmbCodePost.DisplayMember = "Code_TbPost"

        Me.CmbNamePost.DataSource = _View
        Me.CmbNamePost.ValueMember = "ID_TbPost"
        Me.CmbNamePost.DisplayMember = "Name_TbPost"

        Dim _InfoPar As New ClsParameter.InfoTable
        With _InfoPar
            Dim _DataView_NazarShora As ClsParameter
            Dim _DataView_NazarMahalKhedmat As ClsParameter
            Dim _DataView_TypeBimari As ClsParameter
            Dim _row As DataRow
            ' One _InfoPar is reused for all three searches; only _Type_TbPara changes between
            ' them, so each search must finish before the type is changed.
            ._Type_TbPara = 232
            _DataView_TypeBimari = New misarel.ClsParameterAccess()._Search(_InfoPar, ClsGlobal._TypeDataBase.None, "")
            _row = _DataView_TypeBimari.NewRow()
            ' The extra row is given Id -1 and is appended after the searched rows. It lets the
            ' user choose free entry, which is then typed into the paired Txt box.
            _row("Id_TbPara") = -1
            _row("Value_TbPara") = "اطلاعات توسط کاربر وارد می شود"
            _DataView_TypeBimari.Rows.Add(_row)
            Me.CmbTypeBimari.DataSource = _DataView_TypeBimari
            Me.CmbTypeBimari.ValueMember = "Id_TbPara"
            Me.CmbTypeBimari.DisplayMember = "Value_TbPara"

            ._Type_TbPara = 233
            _DataView_NazarShora = New misarel.ClsParameterAccess()._Search(_InfoPar, ClsGlobal._TypeDataBase.None, "")
            _row = _DataView_NazarShora.NewRow()
            _row("Id_TbPara") = -1
            _row("Value_TbPara") = "اطلاعات توسط کاربر وارد می شود"
            _DataView_NazarShora.Rows.Add(_row)
            Me.CmbNazarShora.DataSource = _DataView_NazarShora
            Me.CmbNazarShora.ValueMember = "Id_TbPara"
            Me.CmbNazarShora.DisplayMember = "Value_TbPara"

            ._Type_TbPara = 234
            _DataView_NazarMahalKhedmat = New misarel.ClsParameterAccess()._Search(_InfoPar, ClsGlobal._TypeDataBase.None, "")
            _row = _DataView_NazarMahalKhedmat.NewRow()
            _row("Id_TbPara") = -1
            _row("Value_TbPara") = "اطلاعات توسط کاربر وارد می شود"
            _DataView_NazarMahalKhedmat.Rows.Add(_row)
            Me.CmbNazarMahalKhedmat.DataSource = _DataView_NazarMahalKhedmat
            Me.CmbNazarMahalKhedmat.ValueMember = "Id_TbPara"
            Me.CmbNazarMahalKhedmat.DisplayMember = "Value_TbPara"
        End With
        ' _Form_State decides the mode. _None gives a closing view with no next step, _OK gives a
        ' final-confirmation view where only TxtHoghogh stays editable, and any other state is an
        ' entry view.
        Select Case Me._Form_State
            Case ClsGlobal._state._None
                BtnNext.Visible = False
                BtnCancel.Text = "بستن فرم"
                ' Clearing the command bar removes the form's commands in this mode, leaving the
                ' relabelled cancel button as the way out.
                CmdMng.Commands.Clear()
                TxtSn.Visible = True
                LblSn.Visible = True
                TxtDt.Visible = True
                LblDt.Visible = True
                TxtSn.ReadOnly = True
                TxtDt.ReadOnly = True
                _LoadData_Hokm(Me._Nserial_TbHFormAzKarOftadegi,
                               Me._Nserial_Prs)
            Case ClsGlobal._state._OK
                BtnNext.Text = "تاييد نهایی"
                CntMnu.Commands.Clear()
                CmbCodePost.ReadOnly = True
                CmbNamePost.ReadOnly = True
                CmbNazarMahalKhedmat.ReadOnly = True
                CmbNazarShora.ReadOnly = True
                CmbTypeBimari.ReadOnly = True
                NumBedonHoghogh.ReadOnly = True
                NumDay.ReadOnly = True
                NumEstehghaghi.ReadOnly = True
                NumEstelagi.ReadOnly = True
                NumMonth.ReadOnly = True
                NumTedadOlad.ReadOnly = True
                NumYear.ReadOnly = True
                TxtDtBimari.ReadOnly = True
                TxtNazarMahalKhedmat.ReadOnly = True
                TxtNazarShora.ReadOnly = True
                TxtTypeBimari.ReadOnly = True
                TxtAddress.ReadOnly = True
                ' Set to False explicitly, so the salary field stays editable even though every
                ' other input is locked in this state.
                TxtHoghogh.ReadOnly = False
                GrpMade.Enabled = False
                GrpTaahol.Enabled = False
                BtnSelectPost.Enabled = False

                _LoadData_Hokm(Me._Nserial_TbHFormAzKarOftadegi,
                               Me._Nserial_Prs)
                TxtSn.Visible = True
                LblSn.Visible = True
                TxtDt.Visible = True
                LblDt.Visible = True
            ' This branch does not call _LoadData_Hokm, so the grid stays unbound until something
            ' else loads it.
            Case Else
                Me.GrdInfo_Hokm.RootTable.ColumnSets("ClsIsGhanon").Visible = False
                Me.GrdInfo_Hokm.RootTable.ColumnSets("ClsIsOptions").Visible = False
                Me.BtnReceiveHokm1.Visible = Janus.Windows.UI.InheritableBoolean.False
        End Select
        ' Set only after all binding and state setup has finished.
        _initialized = True
    End Sub
    ''' <summary>
    ''' The rows are searched by the header serial only; _Var_Serial_TbPrs is not used in the search
    ''' and is only passed on to the recursive call.
    ''' </summary>
    Sub _LoadData_Hokm(ByVal _Var_Serial_TbHFormAzKarOftadegi As Long,
                       ByVal _Var_Serial_TbPrs As Long)
        Dim _Info As New misarel.ClsTbItemHokmFormAzKarOftadegiView.InfoTable
        _Info._ID_TbHFormAzKarOftadegi = _Var_Serial_TbHFormAzKarOftadegi
        Dim _Acc As New misarel.ClsTbItemHokmFormAzKarOftadegiAccess
        Dim _View As misarel.ClsTbItemHokmFormAzKarOftadegiView = _Acc._Search_View(_Info, Nothing, misarel.ClsGlobal._TypeDataBase.None, "")
        Me.GrdInfo_Hokm.DataSource = _View
        ' An empty result triggers BtnReload_Click and a fresh search, up to three times. Because
        ' _max_Try_Load_Hokm is a form field that this method never resets, the limit covers the
        ' whole form. Trace: counter 0, then 1, 2, 3, giving four searches, after which an empty
        ' grid is accepted.
        If _View.Rows.Count = 0 And _max_Try_Load_Hokm < 3 Then
            _max_Try_Load_Hokm = _max_Try_Load_Hokm + 1
            Me.BtnReload_Click(Nothing, Nothing)
            _LoadData_Hokm(_Var_Serial_TbHFormAzKarOftadegi, _Var_Serial_TbPrs)
        End If
        ' This runs again at each recursion level as the calls return, so the total is copied
        ' after every retry and the last write comes from the outermost call.
        If GrdInfo_Hokm.RecordCount <> 0 Then
            ' A DBNull total becomes 0, the same rule _Fill_infoClsTbHFormAzKarOftadegiData
            ' applies when it reads the total.
            Me.TxtHoghogh.Value = IIf(IsDBNull(Me.GrdInfo_Hokm.GetTotalRow.Cells("FiNew_TbItemHokmFormAzKarOftadegi").Value), 0, Me.GrdInfo_Hokm.GetTotalRow.Cells("FiNew_TbItemHokmFormAzKarOftadegi").Value)
        End If
        GrdInfo_Hokm.AutoSizeColumns()
    End Sub
End Class
