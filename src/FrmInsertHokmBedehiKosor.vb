''' <summary>
''' Edits one decree header and its item rows, and saves each row to the database as soon as the
''' grid commits it. _Intialize binds the lists and opens or locks controls from _State_Form, and
''' TxtDtEjra_TextChanged opens the remaining inputs once a valid date is typed. The Load handler
''' calls _LoadData, which refills the grid and totals it through _Calc_Kosor. The header is
''' inserted when the first row is added, and _NSerial_Hokm then carries its key to every later row.
''' _Validation checks the header and, through _Validation_Rows, each row, collecting messages in
''' one error table that FrmKhata shows before OK closes the form.
''' </summary>
Public Class FrmInsertHokmBedehiKosor
    ''' <summary>
    ''' _State_Form picks the mode. _Intialize treats _None and _OK as view-only, and
    ''' TxtDtEjra_TextChanged opens editing only for _insert and _Edit, so this field must be set
    ''' before _Intialize runs.
    ''' </summary>
    Public _State_Form As ClsGlobal._state = ClsGlobal._state._None
    ''' <summary>
    ''' _NSerial_Hokm is the header key, and -1 means the header has not been inserted yet.
    ''' Grdinfo_ItemHokm_AddingRecord inserts the header on the first added row and stores the new
    ''' key here. Every later row insert, update and reload uses it, including as the Id_TbHokm
    ''' fallback for rows that have none.
    ''' </summary>
    Public _NSerial_Hokm As Long = -1
    ''' <summary>
    ''' This field and _NSerial_Prs are only copied into the header by _Fill_infoClsTbHokms.
    ''' _Validation uses this one to look for other decrees of the same chosen type under the same
    ''' record.
    ''' </summary>
    Public _NSerial_TbHbedhiOKosor As Long = -1
    Public _NSerial_Prs As Long = -1
    ''' <summary>
    ''' Stays False until the Load handler has filled the grid. NumTabaghe_ValueChanged and
    ''' NumPaye_ValueChanged test it, so setting the numeric boxes before the form is loaded never
    ''' writes recalculated amounts to the database.
    ''' </summary>
    Public _Form_Loaded As Boolean = False
    ''' <summary>
    ''' Builds an item record from a grid row. Each DBNull cell becomes 0, except Id_TbHokm, which
    ''' falls back to the given header key. Because of that, a row typed before the header had a key
    ''' still links to it. All four Fi and Score update flags are set to _Yes. Example: a new row
    ''' with CodePardakht 1, FiNew 500 and empty ids yields ID_TbItemHokm 0 and ID_TbHokm equal to
    ''' _Var_Nserial_Hokm.
    ''' </summary>
    Public Shared Function _Fill_infoClsTbItemHokm_From_GridexRow(ByVal _var_GridEXRow As Janus.Windows.GridEX.GridEXRow, ByVal _Var_Nserial_Hokm As Long) As ClsTbItemHokm.InfoTable
        Dim _infoClsTbItemHokm As New ClsTbItemHokm.InfoTable
        _infoClsTbItemHokm._CodePardakht = IIf(IsDBNull(_var_GridEXRow.Cells("CodePardakht").Value) = True, 0, _var_GridEXRow.Cells("CodePardakht").Value)
        _infoClsTbItemHokm._FiNew = IIf(IsDBNull(_var_GridEXRow.Cells("FiNew").Value) = True, 0, _var_GridEXRow.Cells("FiNew").Value)
        _infoClsTbItemHokm._FiOld = IIf(IsDBNull(_var_GridEXRow.Cells("FiOld").Value) = True, 0, _var_GridEXRow.Cells("FiOld").Value)
        ' Id_TbHokm is the only field whose empty value does not become 0. ID_TbItemHokm stays 0
        ' for unsaved rows, and Grdinfo_ItemHokm_RecordUpdated reads that 0 as the signal to
        ' insert rather than update.
        _infoClsTbItemHokm._ID_TbHokm = IIf(IsDBNull(_var_GridEXRow.Cells("Id_TbHokm").Value) = True, _Var_Nserial_Hokm, _var_GridEXRow.Cells("Id_TbHokm").Value)
        _infoClsTbItemHokm._ID_TbItemHokm = IIf(IsDBNull(_var_GridEXRow.Cells("ID_TbItemHokm").Value) = True, 0, _var_GridEXRow.Cells("ID_TbItemHokm").Value)
        _infoClsTbItemHokm._ScoreNew = IIf(IsDBNull(_var_GridEXRow.Cells("ScoreNew").Value) = True, 0, _var_GridEXRow.Cells("ScoreNew").Value)
        _infoClsTbItemHokm._ScoreOld = IIf(IsDBNull(_var_GridEXRow.Cells("ScoreOld").Value) = True, 0, _var_GridEXRow.Cells("ScoreOld").Value)
        ' The record built here goes unchanged to both _Insert and _Update in the grid handlers,
        ' so these four flags travel with it in either case.
        _infoClsTbItemHokm._Update_FiNew = ClsGlobal._Updated._Yes
        _infoClsTbItemHokm._Update_FiOld = ClsGlobal._Updated._Yes
        _infoClsTbItemHokm._Update_ScoreNew = ClsGlobal._Updated._Yes
        _infoClsTbItemHokm._Update_ScoreOld = ClsGlobal._Updated._Yes
        Return _infoClsTbItemHokm
    End Function
    ''' <summary>
    ''' Same mapping as the grid variant, but it reads a DataRow from a loaded item table. DBNull
    ''' again becomes 0, and Id_TbHokm takes the given key. No update flags are set here. Within
    ''' this file the result only goes to _Validation_Rows, when _Validation checks rows held in a
    ''' ClsTbItemHokm.
    ''' </summary>
    Public Shared Function _Fill_infoClsTbItemHokm_From_ClsTbItemHokmRow(ByVal _var_DataRow As DataRow, ByVal _Var_Nserial_Hokm As Long) As ClsTbItemHokm.InfoTable
        Dim _infoClsTbItemHokm As New ClsTbItemHokm.InfoTable
        _infoClsTbItemHokm._CodePardakht = IIf(IsDBNull(_var_DataRow("CodePardakht")) = True, 0, _var_DataRow("CodePardakht"))
        _infoClsTbItemHokm._FiNew = IIf(IsDBNull(_var_DataRow("FiNew")) = True, 0, _var_DataRow("FiNew"))
        _infoClsTbItemHokm._FiOld = IIf(IsDBNull(_var_DataRow("FiOld")) = True, 0, _var_DataRow("FiOld"))
        _infoClsTbItemHokm._ID_TbHokm = IIf(IsDBNull(_var_DataRow("Id_TbHokm")) = True, _Var_Nserial_Hokm, _var_DataRow("Id_TbHokm"))
        _infoClsTbItemHokm._ID_TbItemHokm = IIf(IsDBNull(_var_DataRow("ID_TbItemHokm")) = True, 0, _var_DataRow("ID_TbItemHokm"))
        _infoClsTbItemHokm._ScoreNew = IIf(IsDBNull(_var_DataRow("ScoreNew")) = True, 0, _var_DataRow("ScoreNew"))
        _infoClsTbItemHokm._ScoreOld = IIf(IsDBNull(_var_DataRow("ScoreOld")) = True, 0, _var_DataRow("ScoreOld"))
        Return _infoClsTbItemHokm
    End Function
    ''' <summary>
    ''' Gathers the header from the form controls into a ClsTbHokms record. The three ids come from
    ''' the form's serial fields rather than from controls, and _TypeHokm is always
    ''' BedehiBazneshastegi. Every editable field is flagged _Yes for update. The result feeds
    ''' _Validation, and for a decree not yet saved it also feeds ClsTbHokmsAccess._Insert in
    ''' Grdinfo_ItemHokm_AddingRecord.
    ''' </summary>
    Public Function _Fill_infoClsTbHokms() As ClsTbHokms.InfoTable
        Dim _INfoClsTbHokms As New ClsTbHokms.InfoTable
        ' Dates are stored as raw text. _Validation later reads the year from characters 0 to 3,
        ' and for some rules the month from 5 and 6 and the day from 8 and 9, so these positions
        ' must hold a yyyy/mm/dd layout.
        _INfoClsTbHokms._DtEjra = TxtDtEjra.Text
        _INfoClsTbHokms._DtSodor = TxtDtSodor.Text
        _INfoClsTbHokms._Reshte_Madrak = TxtReshteMadrak.Text
        _INfoClsTbHokms._SnHokm = TxtSnHokm.Text
        _INfoClsTbHokms._Goroh = NumTabaghe.Value
        _INfoClsTbHokms._Paye = NumPaye.Value
        _INfoClsTbHokms._Madrak = CmbMadrak.SelectedValue
        _INfoClsTbHokms._For_TypeBedehi = CmbSelected_Hokm_For_Bedehi.SelectedValue
        _INfoClsTbHokms._TypeEstekhdam = CmbTypeEstestekhdam.SelectedValue
        _INfoClsTbHokms._ID_TbHBedehiKosor = _NSerial_TbHbedhiOKosor
        _INfoClsTbHokms._Id_TbHokms = _NSerial_Hokm
        _INfoClsTbHokms._Id_TbPrs = _NSerial_Prs
        _INfoClsTbHokms._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
        _INfoClsTbHokms._Update_DtEjra = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_DtSodor = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_Reshte_Madrak = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_SnHokm = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_Goroh = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_Paye = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_Madrak = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_For_TypeBedehi = ClsGlobal._Updated._Yes
        _INfoClsTbHokms._Update_TypeEstekhdam = ClsGlobal._Updated._Yes
        Return _INfoClsTbHokms
    End Function

    ''' <summary>
    ''' Reloads the grid for one header key, searching items with only _ID_TbHokm set, then
    ''' recomputes NumSum. Every insert, update and delete handler calls this after a successful
    ''' write, so the grid shows stored rows with their database ids rather than the edited copies.
    ''' _Calc_Kosor reads the grid, so it must run after the DataSource is replaced, as it does
    ''' here.
    ''' </summary>
    Public Sub _LoadData(ByVal _Var_Serial_Hokm As Long)
        Dim _ClsTbItemHokm As New ClsTbItemHokm.InfoTable
        _ClsTbItemHokm._ID_TbHokm = _Var_Serial_Hokm
        Grdinfo_ItemHokm.DataSource = (New ClsTbItemHokmAccess)._Search(_ClsTbItemHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
        _Calc_Kosor()

    End Sub
    ''' <summary>
    ''' Binds the three combo boxes and two grid columns to ClsDomain lists, then sets the controls
    ''' for the current _State_Form. Both grid columns draw on the same CodePardakht list keyed by
    ''' Id_Domain. CodePardakht shows the id itself and SharhePardakht shows the matching name, so a
    ''' row's code and its description come from one list. Finally the group label caption is chosen
    ''' from the date already in TxtDtEjra.
    ''' </summary>
    Public Sub _Intialize()
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.DataSource = (New ClsDomain(ClsGlobal._Enum._Madrak_View, False))

        CmbTypeEstestekhdam.ValueMember = "Id_Domain"
        CmbTypeEstestekhdam.DisplayMember = "Name_Domain"
        CmbTypeEstestekhdam.DataSource = (New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False))


        CmbSelected_Hokm_For_Bedehi.ValueMember = "Id_Domain"
        CmbSelected_Hokm_For_Bedehi.DisplayMember = "Name_Domain"
        CmbSelected_Hokm_For_Bedehi.DataSource = (New ClsDomain(ClsGlobal._Enum._Selected_Hokm_For_Bedehi, False))
        Grdinfo_ItemHokm.RootTable.Columns.Item("CodePardakht").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum.CodePardakht, False)).DefaultView, "Id_Domain", "Id_Domain")
        Grdinfo_ItemHokm.RootTable.Columns.Item("SharhePardakht").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum.CodePardakht, False)).DefaultView, "Id_Domain", "Name_Domain")

        ' View-only mode for _None and _OK. Every input is disabled, OK is hidden, the grid
        ' refuses add, edit and delete, and the cancel button gets the caption "بستن".
        If (_State_Form = ClsGlobal._state._None) Or (_State_Form = ClsGlobal._state._OK) Then
            NumTabaghe.Enabled = False
            NumPaye.Enabled = False
            TxtDtEjra.Enabled = False
            TxtDtEjraBedehi.Enabled = False
            TxtDtSodor.Enabled = False
            TxtSnHokm.Enabled = False
            BtnOk.Visible = False

            CmbMadrak.Enabled = False
            CmbSelected_Hokm_For_Bedehi.Enabled = False
            CmbTypeEstestekhdam.Enabled = False


            Me.Grdinfo_ItemHokm.RootTable.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
            Me.Grdinfo_ItemHokm.RootTable.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
            Me.Grdinfo_ItemHokm.RootTable.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            BtnCancel.Text = "بستن"
        Else
            ' In editing modes only the date is enabled here. TxtDtEjra_TextChanged enables the
            ' other inputs once a valid ten-character date is typed, so the date must be entered
            ' first. The grid is opened for add, edit and delete, and the cancel caption becomes
            ' "انصراف".
            TxtDtEjra.Enabled = True
            Me.Grdinfo_ItemHokm.RootTable.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
            Me.Grdinfo_ItemHokm.RootTable.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
            Me.Grdinfo_ItemHokm.RootTable.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            BtnCancel.Text = "انصراف"
        End If
        ' The caption depends on the year. For a valid date whose first four characters are below
        ' 1388, for example 1385/05/01, LblTabaghe reads "گروه :"; otherwise it reads "طبقه :".
        ' The Length = 10 test comes first through AndAlso, so Substring never sees a short
        ' string. _Validation later strips the last character of this caption to name the field in
        ' its messages.
        If ((TxtDtEjra.Text.Length = 10) AndAlso ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid) Then
            If TxtDtEjra.Text.Substring(0, 4) < 1388 Then
                LblTabaghe.Text = "گروه :"
            Else
                LblTabaghe.Text = "طبقه :"
            End If

        End If


    End Sub

    ''' <summary>
    ''' Recomputes NumSum as the total FiNew of the grid rows whose payment code counts. A row
    ''' counts when its code is not DBNull and _GetPosition_For_CodePardakht_Contain_bedehi, given
    ''' that code and the decree date, returns something other than it returns for code 0 and date
    ''' 0. An empty FiNew adds 0. Example: rows with FiNew 1000 and 300, where only the first code
    ''' qualifies, give NumSum 1000.
    ''' </summary>
    Public Sub _Calc_Kosor()
        NumSum.Value = 0
        For Each row As Janus.Windows.GridEX.GridEXRow In Grdinfo_ItemHokm.GetRows
            ' The reference value for code 0 and date 0 is computed again on every row. The whole
            ' test is rebuilt from the grid each time, with no running state kept between calls.
            If (IsDBNull(row.Cells.Item("CodePardakht").Value) = False) AndAlso (ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(row.Cells.Item("CodePardakht").Value, TxtDtEjra.Text) <> ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0)) Then
                NumSum.Value += IIf(IsDBNull(row.Cells.Item("FiNew").Value) = True, 0, row.Cells.Item("FiNew").Value)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks one item record and appends each problem as a row of the error table (Radif, Field,
    ''' Msg, Type). Type 2 marks a blocking error that _Validation later treats as fatal. The method
    ''' returns False if this call added any row. Radif is 0 when _index is -1, and _index + 1
    ''' otherwise. _Var_infoClsTbHokms supplies the group and date for the code-1 base-pay check, so
    ''' it must be given whenever a code-1 row can reach that check.
    ''' </summary>
    Public Shared Function _Validation_Rows(ByVal _Var_infoClsTbItemHokm As ClsTbItemHokm.InfoTable, Optional ByVal _Var_Table As DataTable = Nothing, Optional ByVal _index As Integer = -1, Optional ByVal _Var_FrmInsertHokmBedehiKosor As FrmInsertHokmBedehiKosor = Nothing, Optional ByVal _Var_Dt_Ejra As String = "1300/01/01", Optional ByVal _Var_ClsTbItemHokm As ClsTbItemHokm = Nothing, Optional ByVal _Var_Err As ErrorProvider = Nothing, Optional ByVal _Var_infoClsTbHokms As ClsTbHokms.InfoTable = Nothing) As Boolean
        Dim _flag As Boolean = True
        ' A private table is created when none is passed. Its rows disappear with the call and
        ' only the Boolean reaches the caller, which is how Grdinfo_ItemHokm_AddingRecord uses it.
        If IsNothing(_Var_Table) Then
            _Var_Table = New DataTable("tberror")
            _Var_Table.Columns.Add("Radif")
            _Var_Table.Columns.Add("Field")
            _Var_Table.Columns.Add("Msg")
            _Var_Table.Columns.Add("Type")
        End If
        ' Without a form, the method calls itself once with a new FrmInsertHokmBedehiKosor and
        ' passes everything else through except the ErrorProvider. All the checks therefore run in
        ' the Else branch below. _Validation relies on this when it checks DataRow items and
        ' passes Nothing for the form.
        If IsNothing(_Var_FrmInsertHokmBedehiKosor) Then
            _flag = _Validation_Rows(_Var_infoClsTbItemHokm _
                             , _Var_Table _
                             , _index _
                             , New FrmInsertHokmBedehiKosor() _
                             , _Var_Dt_Ejra _
                             , _Var_ClsTbItemHokm _
                             , Nothing _
                             , _Var_infoClsTbHokms)
        Else
            ' The code checks run in order and stop at the first failure. They catch a missing
            ' code (0), a code absent from the CodePardakht domain list, a code not allowed for
            ' the decree date, and for code 1 an amount that differs from _Calc_Mabna. Each
            ' failure adds one Type 2 row and clears _flag.
            If _Var_infoClsTbItemHokm._CodePardakht = 0 Then
                Dim _dtrow As DataRow = _Var_Table.NewRow
                _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                _dtrow.Item("Field") = "کد پرداخت"
                _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", "")
                _dtrow.Item("Type") = 2
                _Var_Table.Rows.Add(_dtrow)
                _flag = False
            Else
                ' The code is looked up in a fresh copy of the domain list through a RowFilter on
                ' Id_Domain. An empty view means the number is not a known payment code.
                Dim _View As New DataView
                _View.Table = New ClsDomain(ClsGlobal._Enum.CodePardakht, False)
                _View.RowFilter = "Id_Domain=" & _Var_infoClsTbItemHokm._CodePardakht
                If _View.Count = 0 Then
                    Dim _dtrow As DataRow = _Var_Table.NewRow
                    _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                    _dtrow.Item("Field") = "کد پرداخت"
                    _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", "")
                    _dtrow.Item("Type") = 2
                    _Var_Table.Rows.Add(_dtrow)
                    _flag = False
                Else
                    ' _IS_Valid_CodePardakht_For_Ghanon returns the set of codes allowed for
                    ' _Var_Dt_Ejra, and Contains tests membership. The message names the code
                    ' through GetString_CodePardakht and quotes the date, so the user sees which
                    ' date excluded it.
                    If ClsGlobal._IS_Valid_CodePardakht_For_Ghanon(_Var_Dt_Ejra).Contains(_Var_infoClsTbItemHokm._CodePardakht) = False Then
                        Dim _dtrow As DataRow = _Var_Table.NewRow
                        _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                        _dtrow.Item("Field") = "کد پرداخت"
                        _dtrow.Item("Msg") = "پرداخت مبلغ با عنوان کد پرداخت " & ClsGlobal.GetString_CodePardakht(CType(_Var_infoClsTbItemHokm._CodePardakht, Integer)) & " در " & _Var_Dt_Ejra & " نا معتبر است "
                        _dtrow.Item("Type") = 2
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    ElseIf _Var_infoClsTbItemHokm._CodePardakht = 1 AndAlso _Var_infoClsTbItemHokm._FiNew <> ClsGlobal._Calc_Mabna(_Var_infoClsTbHokms._Goroh, CType(_Var_infoClsTbHokms._DtEjra.Substring(0, 4), Integer)) Then
                        ' A code-1 amount must equal _Calc_Mabna of the header group and the year
                        ' of the header date exactly. The message reports both the typed and the
                        ' expected amount. Example: if _Calc_Mabna gives 2,000,000 for that group
                        ' and year, a code-1 row with FiNew 1,900,000 is rejected and the message
                        ' asks for 2,000,000.
                        Dim _dtrow As DataRow = _Var_Table.NewRow
                        _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                        _dtrow.Item("Field") = "مبلغ حقوق مبنا"
                        _dtrow.Item("Msg") = "حقوق مبنا" & " با مبلغ " & _Var_infoClsTbItemHokm._FiNew & " نا معتبر است "
                        _dtrow.Item("Msg") += " و مبلغ آن باید " & ClsGlobal._Calc_Mabna(_Var_infoClsTbHokms._Goroh, CType(_Var_infoClsTbHokms._DtEjra.Substring(0, 4), Integer)) & " باشد "
                        _dtrow.Item("Type") = 2
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                End If
            End If
            ' A zero amount is an error independent of the code checks above, so one row can
            ' collect both a code error and an amount error.
            If _Var_infoClsTbItemHokm._FiNew = 0 Then
                Dim _dtrow As DataRow = _Var_Table.NewRow
                _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                _dtrow.Item("Field") = "مبلغ"
                _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", "")
                _dtrow.Item("Type") = 2
                _Var_Table.Rows.Add(_dtrow)
                _flag = False
            End If
            ' The remaining checks run only when the code and amount both passed. They compare
            ' amounts and query the database, which is pointless for a row already known to be
            ' invalid.
            If _flag Then

                ' A score is not allowed on nine listed codes: any of them with a nonzero ScoreNew
                ' is an error. The parentheses group the code tests before the And with the score
                ' test, so the rule reads as (code in list) and (score not 0).
                If ((_Var_infoClsTbItemHokm._CodePardakht = 90) Or (_Var_infoClsTbItemHokm._CodePardakht = 23) Or (_Var_infoClsTbItemHokm._CodePardakht = 32) Or (_Var_infoClsTbItemHokm._CodePardakht = 52) Or (_Var_infoClsTbItemHokm._CodePardakht = 22) Or (_Var_infoClsTbItemHokm._CodePardakht = 66) Or (_Var_infoClsTbItemHokm._CodePardakht = 125) Or (_Var_infoClsTbItemHokm._CodePardakht = 111) Or (_Var_infoClsTbItemHokm._CodePardakht = 27)) And (_Var_infoClsTbItemHokm._ScoreNew <> 0) Then
                    Dim _dtrow As DataRow = _Var_Table.NewRow
                    _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                    _dtrow.Item("Field") = "امتیاز"
                    _dtrow.Item("Msg") = "ثبت امتیاز برای این بند نا معتبر می باشد"
                    _dtrow.Item("Type") = 2
                    _Var_Table.Rows.Add(_dtrow)
                    _flag = False
                End If



                ' Score-times-factor check. It applies when amount and score are both nonzero,
                ' nothing has failed yet, and the code is neither 66 nor 125. Only an amount that
                ' exceeds the product by more than 1 is reported. Example: score 100 with a yearly
                ' factor of 1,000 gives 100,000. FiNew 100,001 passes and 100,002 is flagged. A
                ' smaller amount is not reported by this check.
                If (_Var_infoClsTbItemHokm._FiNew <> 0) And (_Var_infoClsTbItemHokm._ScoreNew <> 0) And (_flag = True) And (_Var_infoClsTbItemHokm._CodePardakht <> 66) And (_Var_infoClsTbItemHokm._CodePardakht <> 125) Then
                    ' The year text is compared with numbers, which Visual Basic turns into a
                    ' numeric comparison, so "1390" > 1388 holds. Years up to 1388, and 1397
                    ' itself, skip the factor comparison.
                    If (_Var_Dt_Ejra.Substring(0, 4) > 1388) And (_Var_Dt_Ejra.Substring(0, 4) <> 1397) Then
                        If (_Var_infoClsTbItemHokm._FiNew - (_Var_infoClsTbItemHokm._ScoreNew * ClsGlobal.Calc_Zarib(_Var_Dt_Ejra.Substring(0, 4), 0))) > 1 Then
                            Dim _dtrow As DataRow = _Var_Table.NewRow
                            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                            _dtrow.Item("Field") = "امتیاز"

                            _dtrow.Item("Msg") = "مبلغ بند " & _Var_infoClsTbItemHokm._CodePardakht & " با حاصل ضرب امتیاز در ضریب سالانه متفاوت است "
                            _dtrow.Item("Type") = 2
                            _Var_Table.Rows.Add(_dtrow)
                            _flag = False
                        End If
                    End If
                End If


                ' Duplicate check against stored rows: the database is searched for items with the
                ' same header key and code. One match is a duplicate only if its ID_TbItemHokm
                ' differs from this record's, so a saved row being edited does not clash with
                ' itself. More than one match is always reported. A new row has ID 0, so any
                ' stored row with its code counts as a duplicate.
                If (_flag = True) Then
                    Dim _infoClsTbItemHokm_Search As New ClsTbItemHokm.InfoTable
                    _infoClsTbItemHokm_Search._ID_TbHokm = _Var_infoClsTbItemHokm._ID_TbHokm
                    _infoClsTbItemHokm_Search._CodePardakht = _Var_infoClsTbItemHokm._CodePardakht
                    Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
                    Dim _ClsTbItemHokm_Search As ClsTbItemHokm = _ClsTbItemHokmAccess._Search(_infoClsTbItemHokm_Search, ClsGlobal._TypeDataBase.None, "", Nothing)
                    If _ClsTbItemHokm_Search.Rows.Count = 1 Then
                        If (IIf(IsDBNull(_ClsTbItemHokm_Search.Rows(0).Item("ID_TbItemHokm")), 0, _ClsTbItemHokm_Search.Rows(0).Item("ID_TbItemHokm")) <> _Var_infoClsTbItemHokm._ID_TbItemHokm) Then
                            Dim _dtrow As DataRow = _Var_Table.NewRow
                            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                            _dtrow.Item("Field") = "بند حکم"
                            _dtrow.Item("Msg") = " بند " & _Var_infoClsTbItemHokm._CodePardakht & " تکراری است "
                            _dtrow.Item("Type") = 2
                            _Var_Table.Rows.Add(_dtrow)
                            _flag = False
                        End If
                    ElseIf _ClsTbItemHokm_Search.Rows.Count > 1 Then
                        Dim _dtrow As DataRow = _Var_Table.NewRow
                        _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                        _dtrow.Item("Field") = "بند حکم"
                        _dtrow.Item("Msg") = " بند " & _Var_infoClsTbItemHokm._CodePardakht & " تکراری است "
                        _dtrow.Item("Type") = 2
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                End If
            End If

        End If
        Return _flag
    End Function
    ''' <summary>
    ''' Validates the decree header and, if it passes, its item rows, then decides the result from
    ''' the error table. Items come from _Var_ClsTbItemHokm if given, otherwise from the grid. A
    ''' missing ErrorProvider, form or table is created; the form supplies only label captions that
    ''' name the fields. With _index -1 the messages are shown in FrmKhata. Otherwise the result is
    ''' whether no Type 2 row exists. When no date is passed, _Var_Dt_Ejra defaults to "1499/01/01"
    ''' for the item rules.
    ''' </summary>
    Public Shared Function _Validation(ByVal _Var_infoClsTbHokms As ClsTbHokms.InfoTable, Optional ByVal _Var_Table As DataTable = Nothing, Optional ByVal _index As Integer = -1, Optional ByVal _Var_FrmInsertHokmBedehiKosor As FrmInsertHokmBedehiKosor = Nothing, Optional ByVal _Var_ClsTbItemHokm As ClsTbItemHokm = Nothing, Optional ByVal _Var_GrdInfo_ItemHokm As Janus.Windows.GridEX.GridEX = Nothing, Optional ByVal _Var_Nserial_Hokm As Long = -1, Optional ByVal _Var_Dt_Ejra As String = "1499/01/01", Optional ByVal _Var_Err As ErrorProvider = Nothing) As Boolean
        If IsNothing(_Var_Err) Then
            _Var_Err = New ErrorProvider
        End If
        If IsNothing(_Var_FrmInsertHokmBedehiKosor) Then
            _Var_FrmInsertHokmBedehiKosor = New FrmInsertHokmBedehiKosor
        End If
        If IsNothing(_Var_Table) Then
            _Var_Table = New DataTable("tberror")
            _Var_Table.Columns.Add("Radif")
            _Var_Table.Columns.Add("Field")
            _Var_Table.Columns.Add("Msg")
            _Var_Table.Columns.Add("Type")
        End If
        Dim _flag As Boolean = True
        ' Each header check appends a Type 2 row whose Field is the matching label caption with
        ' its last character removed, so "طبقه :" becomes "طبقه ". _flag turns False on a failure,
        ' and later checks that read the year test _flag first, because the year comes from
        ' Substring(0, 4) of a date that may have failed.
        Dim _ValidationResult As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(_Var_infoClsTbHokms._DtEjra, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _ValidationResult <> ClsGlobal.ValidationResult.Valid Then
            Dim _dtrow As DataRow = _Var_Table.NewRow
            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
            _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblDtEjra.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblDtEjra.Text.Length - 1, 1)
            _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(_ValidationResult, "", "")
            _dtrow.Item("Type") = 2
            _Var_Table.Rows.Add(_dtrow)
            _flag = False
        End If
        ' The step is required only for dates before 1370. A zero step with a 1365 date is an
        ' error, while the same zero with a 1375 date passes. _flag is tested first through
        ' AndAlso, so the year is read only from a date that passed the check above.
        If (_flag = True) AndAlso (_Var_infoClsTbHokms._Paye = 0 And CType(_Var_infoClsTbHokms._DtEjra.Substring(0, 4), Integer) < 1370) Then
            Dim _dtrow As DataRow = _Var_Table.NewRow
            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
            _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblPaye.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblPaye.Text.Length - 1, 1)
            _dtrow.Item("Msg") = " وارد كردن پایه الزامی می باشد"
            _dtrow.Item("Type") = 2
            _Var_Table.Rows.Add(_dtrow)
            _flag = False
        End If

        ' The issue date is checked whatever happened before, so both date errors can appear in
        ' one list.
        _ValidationResult = ClsGlobal.Validate_Date(_Var_infoClsTbHokms._DtSodor, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _ValidationResult <> ClsGlobal.ValidationResult.Valid Then
            Dim _dtrow As DataRow = _Var_Table.NewRow
            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
            _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblDtSodor.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblDtSodor.Text.Length - 1, 1)
            _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(_ValidationResult, "", "")
            _dtrow.Item("Type") = 2
            _Var_Table.Rows.Add(_dtrow)
            _flag = False
        End If

        ' The group must be nonzero, and its upper bound depends on the year: from 1388 the limit
        ' is 16, and before 1388 it is 20. The year split is the same one LblTabaghe uses for its
        ' caption. Example: group 18 is rejected for 1390/01/01 and accepted for 1380/01/01. The
        ' bound is checked only while _flag is True, because it reads the year.
        If _Var_infoClsTbHokms._Goroh = 0 Then
            Dim _dtrow As DataRow = _Var_Table.NewRow
            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
            _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblTabaghe.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblTabaghe.Text.Length - 1, 1)
            _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", "")
            _dtrow.Item("Type") = 2
            _Var_Table.Rows.Add(_dtrow)
            _flag = False
        ElseIf _flag = True Then
            If _Var_infoClsTbHokms._Goroh > 16 And CType(_Var_infoClsTbHokms._DtEjra.Substring(0, 4), Integer) > 1387 Then
                Dim _dtrow As DataRow = _Var_Table.NewRow
                _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblTabaghe.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblTabaghe.Text.Length - 1, 1)
                _dtrow.Item("Msg") = "طبقه شغلی در نهایت می تواند 16 باشد"
                _dtrow.Item("Type") = 2
                _Var_Table.Rows.Add(_dtrow)
                _flag = False
            ElseIf _Var_infoClsTbHokms._Goroh > 20 And CType(_Var_infoClsTbHokms._DtEjra.Substring(0, 4), Integer) < 1388 Then
                Dim _dtrow As DataRow = _Var_Table.NewRow
                _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblTabaghe.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblTabaghe.Text.Length - 1, 1)
                _dtrow.Item("Msg") = "گروه شغلی در نهایت می تواند 20 باشد"
                _dtrow.Item("Type") = 2
                _Var_Table.Rows.Add(_dtrow)
                _flag = False
            End If

        End If


        ' The decree number is trimmed before the empty test, so a value of only spaces counts as
        ' missing.
        If _Var_infoClsTbHokms._SnHokm.Trim = String.Empty Then
            Dim _dtrow As DataRow = _Var_Table.NewRow
            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
            _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Length - 1, 1)
            _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", "")
            _dtrow.Item("Type") = 2
            _Var_Table.Rows.Add(_dtrow)
            _flag = False
        End If


        ' The chosen type must be set, and only one decree of that type may exist for the same
        ' _ID_TbHBedehiKosor. The search returns the stored decrees with that type and record.
        If _Var_infoClsTbHokms._For_TypeBedehi = 0 Then
            Dim _dtrow As DataRow = _Var_Table.NewRow
            _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
            _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Length - 1, 1)
            _dtrow.Item("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", "")
            _dtrow.Item("Type") = 2
            _Var_Table.Rows.Add(_dtrow)
            _flag = False
        Else
            Dim _infoClsTbHokms_Search As New ClsTbHokms.InfoTable
            _infoClsTbHokms_Search._For_TypeBedehi = _Var_infoClsTbHokms._For_TypeBedehi
            _infoClsTbHokms_Search._ID_TbHBedehiKosor = _Var_infoClsTbHokms._ID_TbHBedehiKosor
            Dim _ClsTbHokmsAccess As New ClsTbHokmsAccess
            Dim _ClsTbHokms_Search As ClsTbHokms = _ClsTbHokmsAccess._Search(_infoClsTbHokms_Search, ClsGlobal._TypeDataBase.None, "", Nothing)
            ' More than one stored decree is always an error, and its message asks for the extra
            ' decrees to be deleted. Exactly one is an error only when its Id_TbHokms differs from
            ' this header's, so checking a saved decree again does not clash with itself. A new
            ' header carries key -1, so any stored decree of the same type is reported.
            If _ClsTbHokms_Search.Rows.Count > 1 Then
                Dim _dtrow As DataRow = _Var_Table.NewRow
                _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Length - 1, 1)
                _dtrow.Item("Msg") = "برای بدهی کسور بیش از یک حکم با نوع " & ClsGlobal.GetString_Selected_Hokm_For_Bedehi(CType(_infoClsTbHokms_Search._For_TypeBedehi, ClsGlobal._Selected_Hokm_For_Bedehi)) & " وارد شده است . احکام اضافه را از سیستم حذف نمایید"
                _dtrow.Item("Type") = 2
                _Var_Table.Rows.Add(_dtrow)
                _flag = False
            ElseIf _ClsTbHokms_Search.Rows.Count = 1 Then
                If (IIf(IsDBNull(_ClsTbHokms_Search.Rows(0).Item("Id_TbHokms")), 0, _ClsTbHokms_Search.Rows(0).Item("Id_TbHokms"))) <> _Var_infoClsTbHokms._Id_TbHokms Then
                    Dim _dtrow As DataRow = _Var_Table.NewRow
                    _dtrow.Item("Radif") = IIf(_index = -1, 0, _index + 1)
                    _dtrow.Item("Field") = _Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Remove(_Var_FrmInsertHokmBedehiKosor.LblSnHokm.Text.Length - 1, 1)
                    _dtrow.Item("Msg") = "برای بدهی کسور " & " یک حکم با نوع " & ClsGlobal.GetString_Selected_Hokm_For_Bedehi(CType(_infoClsTbHokms_Search._For_TypeBedehi, ClsGlobal._Selected_Hokm_For_Bedehi)) & " وارد شده است . چنانچه قصد تغییر آن را دارید . آن را انتخاب و ویرایش نمایید"
                    _dtrow.Item("Type") = 2
                    _Var_Table.Rows.Add(_dtrow)
                    _flag = False
                End If
            End If
        End If
        ' Item rows are checked only if the header passed. The codes present are collected into
        ' _list_ItemHokm for the required-item checks below. Every row call shares _Var_Table, so
        ' all row messages add up there. Each row call overwrites _flag, and the final result is
        ' decided again from the table at the end.
        If _flag Then
            Dim _list_ItemHokm As New List(Of Integer)
            Dim _list_FiNew As New List(Of Integer)
            If IsNothing(_Var_ClsTbItemHokm) = False Then
                ' DataRow items use their own Id_TbHokm as the fallback key and are passed with no
                ' form, so _Validation_Rows reaches its checks through its self-call.
                For Each _item_row As DataRow In _Var_ClsTbItemHokm.Rows
                    If IsDBNull(_item_row.Item("CodePardakht")) = False Then
                        _list_ItemHokm.Add(_item_row.Item("CodePardakht"))
                    End If
                    If IsDBNull(_item_row.Item("FiNew")) = False Then
                        _list_FiNew.Add(_item_row.Item("FiNew"))
                    End If
                    _flag = _Validation_Rows(_Fill_infoClsTbItemHokm_From_ClsTbItemHokmRow(_item_row, _item_row.Item("Id_TbHokm")), _Var_Table _
                                 , _index _
                                 , Nothing _
                                 , _Var_Dt_Ejra _
                                 , _Var_ClsTbItemHokm _
                                 , _Var_Err _
                                 , _Var_infoClsTbHokms)
                Next
            ElseIf IsNothing(_Var_GrdInfo_ItemHokm) = False Then
                ' Grid items are limited to ordinary records by RowType, which leaves out the
                ' new-record row. Rows without a header key use _Var_Nserial_Hokm.
                For Each _item_row As Janus.Windows.GridEX.GridEXRow In _Var_GrdInfo_ItemHokm.GetRows
                    If _item_row.RowType = Janus.Windows.GridEX.RowType.Record Then
                        If IsDBNull(_item_row.Cells.Item("CodePardakht").Value) = False Then
                            _list_ItemHokm.Add(_item_row.Cells.Item("CodePardakht").Value)
                        End If

                        _flag = _Validation_Rows(_Fill_infoClsTbItemHokm_From_GridexRow(_item_row, _Var_Nserial_Hokm) _
                                     , _Var_Table _
                                     , _index _
                                     , _Var_FrmInsertHokmBedehiKosor _
                                     , _Var_Dt_Ejra _
                                     , Nothing _
                                     , _Var_Err _
                                     , _Var_infoClsTbHokms)
                    End If
                Next
            End If
            Dim _dtrow As DataRow = _Var_Table.NewRow
            ' Required-item checks run only for grid input, which is what the OK button sends.
            ' Each missing code adds a message asking whether that item exists in the decree. Type
            ' 2 entries block the save, while Type 1 entries only warn and let the user continue
            ' from FrmKhata. Which codes are required depends on the year of _Var_Dt_Ejra: one
            ' list applies from 1388 on and another before.
            If IsNothing(_Var_GrdInfo_ItemHokm) = False Then
                ' From 1388 on, codes 86 and 88 must be present or the save is blocked. Code 2 is
                ' blocking too after the date tested below. Every later code in this branch only
                ' warns, and some apply only from a later year.
                If _Var_Dt_Ejra.Substring(0, 4) >= 1388 Then
                    If _list_ItemHokm.Contains(86) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(2, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(88) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(2, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    ' Code 2 is required only after 1392/03/26: in a later year, in a later month
                    ' of 1392, or in month 3 of 1392 with a day above 26. Example: 1392/03/27
                    ' requires it and 1392/03/26 does not. Month and day come from positions 5 and
                    ' 6 and positions 8 and 9 of the date.
                    If ((CLng(_Var_Dt_Ejra.Substring(0, 4)) > 1392) Or ((CLng(_Var_Dt_Ejra.Substring(0, 4)) = 1392) And (CLng(_Var_Dt_Ejra.Substring(5, 2)) > 3)) Or ((CLng(_Var_Dt_Ejra.Substring(0, 4)) = 1392) And (CLng(_Var_Dt_Ejra.Substring(5, 2)) = 3) And (CLng(_Var_Dt_Ejra.Substring(8, 2)) > 26))) Then
                        ' Written as 02, this is simply the integer 2; the leading zero changes
                        ' nothing, and the same holds for 04 below.
                        If _list_ItemHokm.Contains(02) = False Then


                            _dtrow = _Var_Table.NewRow()
                            _dtrow("Radif") = CType(_index + 1, String)
                            _dtrow("Msg") = "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                            _dtrow("Type") = CType(2, String)
                            _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                             & " جدول حکم "
                            _Var_Table.Rows.Add(_dtrow)
                            _flag = False
                        End If
                    End If
                    ' From this check on, missing codes are reported as Type 1, so on their own
                    ' they only trigger a warning dialog.
                    If _list_ItemHokm.Contains(90) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "تفاوت تطبیق یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(87) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده مدیریت یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(91) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده ایثارگری یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(04) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده سختی کار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If

                    ' Code 66 is expected only after month 11 of 1394, that is from 1394/12 or in
                    ' any later year. A date of 1394/11/30 does not require it.
                    If ((_Var_Dt_Ejra.Substring(0, 4) > 1394)) Or ((_Var_Dt_Ejra.Substring(0, 4) = 1394) And (_Var_Dt_Ejra.Substring(5, 2) > 11)) Then
                        If _list_ItemHokm.Contains(66) = False Then


                            _dtrow = _Var_Table.NewRow()
                            _dtrow("Radif") = CType(_index + 1, String)
                            _dtrow("Msg") = "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                            _dtrow("Type") = CType(1, String)
                            _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                             & " جدول حکم "
                            _Var_Table.Rows.Add(_dtrow)
                            _flag = False
                        End If
                    End If
                    ' Code 116 is expected from 1397 on and code 115, below, from 1398 on. Both
                    ' are compared by year alone, without month or day.
                    If (_Var_Dt_Ejra.Substring(0, 4) > 1396) Then
                        If _list_ItemHokm.Contains(116) = False Then


                            _dtrow = _Var_Table.NewRow()
                            _dtrow("Radif") = CType(_index + 1, String)
                            _dtrow("Msg") = "تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97  یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                            _dtrow("Type") = CType(1, String)
                            _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                             & " جدول حکم "
                            _Var_Table.Rows.Add(_dtrow)
                            _flag = False
                        End If

                    End If
                    If (_Var_Dt_Ejra.Substring(0, 4) > 1397) Then
                        If _list_ItemHokm.Contains(115) = False Then


                            _dtrow = _Var_Table.NewRow()
                            _dtrow("Radif") = CType(_index + 1, String)
                            _dtrow("Msg") = "تفاوت بند (ی) تبصره 12 ق ب سال 98 یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                            _dtrow("Type") = CType(1, String)
                            _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                             & " جدول حکم "
                            _Var_Table.Rows.Add(_dtrow)
                            _flag = False
                        End If

                    End If
                    If _list_ItemHokm.Contains(24) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "خدمت در مناطق جنگ زده یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(13) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حداقل دریافتی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(77) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده نشان دولتی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(114) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "مابه التفاوت تبصره 2 بند ذ ماده 87 یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(93) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "تفاوت تطبیق مقامات یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(123) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "كاهش ناشي ازاجراي جزء1بندالف تبصره 12 ق.ب 1400 یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(124) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = " تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب 1401 یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(125) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = " فوق العاده رتبه بندی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(126) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = " ترمیم حقوق یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(112) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = " فوق العاده تخصصی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(129) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = " فوق العاده خاص یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(113) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = " فوق العاده مدرسه یاران یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                Else
                    ' Before 1388 a different list applies. Codes 1 and 2 are required as blocking
                    ' errors, and every other code in this branch only warns. The year comes from
                    ' _Var_Dt_Ejra, which the OK button takes from TxtDtEjra.
                    If _list_ItemHokm.Contains(1) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حقوق مبنا یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(2, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(2) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(2, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If

                    If _list_ItemHokm.Contains(50) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "افزایش سنواتی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(49) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "افزایش سنواتی بسیج یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(13) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حداقل دریافتی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(63) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده جذب یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(57) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده جذب مدیران یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(26) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حق مسئولیت یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(04) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده سختی کار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(66) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده ویژه یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(85) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "ترمیم فوق العاده جذب یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(54) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "ترمیم فوق العاده برجستگی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(60) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده استثنائی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(59) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "تفاوت حقوق باهیئت علمی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(5) = False Then


                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "محرومیت روستا یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If

                    If _list_ItemHokm.Contains(43) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حق فنی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(03) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "تفاوت تطبییق یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(25) = False Then

                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "حق سرپرستی یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If
                    If _list_ItemHokm.Contains(28) = False Then
                        _dtrow = _Var_Table.NewRow()
                        _dtrow("Radif") = CType(_index + 1, String)
                        _dtrow("Msg") = "فوق العاده نوبت كاری یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. آیا این آیتم در حكم وجود دارد."
                        _dtrow("Type") = CType(1, String)
                        _dtrow("Field") = " ردیف " & CType(_index + 1, String) _
                                         & " جدول حکم "
                        _Var_Table.Rows.Add(_dtrow)
                        _flag = False
                    End If

                End If

            End If

        End If
        ' The results window is created on every call but shown only when _index is -1 and the
        ' table has messages. The person columns Code, Name, Family and CMeli are hidden, leaving
        ' only the message columns laid out below.
        Dim _FrmKhata As New FrmKhata
        _FrmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
        _FrmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
        _FrmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
        _FrmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False

        Dim _viewError As New DataView
        ' With _index -1 and any messages: if no Type 2 row exists, the window offers a continue
        ' button and a warnings-only title; otherwise its title names warnings and errors and the
        ' button is hidden. Example: two Type 1 rows and no Type 2 row show the window with
        ' continue, and the result is True unless the dialog returns Cancel.
        If _Var_Table.Rows.Count > 0 And _index = -1 Then
            _viewError.Table = _Var_Table
            _viewError.RowFilter = "Type=2"
            _FrmKhata.BtnContinue.Visible = _viewError.Count = 0
            _FrmKhata.Text = IIf(_viewError.Count = 0, "نمایش هشدارها", "نمایش هشدارها و خطاها")

            _FrmKhata.Grdinfo.DataSource = _Var_Table
            _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Clear()
            If _index = -1 Then
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 3
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Field"), 0, 0)
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Msg"), 0, 1)
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Type"), 0, 2)

            Else

                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 4
                _FrmKhata.Grdinfo.RootTable.Columns.Item("Radif").RowSpan = 2
                _FrmKhata.Grdinfo.RootTable.Columns.Item("Radif").Width = 200
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Radif"), 0, 0)
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Field"), 0, 1)
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Msg"), 0, 2)
                _FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_FrmKhata.Grdinfo.RootTable.Columns("Type"), 0, 3)

            End If
            ' Spans and widths are set after the columns are placed. Msg is 1000 wide and Field
            ' and Type are each 200, so long messages get most of the width.
            _FrmKhata.Grdinfo.RootTable.Columns("Field").RowSpan = 2

            _FrmKhata.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
            _FrmKhata.Grdinfo.RootTable.Columns("Type").RowSpan = 2
            _FrmKhata.Grdinfo.RootTable.Columns("Msg").Width = 1000
            _FrmKhata.Grdinfo.RootTable.Columns("Field").Width = 200
            _FrmKhata.Grdinfo.RootTable.Columns("Type").Width = 200
            ' Warnings only: the window is shown when at least one Type 1 row exists, and any
            ' dialog result other than Cancel counts as accepting the warnings. The result
            ' therefore follows the user's choice instead of the per-check flags.
            If _viewError.Count = 0 Then
                _viewError.Table = _Var_Table
                _viewError.RowFilter = "Type=1"
                If _viewError.Count <> 0 Then
                    If _FrmKhata.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                        _flag = True
                    Else
                        _flag = False
                    End If
                End If
            Else
                ' With any Type 2 row, the window is shown for reading only and the result is
                ' always False, so the caller does not go on.
                _FrmKhata.ShowDialog()
                _FrmKhata.BtnContinue.Visible = False
                _FrmKhata.BtnCancel.Text = "بستن"
                _flag = False

            End If
        ElseIf _Var_Table.Rows.Count > 0 Then
            ' With a row index no window appears. The result is True exactly when no Type 2 row
            ' exists, so warnings never block in this path.
            _viewError.Table = _Var_Table
            _viewError.RowFilter = "Type=2"
            _flag = _viewError.Count = 0

        End If
        ' The window is disposed on every path, whether or not it was shown.
        _FrmKhata.Dispose()
        Return _flag
    End Function

    ''' <summary>
    ''' Re-evaluates which inputs are open whenever the execution date changes. In _insert or _Edit
    ''' mode, only a ten-character date that Validate_Date accepts opens the grid, numeric boxes,
    ''' text boxes, combos and OK. In view-only modes a valid date changes nothing. An incomplete or
    ''' invalid date locks everything again, so typing the date one character at a time keeps the
    ''' form locked until the tenth character.
    ''' </summary>
    Private Sub TxtDtEjra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDtEjra.TextChanged
        If ((TxtDtEjra.Text.Length = 10) AndAlso ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid) Then
            If (_State_Form = ClsGlobal._state._insert) Or (_State_Form = ClsGlobal._state._Edit) Then
                Me.Grdinfo_ItemHokm.RootTable.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                Me.Grdinfo_ItemHokm.RootTable.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                Me.Grdinfo_ItemHokm.RootTable.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                NumTabaghe.Enabled = True
                NumPaye.Enabled = True
                TxtDtSodor.Enabled = True
                TxtSnHokm.Enabled = True
                BtnOk.Visible = True
                CmbMadrak.Enabled = True
                CmbSelected_Hokm_For_Bedehi.Enabled = True
                CmbTypeEstestekhdam.Enabled = True

                ' Before 1388, scores do not apply: the score column is hidden and locked. The
                ' step can be edited only before 1370. Otherwise it is forced to 0.
                If TxtDtEjra.Text.Substring(0, 4) < 1388 Then
                    Grdinfo_ItemHokm.RootTable.Columns.Item("ScoreNew").EditType = Janus.Windows.GridEX.EditType.NoEdit
                    Grdinfo_ItemHokm.RootTable.Columns.Item("ScoreNew").Visible = False
                    If TxtDtEjra.Text.Substring(0, 4) < 1370 Then
                        NumPaye.Enabled = True
                    Else
                        NumPaye.Enabled = False
                        NumPaye.Value = 0
                    End If
                    LblTabaghe.Text = "گروه :"
                Else
                    LblTabaghe.Text = "طبقه :"
                    NumPaye.Enabled = False
                    NumPaye.Value = 0
                End If
            End If
        Else
            ' Locked state: inputs are disabled, the grid refuses changes, the score column is
            ' hidden and the step is reset to 0. The combos' ReadOnly flags are cleared, so only
            ' Enabled governs them when a valid date opens them again.
            NumTabaghe.Enabled = False
            NumPaye.Enabled = False
            TxtDtSodor.Enabled = False
            TxtSnHokm.Enabled = False
            BtnOk.Visible = False
            TxtReshteMadrak.ReadOnly = False
            CmbMadrak.Enabled = False
            CmbSelected_Hokm_For_Bedehi.Enabled = False
            CmbTypeEstestekhdam.Enabled = False
            CmbMadrak.ReadOnly = False
            CmbSelected_Hokm_For_Bedehi.ReadOnly = False
            CmbTypeEstestekhdam.ReadOnly = False

            Me.Grdinfo_ItemHokm.RootTable.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
            Me.Grdinfo_ItemHokm.RootTable.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
            Me.Grdinfo_ItemHokm.RootTable.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Grdinfo_ItemHokm.RootTable.Columns.Item("ScoreNew").Visible = False
            NumPaye.Enabled = False
            NumPaye.Value = 0

        End If
    End Sub

    ''' <summary>
    ''' Runs before the grid commits a new row and decides whether to accept it. For a decree not
    ''' yet saved (_NSerial_Hokm -1), the header is validated without grid rows, so the item rules
    ''' are skipped, and then inserted. The returned key becomes _NSerial_Hokm, and a returned -1
    ''' counts as failure. Later rows skip this step because the key is already set.
    ''' </summary>
    Private Sub Grdinfo_ItemHokm_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Grdinfo_ItemHokm.AddingRecord
        If IsNothing(Grdinfo_ItemHokm.CurrentRow) = False And IsDBNull(Grdinfo_ItemHokm.CurrentRow) = False Then
            If Grdinfo_ItemHokm.CurrentRow.RowType = Janus.Windows.GridEX.RowType.NewRecord Then
                Dim _Flag As Boolean = True
                Dim _infoClsTbHokms As ClsTbHokms.InfoTable = _Fill_infoClsTbHokms()
                If (_NSerial_Hokm = -1) Then
                    If _Validation(_infoClsTbHokms,,, Me,,, _NSerial_Hokm, TxtDtEjra.Text) Then
                        Dim _ClsTbHokmsAccess As New ClsTbHokmsAccess
                        _NSerial_Hokm = _ClsTbHokmsAccess._Insert(_infoClsTbHokms, ClsGlobal._TypeDataBase.None, "")
                        _Flag = IIf(_NSerial_Hokm = -1, False, True)
                    Else
                        _Flag = False
                    End If
                End If
                If _Flag Then
                    ' The new row is checked alone. _Validation_Rows builds and discards its own
                    ' error table, so only its Boolean is used, and an invalid row is refused
                    ' through e.Cancel. The header from _Fill_infoClsTbHokms supplies the group
                    ' and date for the code-1 check.
                    e.Cancel = Not (_Validation_Rows(_Fill_infoClsTbItemHokm_From_GridexRow(Grdinfo_ItemHokm.CurrentRow, _NSerial_Hokm) _
                                                     , Nothing _
                                                     , Grdinfo_ItemHokm.Row _
                                                     , Me _
                                                     , TxtDtEjra.Text _
                                                     , Nothing _
                                                     , Khata _
                                                     , _infoClsTbHokms))
                Else
                    ' When the header could not be validated or saved, the row is refused and the
                    ' message says the item cannot be added because the decree could not be
                    ' inserted.
                    MsgBox("با توجه به عدم امکان درج حکم ، امکان درج این بند نیز وجود ندارد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checks each cell edit before the grid accepts it, and only while the grid itself has focus.
    ''' A refused edit sets e.Cancel and restores e.InitialValue, so the cell returns to its old
    ''' value. Only the payment code, score and amount columns are checked; edits in other columns
    ''' pass through.
    ''' </summary>
    Private Sub Grdinfo_ItemHokm_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles Grdinfo_ItemHokm.UpdatingCell
        If (IsDBNull(Grdinfo_ItemHokm.CurrentRow) = False) And (IsNothing(Grdinfo_ItemHokm.CurrentRow) = False) And ActiveControl.Name = Grdinfo_ItemHokm.Name Then
            Dim _infoClsTbItemHokm As New ClsTbItemHokm.InfoTable
            _infoClsTbItemHokm._CodePardakht = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("CodePardakht").Value) = True, 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("CodePardakht").Value)
            _infoClsTbItemHokm._FiNew = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiNew").Value) = True, 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiNew").Value)
            _infoClsTbItemHokm._FiOld = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiOld").Value) = True, 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiOld").Value)
            _infoClsTbItemHokm._ID_TbHokm = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("Id_TbHokm").Value) = True, _NSerial_Hokm, Grdinfo_ItemHokm.CurrentRow.Cells.Item("Id_TbHokm").Value)
            _infoClsTbItemHokm._ID_TbItemHokm = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("ID_TbItemHokm").Value) = True, 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("ID_TbItemHokm").Value)
            _infoClsTbItemHokm._ScoreNew = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("ScoreNew").Value) = True, 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("ScoreNew").Value)
            _infoClsTbItemHokm._ScoreOld = IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("ScoreOld").Value) = True, 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("ScoreOld").Value)


            ' A payment code must be numeric and present in the CodePardakht domain list. A
            ' non-numeric value gets a message, while an unknown numeric code is reverted without
            ' one.
            If e.Column.Key = "CodePardakht" Then
                _infoClsTbItemHokm._CodePardakht = IIf(IsDBNull(e.Value) = True, 0, e.Value)
                If Not IsNumeric(IIf(IsDBNull(e.Value) = True, 0, e.Value)) Then
                    MsgBox("مقدار کد پرداخت ، باید مقداری عددی باشد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                    e.Value = e.InitialValue
                Else
                    Dim _View As New DataView
                    _View.Table = New ClsDomain(ClsGlobal._Enum.CodePardakht, False)
                    _View.RowFilter = "Id_Domain=" & IIf(IsDBNull(e.Value) = True, 0, e.Value)
                    If _View.Count = 0 Then
                        e.Cancel = True
                        e.Value = e.InitialValue
                    Else
                        If CType(TxtDtEjra.Text.Substring(0, 4), Integer) > 1388 Then
                            If (IIf(IsDBNull(IIf(IsDBNull(e.Value) = True, 0, e.Value)) = True, 0, e.Value) = ClsGlobal.CodePardakht.TafavotTatbigh) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.TafavotTatbighIsargaran) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.TafavotTatbighModiriat) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.AfzayeshJezeBBand11) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.FogholAdeVizheh) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.FogholadeRotbeBandi) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.TafavotTatbighSal90) Or (IIf(IsDBNull(e.Value) = True, 0, e.Value) = ClsGlobal.CodePardakht.FogholadeIsargariMade51) Then
                            End If
                        End If
                    End If

                End If
            ElseIf e.Column.Key = "ScoreNew" Then

                _infoClsTbItemHokm._ScoreNew = IIf(IsDBNull(e.Value) = True, 0, e.Value)
                If Not IsNumeric(IIf(IsDBNull(e.Value) = True, 0, e.Value)) Then
                    MsgBox("مقدار امتیاز ، باید مقداری عددی باشد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                    e.Value = e.InitialValue
                Else
                    ' A numeric score recomputes the row amount for the codes in the first Case
                    ' list: FiNew becomes the score times Calc_Zarib for the year in
                    ' TxtDtEjraBedehi. Example: score 200 with a factor of 1,500 sets FiNew to
                    ' 300,000. Rows with an empty code, or a code in neither list, keep their
                    ' amount.
                    If Not IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("CodePardakht").Value) Then
                        Select Case Grdinfo_ItemHokm.CurrentRow.Cells.Item("CodePardakht").Value
                            Case ClsGlobal.CodePardakht.Shoghl_Herfei, ClsGlobal.CodePardakht.HaghShoghl, ClsGlobal.CodePardakht.FogholAdeModiriat, ClsGlobal.CodePardakht.HaghShaghel, ClsGlobal.CodePardakht.FogholAdeIsargari, ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, ClsGlobal.CodePardakht.FogholadeSakhtiKar, ClsGlobal.CodePardakht.Tarmim, ClsGlobal.CodePardakht.FogholadeTakhassosi, ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati, ClsGlobal.CodePardakht.FogholadeKhas

                                Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiNew").Value = IIf(IsDBNull(e.Value) = True, 0, e.Value) * ClsGlobal.Calc_Zarib(TxtDtEjraBedehi.Text.Substring(0, 4), 0)
                            ' For TafavotBandYe98 and Tadil, the amount follows the TxtDtEjra
                            ' year, and only while that date is valid. For years above 1400, and
                            ' for 1397 and earlier, FiNew is set to 0. For 1398 to 1400 it is the
                            ' score times the default factor for the TxtDtEjraBedehi year.
                            ' Example: a 1399 decree with score 10 and a factor of 5,000 gets
                            ' 50,000.
                            Case ClsGlobal.CodePardakht.TafavotBandYe98, ClsGlobal.CodePardakht.Tadil
                                If (TxtDtEjra.Text.Length = 10) AndAlso ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                                    If TxtDtEjra.Text.Substring(0, 4) > 1400 Then
                                        Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiNew").Value = 0
                                    ElseIf TxtDtEjra.Text.Substring(0, 4) > 1397 Then
                                        Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiNew").Value = IIf(IsDBNull(e.Value) = True, 0, e.Value) * ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(CType(TxtDtEjraBedehi.Text.Substring(0, 4), Integer))
                                    Else
                                        Grdinfo_ItemHokm.CurrentRow.Cells.Item("FiNew").Value = 0
                                    End If
                                End If

                        End Select
                    End If
                End If
            ElseIf e.Column.Key = "FiNew" Then
                ' An amount must be numeric and nonzero. A zero is refused with a message telling
                ' the user to delete the row instead. This matches _Validation_Rows, which treats
                ' a zero amount as an error.
                _infoClsTbItemHokm._FiNew = IIf(IsDBNull(e.Value) = True, 0, e.Value)
                If Not IsNumeric(IIf(IsDBNull(e.Value) = True, 0, e.Value)) Then
                    MsgBox("مقدار مبلغ ، باید مقداری عددی باشد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                    e.Value = e.InitialValue
                Else
                    If IIf(IsDBNull(IIf(IsDBNull(e.Value) = True, 0, e.Value)) = True, 0, e.Value) = 0 Then
                        MsgBox("مقدار مبلغ ، نمی تواند صفر باشد . در صورتی که می خواهید مبلغ این ردیف را صفر نمایید. ، این ردیف را حذف کنید", MsgBoxStyle.Critical, "")
                        e.Cancel = True
                        e.Value = e.InitialValue
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves a committed row at once. A row whose ID_TbItemHokm is 0 or less is inserted and any
    ''' other is updated. After a successful save the grid is reloaded, so it shows stored values
    ''' and ids. Like the cell check, it acts only while the grid has focus.
    ''' </summary>
    Private Sub Grdinfo_ItemHokm_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grdinfo_ItemHokm.RecordUpdated
        If (IsDBNull(Grdinfo_ItemHokm.CurrentRow) = False) And (IsNothing(Grdinfo_ItemHokm.CurrentRow) = False) And ActiveControl.Name = Grdinfo_ItemHokm.Name Then
            Dim _infoClsTbItemHokm As ClsTbItemHokm.InfoTable = _Fill_infoClsTbItemHokm_From_GridexRow(Grdinfo_ItemHokm.CurrentRow, _NSerial_Hokm)

            ' An unsaved row carries ID 0 from _Fill_infoClsTbItemHokm_From_GridexRow. When
            ' _Insert returns -1 or _Update returns False, no reload happens and the grid keeps
            ' the typed values.
            If _infoClsTbItemHokm._ID_TbItemHokm <= 0 Then
                Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
                Dim _strNewId As Long = _ClsTbItemHokmAccess._Insert(_infoClsTbItemHokm, ClsGlobal._TypeDataBase.None, "")
                If _strNewId <> -1 Then
                    _LoadData(_NSerial_Hokm)
                End If
            Else
                Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
                If (_ClsTbItemHokmAccess._Update(_infoClsTbItemHokm)) Then
                    _LoadData(_NSerial_Hokm)
                End If
            End If
        End If


    End Sub


    Private Sub Grdinfo_ItemHokm_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grdinfo_ItemHokm.RecordsDeleted
        If (IsDBNull(Grdinfo_ItemHokm.CurrentRow) = False) And (IsNothing(Grdinfo_ItemHokm.CurrentRow) = False) And ActiveControl.Name = Grdinfo_ItemHokm.Name Then
            Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
            ' This deletes through the access class, using the ID_TbItemHokm cell of the current
            ' row, the deleted one (0 when empty). The grid is reloaded when the delete succeeds.
            Dim _intEffectedRows As Boolean = _ClsTbItemHokmAccess._Delete(CType(IIf(IsDBNull(Grdinfo_ItemHokm.CurrentRow.Cells.Item("ID_TbItemHokm").Value), 0, Grdinfo_ItemHokm.CurrentRow.Cells.Item("ID_TbItemHokm").Value), Long))
            If _intEffectedRows Then
                _LoadData(_NSerial_Hokm)
            End If

        End If


    End Sub

    ''' <summary>
    ''' Fills the grid for the current key and only then marks the form as loaded. Value changes to
    ''' the numeric boxes before this point do not touch the database.
    ''' </summary>
    Private Sub FrmInsertHokmBedehiKosor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _LoadData(_NSerial_Hokm)
        _Form_Loaded = True
    End Sub

    ''' <summary>
    ''' OK runs the full check: the header, every grid row, and the required-item lists for the
    ''' decree year. It passes _index -1, so FrmKhata shows any messages. Only a True result closes
    ''' the form with DialogResult.OK. Errors, or a cancelled warning dialog, leave the form open.
    ''' The rows themselves were already stored by the grid handlers.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation(_Fill_infoClsTbHokms(), Nothing _
                                   , -1 _
                                     , Me _
                                 , Nothing _
                                     , Grdinfo_ItemHokm _
                                     , _NSerial_Hokm _
                                     , TxtDtEjra.Text _
                                     , Nothing) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closes with DialogResult.Cancel. Rows already written by the grid handlers stay in the
    ''' database.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' TxtReshteMadrak is writable only when the selected Madrak value is above 8. Its text is
    ''' cleared on every change, so switching the selection always discards what was typed there.
    ''' </summary>
    Private Sub CmbMadrak_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMadrak.SelectedValueChanged
        If IsNothing(CmbMadrak.SelectedValue) = False Then
            If CmbMadrak.SelectedValue > 8 Then
                TxtReshteMadrak.ReadOnly = False
                TxtReshteMadrak.Enabled = True
                TxtReshteMadrak.Text = String.Empty
            Else
                TxtReshteMadrak.ReadOnly = True
                TxtReshteMadrak.Text = String.Empty
            End If
        Else
            TxtReshteMadrak.ReadOnly = True
            TxtReshteMadrak.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Inserts the added row with _NSerial_Hokm as its header key, and reloads the grid when the
    ''' insert returns a key other than -1.
    ''' </summary>
    Private Sub Grdinfo_ItemHokm_RecordAdded(ByVal sender As Object, ByVal e As EventArgs) Handles Grdinfo_ItemHokm.RecordAdded
        Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
        Dim _strNewId As Long = _ClsTbItemHokmAccess._Insert(_Fill_infoClsTbItemHokm_From_GridexRow(Grdinfo_ItemHokm.CurrentRow, _NSerial_Hokm), ClsGlobal._TypeDataBase.None, "")
        If _strNewId <> -1 Then
            _LoadData(_NSerial_Hokm)


        End If
    End Sub

    ''' <summary>
    ''' Recomputes the stored code-1 row when the group changes, but only after Load and with a
    ''' valid date. Before 1370 the amount is Calc_hoghogh_Before1370 of group and step, times
    ''' Calc_Zarib of the date text. From 1370 to 1387 it is _Calc_Mabna of group and year. From
    ''' 1388 on nothing changes. The new amount is written straight to the database and the grid is
    ''' reloaded.
    ''' </summary>
    Private Sub NumTabaghe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumTabaghe.ValueChanged
        If ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And _Form_Loaded Then
            If TxtDtEjra.Text.Substring(0, 4) < 1370 Then
                Dim _ViewCalc As New DataView
                _ViewCalc.Table = Grdinfo_ItemHokm.DataSource
                _ViewCalc.RowFilter = "CodePardakht=1"
                ' Only a single code-1 row is updated; with none, or several, the change goes
                ' nowhere. The record carries just the new FiNew and the row id, which becomes -1
                ' when the id is empty.
                If _ViewCalc.Count = 1 Then
                    Dim _infoClsTbItemHokm As New ClsTbItemHokm.InfoTable
                    ' Example: if Calc_hoghogh_Before1370 gives 300 for group 5 and step 2, and
                    ' the factor is 40, the stored amount becomes 12,000.
                    _infoClsTbItemHokm._FiNew = ClsGlobal.Calc_hoghogh_Before1370(NumTabaghe.Value, NumPaye.Value) * ClsGlobal.Calc_Zarib(TxtDtEjra.Text, 0)
                    _infoClsTbItemHokm._ID_TbItemHokm = IIf(IsDBNull(_ViewCalc.Item(0)("ID_TbItemHokm")) = True, -1, _ViewCalc.Item(0)("ID_TbItemHokm"))
                    Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
                    If (_ClsTbItemHokmAccess._Update(_infoClsTbItemHokm)) Then
                        _LoadData(_NSerial_Hokm)
                    End If

                End If
            ElseIf TxtDtEjra.Text.Substring(0, 4) < 1388 Then
                Dim _ViewCalc As New DataView
                _ViewCalc.Table = Grdinfo_ItemHokm.DataSource
                _ViewCalc.RowFilter = "CodePardakht=1"
                If _ViewCalc.Count = 1 Then
                    Dim _infoClsTbItemHokm As New ClsTbItemHokm.InfoTable
                    _infoClsTbItemHokm._FiNew = ClsGlobal._Calc_Mabna(NumTabaghe.Value, CType(TxtDtEjra.Text.Substring(0, 4), Integer))
                    _infoClsTbItemHokm._ID_TbItemHokm = IIf(IsDBNull(_ViewCalc.Item(0)("ID_TbItemHokm")) = True, -1, _ViewCalc.Item(0)("ID_TbItemHokm"))
                    Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
                    If (_ClsTbItemHokmAccess._Update(_infoClsTbItemHokm)) Then
                        _LoadData(_NSerial_Hokm)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the pre-1370 branch of NumTabaghe_ValueChanged for step changes. It uses the same
    ''' single code-1 row, a direct database update, and a reload after success.
    ''' </summary>
    Private Sub NumPaye_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumPaye.ValueChanged
        If ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And _Form_Loaded Then
            ' Only decrees dated before 1370 recompute the base pay when the step
            ' changes. In other years this handler does nothing.
            If TxtDtEjra.Text.Substring(0, 4) < 1370 Then
                Dim _ViewCalc As New DataView
                _ViewCalc.Table = Grdinfo_ItemHokm.DataSource
                _ViewCalc.RowFilter = "CodePardakht=1"
                If _ViewCalc.Count = 1 Then
                    Dim _infoClsTbItemHokm As New ClsTbItemHokm.InfoTable
                    ' Group and step are both read from the boxes, so the amount reflects the
                    ' current pair whichever box changed.
                    _infoClsTbItemHokm._FiNew = ClsGlobal.Calc_hoghogh_Before1370(NumTabaghe.Value, NumPaye.Value) * ClsGlobal.Calc_Zarib(TxtDtEjra.Text, 0)
                    _infoClsTbItemHokm._ID_TbItemHokm = IIf(IsDBNull(_ViewCalc.Item(0)("ID_TbItemHokm")) = True, -1, _ViewCalc.Item(0)("ID_TbItemHokm"))
                    Dim _ClsTbItemHokmAccess As New ClsTbItemHokmAccess
                    If (_ClsTbItemHokmAccess._Update(_infoClsTbItemHokm)) Then
                        _LoadData(_NSerial_Hokm)
                    End If

                End If
            End If
        End If
    End Sub

End Class
