''' <summary>
''' Edits one FrmHazineSafarTransfer header for a person and computes two amounts from its item
''' grid: TxtFi_Safar from the distance, NumTahtTakafol and ClsGlobal.Calc_Zarib, and
''' TxtFi_AppliancesHome from the FiNew amounts of rows flagged IsMisarel. On load it inserts a
''' draft header when none is given, then binds the grid to that header's stored items. In _insert
''' or _Edit state an empty item set triggers BtnReload_Click, which fetches the person's rows
''' through _SearchView_PadashPaianKhedmat, checks their region, replaces the stored items and
''' reloads the grid. Two counters bound these retries and the automatic fallback to the Excel
''' import dialog. Misarel checkbox edits are saved at once and followed by a reload and
''' recalculation. BtnNext validates and, in insert or edit state, saves the header built by
''' _Fill_InfoClsTbHHazineSafarTransferData.
''' </summary>
Public Class FrmHazineSafarTransfer
  ''' <summary>
  ''' Stays -1 until the caller sets it; it is copied into the draft header on load and into the
  ''' header built for saving.
  ''' </summary>
  Public _Nserial_Prs As Long = -1
  ''' <summary>
  ''' -1 means no header exists yet, so the Load handler inserts a draft and stores its returned id
  ''' here. Every item load, delete and insert in this form then uses this id.
  ''' </summary>
  Public _Nserial_TbHHazineSafarTransfer As Long = -1
  Public _Nserial_TbHHazineSafarTransfer_Old As Long = -1
  ''' <summary>
  ''' Passed to ClsGlobal.Calc_Zarib for the travel fee and stored on both the draft header and the
  ''' saved header.
  ''' </summary>
  Public _DtEjra As String
  ''' <summary>
  ''' Chooses the layout in _Intiallize and gates calculation, retries and saving. Only _insert and
  ''' _Edit recalculate amounts, retry empty loads or write the header.
  ''' </summary>
  Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
  Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
  ''' <summary>
  ''' Counts automatic retries made by _LoadData_Hokm when the grid comes back empty; from 3 on no
  ''' retry is made, and a region mismatch sets it to 3 to stop them.
  ''' </summary>
  Private _max_Try_Load_Hokm As Integer = 0
  ''' <summary>
  ''' Counts reloads that found no source rows. The receive dialog opens automatically only when it
  ''' equals exactly 3, so once it passes 3, later empty results never reopen it.
  ''' </summary>
  Private _max_Reload As Integer = 0
  ''' <summary>
  ''' False until Load finishes, so _CalcHazine and the ValueChanged handler do nothing while the
  ''' grid is first filled.
  ''' </summary>
  Private _Loaded_Form As Boolean = False

  ''' <summary>
  ''' Builds the header record to save from the form's controls and session globals, marking each
  ''' field it sets as updated so the update writes it.
  ''' </summary>
  Public Shared Function _Fill_InfoClsTbHHazineSafarTransferData(ByVal _Var_FrmHazineSafarTransfer As FrmHazineSafarTransfer) As ClsTbHHazineSafarTransferData.InfoTable

    Dim _InfoTable As New ClsTbHHazineSafarTransferData.InfoTable

    With _InfoTable
      'info-------------
      ._ID_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer._Nserial_TbHHazineSafarTransfer
      ._ID_TbPrs = _Var_FrmHazineSafarTransfer._Nserial_Prs
      ._Status_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer._Status
      ._Fi_Safar_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer.TxtFi_Safar.Value
      ._Update_Fi_Safar_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes
      ._Fi_AppliancesHome_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer.TxtFi_AppliancesHome.Value
      ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes
      ._Distance_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer.NumDistance.Value
      ._Update_Distance_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes
      ._DtEjra_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer._DtEjra
      ' Register date, region and user come from the current session, not from the form.
      ._DtRegister_TbHHazineSafarTransfer = ClsGlobal._CurrentDate
      ._ID_Mantaghe_TbHHazineSafarTransfer = ClsGlobal._CurrentMantaghe
      ._ID_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer._Nserial_TbHHazineSafarTransfer
      ._ID_TbPrs = _Var_FrmHazineSafarTransfer._Nserial_Prs
      ._ID_TbUser_TbHHazineSafarTransfer = ClsGlobal._CurrentUser
      ._NameDestation_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer.TxNameDestation.Text
      ._Update_NameDestation_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes

      ' The four sums are read from the grid's total row, with DBNull giving 0. When GetTotalRow
      ' returns Nothing, these sums and their update flags stay unset and are not marked for
      ' writing.
      If Not IsNothing(_Var_FrmHazineSafarTransfer.GrdInfo_Hokm.GetTotalRow) Then
        Dim _Row As Janus.Windows.GridEX.GridEXRow
        _Row = _Var_FrmHazineSafarTransfer.GrdInfo_Hokm.GetTotalRow

        ._SumHokm_TbHHazineSafarTransfer = IIf(IsDBNull(_Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value), 0, _Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value)
        ._Update_SumHokm_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes

        ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = IIf(IsDBNull(_Row.Cells("Fi_Ghanon").Value), 0, _Row.Cells("Fi_Ghanon").Value)
        ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes

        ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = IIf(IsDBNull(_Row.Cells("Fi_Options").Value), 0, _Row.Cells("Fi_Options").Value)
        ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes

        ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer = IIf(IsDBNull(_Row.Cells("Fi_IsMisarel_TbItemHokmHazineSafarTransfer").Value), 0, _Row.Cells("Fi_IsMisarel_TbItemHokmHazineSafarTransfer").Value)
        ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes
      End If


      ._TahtTakafol_TbHHazineSafarTransfer = _Var_FrmHazineSafarTransfer.NumTahtTakafol.Value
      ._Update_TahtTakafol_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes
    End With

    Return _InfoTable

  End Function

  ''' <summary>
  ''' Fills the payment-code value list and sets the layout for _Form_State. _None gives a read-only
  ''' view with no next button and no grid commands, and _OK turns BtnNext into the final approval
  ''' button. Any other state hides the two rule column sets and the receive button. The first two
  ''' states also load the items, but _CalcHazine does nothing in them, so no amount is
  ''' recalculated.
  ''' </summary>
  Public Sub _Intiallize()
    Me.GrdInfo_Hokm.RootTable.Columns("SharhePardakht_TbItemHokmHazineSafarTransfer").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")

    Select Case _Form_State
      Case ClsGlobal._state._None
        Me.BtnNext.Visible = False
        Me.BtnCancel.Text = "بستن فرم"
        Me.CmdMng.Commands.Clear()
        Me.TxtSn.Visible = True
        Me.LblSn.Visible = True
        Me.TxtDt.Visible = True
        Me.LblDt.Visible = True
        Me.TxtSn.ReadOnly = True
        Me.TxtDt.ReadOnly = True

        _LoadData_Hokm(_Nserial_TbHHazineSafarTransfer, _Nserial_Prs)

      Case ClsGlobal._state._OK
        Me.BtnNext.Text = "تاييد نهایی"
        Me.CntMnu.Commands.Clear()
        _LoadData_Hokm(_Nserial_TbHHazineSafarTransfer, _Nserial_Prs)
        Me.TxtSn.Visible = True
        Me.LblSn.Visible = True
        Me.TxtDt.Visible = True
        Me.LblDt.Visible = True

      Case Else
        Me.GrdInfo_Hokm.RootTable.ColumnSets("ClsIsGhanon").Visible = False
        Me.GrdInfo_Hokm.RootTable.ColumnSets("ClsIsOptions").Visible = False


        Me.BtnReceiveHokm1.Visible = Janus.Windows.UI.InheritableBoolean.False

    End Select
  End Sub

  ''' <summary>
  ''' Recomputes TxtFi_Safar and TxtFi_AppliancesHome only after Load has finished and only in
  ''' _insert or _Edit state. In the loop, DBNull flags count as False and DBNull amounts count as
  ''' 0.
  ''' </summary>
  Public Sub _CalcHazine(Optional ByVal _Reset As Boolean = False)
    If _Loaded_Form And (_Form_State = ClsGlobal._state._Edit Or _Form_State = ClsGlobal._state._insert) Then
      Dim _Fi_HokmNew_Misarel As Long = 0
      Dim _SumFi_HokmNew_OptionsSoftware As Long = 0
      Dim _SumFi_HokmNew_Ghavanin As Long = 0

      ' Each grid row is checked against three flags independently, so one row's FiNew amount can
      ' be added to more than one total.
      For Each _Row As Janus.Windows.GridEX.GridEXRow In Me.GrdInfo_Hokm.GetRows

        If IIf(IsDBNull(_Row.Cells("Col_Options").Value) = True, False, _Row.Cells("Col_Options").Value) Then
          _SumFi_HokmNew_OptionsSoftware += IIf(IsDBNull(_Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value) = True, 0, _Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value)
        End If

        If IIf(IsDBNull(_Row.Cells("Col_Ghanon").Value) = True, False, _Row.Cells("Col_Ghanon").Value) Then
          _SumFi_HokmNew_Ghavanin += IIf(IsDBNull(_Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value) = True, 0, _Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value)
        End If

        If IIf(IsDBNull(_Row.Cells("IsMisarel_TbItemHokmHazineSafarTransfer").Value) = True, False, _Row.Cells("IsMisarel_TbItemHokmHazineSafarTransfer").Value) Then
          _Fi_HokmNew_Misarel += IIf(IsDBNull(_Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value) = True, 0, _Row.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value)
        End If
      Next

      If _Loaded_Form And (_Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit) Then
        ' Travel fee = (NumTahtTakafol + 1) × ceiling of half the Calc_Zarib result × distance.
        ' Example: NumTahtTakafol 2, a Calc_Zarib result of 5 and 100 km give 3 × 3 × 100 = 900.
        Me.TxtFi_Safar.Value = (Me.NumTahtTakafol.Value + 1) * Math.Ceiling(ClsGlobal.Calc_Zarib(_DtEjra, 0) / 2) * Me.NumDistance.Value
        ' The moving allowance is half the Misarel-flagged total up to 150 km and the full total
        ' beyond it. Example: a total of 8,000,000 gives 4,000,000 at 150 km and 8,000,000 at 151
        ' km. CLng rounds .5 to even, so a total of 5 at short range gives 2.
        Me.TxtFi_AppliancesHome.Value = CLng(IIf(Me.NumDistance.Value <= 150, 0.5, 1) * _Fi_HokmNew_Misarel)
      End If
    End If

  End Sub

  ''' <summary>
  ''' Binds the grid to the stored items of the given header, then recalculates and autosizes the
  ''' columns. In _insert or _Edit an empty result runs BtnReload_Click and then this method again,
  ''' at most three times per form. BtnReload_Click itself calls back here when it finds source
  ''' rows, so one retry can bind the grid twice.
  ''' </summary>
  Public Sub _LoadData_Hokm(ByVal _Var_Serial_TbHHazineSafarTransfer As Long, ByVal _Var_Serial_TbPrs As Long)
    Dim _InfoTable As New ClsTbItemHokmHazineSafarTransferView.InfoTable
    Dim _Access As New ClsTbItemHokmHazineSafarTransferAccess
    Dim _ViewTable As ClsTbItemHokmHazineSafarTransferView
    _InfoTable._ID_TbHHazineSafarTransfer = _Var_Serial_TbHHazineSafarTransfer
    ' The search is filtered only by the header id.
    _ViewTable = _Access._Search_View(_InfoTable, Nothing, ClsGlobal._TypeDataBase.None, "")
    Me.GrdInfo_Hokm.DataSource = _ViewTable

    If _ViewTable.Rows.Count = 0 And _max_Try_Load_Hokm < 3 And (_Form_State = ClsGlobal._state._Edit Or _Form_State = ClsGlobal._state._insert) Then
      _max_Try_Load_Hokm += 1
      BtnReload_Click(Nothing, Nothing)
      _LoadData_Hokm(_Var_Serial_TbHHazineSafarTransfer, _Var_Serial_TbPrs)
    End If
    ' Runs after every bind so the amounts follow the items now shown. Before Load ends it does
    ' nothing.
    _CalcHazine()

    Me.GrdInfo_Hokm.AutoSizeColumns()

  End Sub

  ''' <summary>
  ''' Collects errors as Type 2 rows in a table shown through FrmKhata and returns False if any
  ''' exist. The date and number fields are checked only in _OK state. Destination name, distance,
  ''' both amounts and the grid source are checked in every state.
  ''' </summary>
  Public Function _validation() As Boolean
    Dim _FrmKhata As New FrmKhata
    _FrmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
    _FrmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
    _FrmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
    _FrmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False

    Dim _Row As DataRow
    Dim _DataTable As New DataTable
    _DataTable.Columns.Add("Radif")
    _DataTable.Columns.Add("Msg")
    _DataTable.Columns.Add("Type")
    _DataTable.Columns.Add("Field")
    _Row = _DataTable.NewRow
    Dim _dv As DataView
    Dim _result As Boolean = True


    If _Form_State = ClsGlobal._state._OK Then
      If Me.TxtDt.Text = String.Empty Then
        _result = False
        _Row = _DataTable.NewRow
        _Row("Type") = 2
        _Row("Msg") = "تاریخ صدور نمی تواند فاقد مقدار باشد"
        _Row("Field") = "تاریخ صدور"
        _DataTable.Rows.Add(_Row)
        _result = False
      ElseIf ClsGlobal.Validate_Date(Me.TxtDt.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
        _result = False
        _Row = _DataTable.NewRow
        _Row("Type") = 2
        _Row("Msg") = "تاریخ صدور فاقد اعتبار می باشد"
        _Row("Field") = "تاریخ صدور"
        _DataTable.Rows.Add(_Row)
        _result = False
      End If

      If Me.TxtSn.Text = String.Empty Then
        _result = False
        _Row = _DataTable.NewRow
        _Row("Type") = 2
        _Row("Msg") = "شماره نمی تواند فاقد مقدار باشد"
        _Row("Field") = "جدول سوابق خدمت"
        _DataTable.Rows.Add(_Row)
        _result = False
      End If
    End If

    If Me.TxNameDestation.Text.Trim = String.Empty Then
      _Row = _DataTable.NewRow
      _Row("Type") = 2
      _Row("Msg") = "نام شهر مقصد انتقال را وارد نمایید"
      _Row("Field") = ""
      _DataTable.Rows.Add(_Row)
      _result = False
    End If

    If Me.NumDistance.Value = 0 Then
      _Row = _DataTable.NewRow
      _Row("Type") = 2
      _Row("Msg") = "مسافت تا شهر مقصد انتقال را وارد نمایید"
      _Row("Field") = ""
      _DataTable.Rows.Add(_Row)
      _result = False
    End If

    ' In _insert and _Edit this amount is computed, so a distance of 0 also fails this check.
    If Me.TxtFi_Safar.Value = 0 Then
      _Row = _DataTable.NewRow
      _Row("Type") = 2
      _Row("Msg") = "هزینه جابحایی را وارد نمایید"
      _Row("Field") = ""
      _DataTable.Rows.Add(_Row)
      _result = False
    End If

    ' This is zero when no row is flagged Misarel or the flagged amounts sum to zero.
    If Me.TxtFi_AppliancesHome.Value = 0 Then
      _Row = _DataTable.NewRow
      _Row("Type") = 2
      _Row("Msg") = "هزینه حمل وسائل واثاثیه زندگی را وارد نمایید"
      _Row("Field") = ""
      _DataTable.Rows.Add(_Row)
      _result = False
    End If

    ' Only a missing data source fails here; a bound but empty item table passes.
    If IsNothing(Me.GrdInfo_Hokm.DataSource) Then
      _result = False
      _Row = _DataTable.NewRow
      _Row("Type") = 2
      _Row("Msg") = "جدول اطلاعات آخرین حکم نمی تواند فاقد ردیف باشد"
      _Row("Field") = "جدول اطلاعات آخرین حکم"
      _DataTable.Rows.Add(_Row)
    End If

    _FrmKhata.StartPosition = FormStartPosition.CenterScreen
    _FrmKhata.Grdinfo.DataSource = _DataTable
    _FrmKhata.BtnCancel.Text = "بستن"

    'ستون های غیر قابل نمایش
    _FrmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
    _FrmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
    _FrmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
    _FrmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False

    'اضافه شدن ردیف نمایش  ست
    _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Clear()
    _FrmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 4
    _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Radif"), 0, 0)
    _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Field"), 0, 1)
    _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Msg"), 0, 2)
    _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Type"), 0, 3)
    _FrmKhata.Grdinfo.RootTable.Columns("Radif").RowSpan = 2
    _FrmKhata.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
    _FrmKhata.Grdinfo.RootTable.Columns("Field").RowSpan = 2
    _FrmKhata.Grdinfo.RootTable.Columns("Type").RowSpan = 2

    _FrmKhata.Grdinfo.RootTable.Columns("Radif").Width = 200
    _FrmKhata.Grdinfo.RootTable.Columns("Msg").Width = 1000
    _FrmKhata.Grdinfo.RootTable.Columns("Field").Width = 200
    _FrmKhata.Grdinfo.RootTable.Columns("Type").Width = 200


    ' Type 2 rows block saving: the dialog is shown without its continue button and the result is
    ' False. Otherwise any remaining rows are treated as warnings, and the user's choice in the
    ' dialog sets the result. Every row this method adds has Type 2, so with no errors the table
    ' is empty, no dialog appears and True is returned.
    _dv = New DataView
    _DataTable.TableName = "ObjTable"
    _dv.Table = _DataTable
    _dv.RowFilter = "Type=" & 2
    If _dv.Count <> 0 Then
      _FrmKhata.BtnContinue.Visible = False
      _FrmKhata.BtnCancel.Text = "بستن"
      _result = False
      _FrmKhata.ShowDialog()
    Else
      _dv.RowFilter = String.Empty
      If _dv.Count <> 0 Then
        _FrmKhata.Text = "نمایش هشدار"
        _FrmKhata.BtnContinue.DialogResult = DialogResult.OK
        If _FrmKhata.ShowDialog() = DialogResult.OK Then
          _result = True
        Else
          _result = False
        End If
      End If
    End If
    _FrmKhata.Dispose()
    Return _result
  End Function

  ''' <summary>
  ''' A header id of -1 makes Load insert a draft header with status _Pish for the person and
  ''' _DtEjra; if that insert returns -1 the form shows an error and closes. _Loaded_Form is set
  ''' only after the first load, so that bind computes no amounts and later value changes do.
  ''' </summary>
  Private Sub FrmHazineSafarTransfer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    If Me._Nserial_TbHHazineSafarTransfer = -1 Then
      Dim _InfoTable As New ClsTbHHazineSafarTransferData.InfoTable
      _InfoTable._ID_TbPrs = _Nserial_Prs
      _InfoTable._DtRegister_TbHHazineSafarTransfer = ClsGlobal._CurrentDate
      _InfoTable._Status_TbHHazineSafarTransfer = ClsGlobal._StateHokm._Pish
      _InfoTable._DtEjra_TbHHazineSafarTransfer = _DtEjra

      _Nserial_TbHHazineSafarTransfer = New ClsTbHHazineSafarTransferAccess()._Insert(_InfoTable, ClsGlobal._TypeDataBase.None, "")

      If _Nserial_TbHHazineSafarTransfer = -1 Then
        MsgBox("خطا در فرم پیش نویس بدهی و كسور", MsgBoxStyle.Critical, "خطا")
        Me.Close()
        Exit Sub
      End If
    End If

    _LoadData_Hokm(_Nserial_TbHHazineSafarTransfer, _Nserial_Prs)
    _Loaded_Form = True
  End Sub

  ''' <summary>
  ''' In _OK state it only validates and closes with OK; nothing is written here. In _insert or
  ''' _Edit it validates, builds the header and updates it, and a failed update keeps the form open.
  ''' Other states do nothing.
  ''' </summary>
  Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
    Select Case _Form_State
      Case ClsGlobal._state._OK
        If _validation() Then
          Me.DialogResult = Windows.Forms.DialogResult.OK
          Me.Close()
        End If

      Case ClsGlobal._state._insert, ClsGlobal._state._Edit
        If _validation() Then
          Dim _InfoTable As New ClsTbHHazineSafarTransferData.InfoTable
          _InfoTable = _Fill_InfoClsTbHHazineSafarTransferData(Me)

          Dim _Access As New ClsTbHHazineSafarTransferAccess
          If _Access._Update(_InfoTable) Then
            MsgBox("ثبت اطلاعات فرم پیش نویس با موفقیت انجام شد", MsgBoxStyle.Information, "")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
          Else
            MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
          End If
        End If

    End Select
  End Sub

  ''' <summary>
  ''' Imports items for the header from the person's rows returned by
  ''' _SearchView_PadashPaianKhedmat. With no rows it counts the attempt and opens the receive
  ''' dialog on the third. With rows it checks the region, deletes the stored items, inserts one
  ''' item per row that has a payment code and reloads the grid.
  ''' </summary>
  Private Sub BtnReload_Click(sender As Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReload.Click
    Dim _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View As New ClsTbInputDetailAllHokm_PadashPaianKhedmatView
    If _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View.Rows.Count = 0 Then
      Dim _InfoTable As New ClsTbInputDetailAllHokm_PadashPaianKhedmatView.InfoTable
      _InfoTable._ID_TbPrs = _Nserial_Prs
      _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View = New ClsTbInputDetailAllHokmAccess()._SearchView_PadashPaianKhedmat(_InfoTable, ClsGlobal._TypeDataBase.None, "")
    End If

    If _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View.Rows.Count = 0 Then
      Me._max_Reload += 1
      If Me._max_Reload = 3 Then
        BtnReceiveHokm_Click(Nothing, Nothing)
      End If
    Else
      ' _Result means "allowed to import" until the delete below.
      Dim _Result As Boolean = True
      Dim _Dataview As New DataView
      _Dataview.Table = _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View

      ' Only the first row's region flag is checked; DBNull or "0" skips the check.
      If Not IsDBNull(_Table_TbInputDetailAllHokm_PadashPaianKhedmat_View.Rows(0).Item("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")) Then
        Dim _Str_Id_Mantaghe As String
        _Str_Id_Mantaghe = _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View.Rows(0).Item("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm").ToString
        If _Str_Id_Mantaghe <> "0" Then
          ' The id is left-padded with zeros to four digits and its digits are recombined in the
          ' order of positions 1, 3, 0, 2. Example: "123" becomes "0123", which gives 1×1000 +
          ' 3×100 + 0×10 + 2 = 1302 to compare with the current region.
          _Str_Id_Mantaghe = IIf(_Str_Id_Mantaghe.Length = 3, "0", IIf(_Str_Id_Mantaghe.Length = 2, "00", IIf(_Str_Id_Mantaghe.Length = 1, "000", ""))) + _Str_Id_Mantaghe
          If CInt(ClsGlobal._CurrentMantaghe) <> CDbl(_Str_Id_Mantaghe.Substring(1, 1)) * 1000 + CDbl(_Str_Id_Mantaghe.Substring(3, 1)) * 100 + CDbl(_Str_Id_Mantaghe.Substring(0, 1)) * 10 + CDbl(_Str_Id_Mantaghe.Substring(2, 1)) Then
            MessageBox.Show("بر حسب اطلاعات دریافت شده فرد موردنظر پرسنل منطقه شما نمی باشد", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Outside the test region a mismatch sets _Result to False, so nothing is deleted or
            ' inserted. Setting both counters to 3 stops further automatic retries and the
            ' automatic receive dialog.
            _Result = _Result AndAlso (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test)
            Me._max_Reload = 3
            Me._max_Try_Load_Hokm = 3
          End If
        End If
      End If

      If _Result Then
        ' Existing item rows for this header are removed only when the imported set is inserted,
        ' so a region mismatch outside the test region keeps them. A failed delete stops insertion.
        _Result = (New ClsTbItemHokmHazineSafarTransferAccess)._Delete_All_TbHHazineSafarTransfer(_Nserial_TbHHazineSafarTransfer)
        If Not _Result Then
          MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
        End If
      End If
      If _Result Then

        For Each _Row As DataRow In _Table_TbInputDetailAllHokm_PadashPaianKhedmat_View.Rows
          Dim _Id_TbItemHokmHazineSafarTransfer As Long = 0
          Dim _Info_TbItemHokmHazineSafarTransfer As New ClsTbItemHokmHazineSafarTransferData.InfoTable

          _Info_TbItemHokmHazineSafarTransfer._CodePardakht_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(_Row.Item("CodePardakht")), 0, _Row.Item("CodePardakht"))

          ' Rows whose payment code is 0 or DBNull are skipped.
          If _Info_TbItemHokmHazineSafarTransfer._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
            _Info_TbItemHokmHazineSafarTransfer._FiNew_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(_Row.Item("Fi")), 0, _Row.Item("Fi"))
            _Info_TbItemHokmHazineSafarTransfer._ScoreNew_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(_Row.Item("Score")), 0, _Row.Item("Score"))
            ' The old amount and old score start equal to the imported new ones.
            _Info_TbItemHokmHazineSafarTransfer._FiOld_TbItemHokmHazineSafarTransfer = _Info_TbItemHokmHazineSafarTransfer._FiNew_TbItemHokmHazineSafarTransfer
            _Info_TbItemHokmHazineSafarTransfer._ScoreOld_TbItemHokmHazineSafarTransfer = _Info_TbItemHokmHazineSafarTransfer._ScoreNew_TbItemHokmHazineSafarTransfer

            _Info_TbItemHokmHazineSafarTransfer._IsOptions_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(_Row.Item("Col_Options")), False, _Row.Item("Col_Options"))
            _Info_TbItemHokmHazineSafarTransfer._IsGhanon_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(_Row.Item("Col_Ghanon")), False, _Row.Item("Col_Ghanon"))
            ' The Misarel flag starts as a copy of the options flag.
            _Info_TbItemHokmHazineSafarTransfer._IsMisarel_TbItemHokmHazineSafarTransfer = _Info_TbItemHokmHazineSafarTransfer._IsOptions_TbItemHokmHazineSafarTransfer

            _Info_TbItemHokmHazineSafarTransfer._ID_TbHHazineSafarTransfer = _Nserial_TbHHazineSafarTransfer
            _Info_TbItemHokmHazineSafarTransfer._ID_TbUser_TbItemHokmHazineSafarTransfer = ClsGlobal._CurrentUser

            _Info_TbItemHokmHazineSafarTransfer._Update_FiNew_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_FiOld_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_ScoreNew_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_ScoreOld_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
            _Info_TbItemHokmHazineSafarTransfer._Update_Sharh_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes

            ' A failed insert shows an error and stops the loop, and items inserted before it stay
            ' stored. The reload below then shows them.
            If New ClsTbItemHokmHazineSafarTransferAccess()._Insert(_Info_TbItemHokmHazineSafarTransfer, ClsGlobal._TypeDataBase.None, "") = -1 Then
              _Id_TbItemHokmHazineSafarTransfer = -1
              MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
              Exit For
            End If
          End If
        Next
      End If
      ' Runs whenever source rows were found, even when the region check or the delete stopped the
      ' import.
      _LoadData_Hokm(_Nserial_TbHHazineSafarTransfer, _Nserial_Prs)
    End If
  End Sub

  ''' <summary>
  ''' Opens FrmInsertDataExcel with the form's code for validation and, on OK, runs BtnReload_Click
  ''' again. _max_Reload is not reset, so once it is past 3 a still-empty result does not reopen the
  ''' dialog.
  ''' </summary>
  Private Sub BtnReceiveHokm_Click(sender As Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnReceiveHokm.Click
    Dim fr As New FrmInsertDataExcel
    fr._Code_For_Validation = Me.TxtCode.Text
    fr._Type_Recall = FrmInsertDataExcel.Recall.Recalled
    fr._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
    If fr.ShowDialog() = Windows.Forms.DialogResult.OK Then
      BtnReload_Click(Nothing, Nothing)
    End If
  End Sub


  Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub


  ''' <summary>
  ''' Changes to distance or NumTahtTakafol recompute both amounts once Load has finished.
  ''' </summary>
  Private Sub NumSumYearOk_By_Misarel_TbHHazineSafarTransfer_ValueChanged(sender As Object, e As EventArgs) Handles NumTahtTakafol.ValueChanged, NumDistance.ValueChanged
    If _Loaded_Form Then
      _CalcHazine()
    End If
  End Sub

  ''' <summary>
  ''' Reloads the items from the database after an edit, so the grid and the amounts reflect the
  ''' Misarel flag that EditingCell has already saved.
  ''' </summary>
  Private Sub GrdInfo_Hokm_CellEdited(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_Hokm.CellEdited
    _LoadData_Hokm(_Nserial_TbHHazineSafarTransfer, _Nserial_Prs)
  End Sub

  ''' <summary>
  ''' Only the Misarel checkbox of data rows is written, immediately and before the grid commits
  ''' it. A failed update cancels the edit, so grid and database stay the same.
  ''' </summary>
  Private Sub GrdInfo_Hokm_EditingCell(sender As Object, e As Janus.Windows.GridEX.EditingCellEventArgs) Handles GrdInfo_Hokm.EditingCell
    ' Only record rows reach the update; total rows and other row types are ignored.
    If Not IsNothing(GrdInfo_Hokm.CurrentRow) AndAlso GrdInfo_Hokm.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
      If e.Column.Key = "IsMisarel_TbItemHokmHazineSafarTransfer" Then
        Dim _InfoTable_TbItemHokmHazineSafarTransfer As New ClsTbItemHokmHazineSafarTransferData.InfoTable
        ' A DBNull id becomes 0.
        _InfoTable_TbItemHokmHazineSafarTransfer._ID_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("ID_TbItemHokmHazineSafarTransfer").Value), 0, GrdInfo_Hokm.CurrentRow.Cells("ID_TbItemHokmHazineSafarTransfer").Value)
        _InfoTable_TbItemHokmHazineSafarTransfer._CodePardakht_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("CodePardakht_TbItemHokmHazineSafarTransfer").Value), 0, GrdInfo_Hokm.CurrentRow.Cells("CodePardakht_TbItemHokmHazineSafarTransfer").Value)
        ' e.Value holds the cell's value before the edit, so the stored flag is its negation: an
        ' unchecked box is saved as True.
        _InfoTable_TbItemHokmHazineSafarTransfer._IsMisarel_TbItemHokmHazineSafarTransfer = Not e.Value
        ' Ghanon and Options are rewritten with the grid's current values, with DBNull becoming
        ' False.
        _InfoTable_TbItemHokmHazineSafarTransfer._IsGhanon_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("Col_Ghanon").Value), False, GrdInfo_Hokm.CurrentRow.Cells("Col_Ghanon").Value)
        _InfoTable_TbItemHokmHazineSafarTransfer._IsOptions_TbItemHokmHazineSafarTransfer = IIf(IsDBNull(GrdInfo_Hokm.CurrentRow.Cells("Col_Options").Value), False, GrdInfo_Hokm.CurrentRow.Cells("Col_Options").Value)

        _InfoTable_TbItemHokmHazineSafarTransfer._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
        _InfoTable_TbItemHokmHazineSafarTransfer._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes
        _InfoTable_TbItemHokmHazineSafarTransfer._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes

        _InfoTable_TbItemHokmHazineSafarTransfer._ID_TbUser_TbItemHokmHazineSafarTransfer = ClsGlobal._CurrentUser
        _InfoTable_TbItemHokmHazineSafarTransfer._ID_TbHHazineSafarTransfer = _Nserial_TbHHazineSafarTransfer

        If Not New ClsTbItemHokmHazineSafarTransferAccess()._Update(_InfoTable_TbItemHokmHazineSafarTransfer) Then
          e.Cancel = True
        End If
      End If
    End If
  End Sub
End Class
