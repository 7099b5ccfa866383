Imports Janus.Windows.GridEX
Public Class FrmHistoryModiriat
    ''' <summary>
    ''' Key of the person record this form works on. A value of -1 means no person is stored yet.
    ''' BtnOK_Click then inserts one and keeps the returned key here, so a second press of OK
    ''' updates that person instead of inserting a new one.
    ''' </summary>
    Public _Nserial_ID_TbPrs As Int64 = -1
    ''' <summary>
    ''' Key of the header under which the grid's detail rows are stored and searched. A value of -1
    ''' means no header exists yet. _LoadData_HistoryModiriat, BtnNew_Click and BtnOK_Click each
    ''' insert a header and set this field when they find it still at -1. Every detail row written
    ''' by this form is tied to this key.
    ''' </summary>
    Public _Nserial_ID_TbHeaderHistoryModiriat As Int64 = -1
    ''' <summary>
    ''' Holds the header key only when the header was created by the automatic import or by
    ''' BtnNew_Click. Those paths have already stored the grid's rows under it. BtnOK_Click compares
    ''' this value with the current header key and picks Update for its rows when they are equal. It
    ''' picks Insert when they differ, for example when the header was just inserted by BtnOK_Click
    ''' itself.
    ''' </summary>
    Public _Nserial_ID_TbHeaderHistoryModiriat_Edit As Int64 = -1
    Public _Dt_Ejra As String = String.Empty
    ''' <summary>
    ''' Message table shared by _Validation, _Validation_TbDetailHistoryModiriat_All, _AddSaveError
    ''' and BtnOK_Click. Its columns are added on first use. Each FrmKhata dialog binds its grid
    ''' straight to this table. Rows added by any of these methods pile up until _Validation or
    ''' BtnOK_Click clears them, so one dialog can show messages from several stages.
    ''' </summary>
    Dim objDataTableKhata As New DataTable("Khata")
#Region "Variables"
    ''' <summary>
    ''' Chooses the form's mode. In Demo mode the load handler runs _Intialize, which disables OK,
    ''' and makes the code box editable.
    ''' </summary>
    Public _Type_Faraiand As ClsGlobal._Faraiand = _Faraiand.Demo
    ''' <summary>
    ''' Read by _Intialize to hide or lock the serial and issue-date controls. Read by _Validation,
    ''' which requires those two fields only in the _OK state.
    ''' </summary>
    Public _Form_State As ClsGlobal._state = _state._None
    Public _Status As ClsGlobal._StateHokm = _StateHokm._Pish
    ''' <summary>
    ''' Type given to any header that the import in _LoadData_HistoryModiriat or BtnNew_Click
    ''' inserts. BtnOK_Click writes the fixed type 1 instead when it inserts or updates the header.
    ''' </summary>
    Public _Var_Type_History As ClsGlobal._Type_History = _Type_History._FogholadeModiriat
#End Region

#Region "sub and function"

    ''' <summary>
    ''' Sets up controls from _Type_Faraiand and _Form_State. In the insert state, the serial and
    ''' issue-date boxes and their labels are hidden. In the None state they stay visible but
    ''' disabled. Other states leave these controls as they are. The load handler calls this only in
    ''' Demo mode.
    ''' </summary>
    Public Sub _Intialize()

        ' OK stays disabled here until _LoadData_HistoryModiriat finds at least one stored detail
        ' row and turns it back on.
        If _Type_Faraiand = _Faraiand.Demo Then
            BtnOK.Enabled = False
        End If

        If _Form_State = _state._insert Then
            TxtSn.Visible = False
            TxtDtSodor.Visible = False
            LblSn.Visible = False
            LblDtSodor.Visible = False
        ElseIf _Form_State = _state._None Then
            TxtSn.Enabled = False
            TxtDtSodor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Binds the grid to the detail rows of the current header, and imports rows from the employee
    ''' history view first when needed. An import runs only when ClsGlobal._IsConnectPajohesh is
    ''' True and either the header has no rows yet or _Reset is True. Only view rows whose post
    ''' description contains one of four fixed title words are stored. A header is created on the
    ''' first such row if none exists. The grid is rebound at the end whether or not an import ran.
    ''' </summary>
    Public Sub _LoadData_HistoryModiriat(Optional ByVal _Reset As Boolean = False)
        Dim _ClsInfo_TbDetailHistoryModiriat As New ClsTbDetailHistoryModiriatData.InfoTable
        _ClsInfo_TbDetailHistoryModiriat._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat
        ' This first search only decides whether an import is needed. The grid is bound to a
        ' second search at the end, after any inserts, so newly imported rows appear at once.
        Dim _TbDetailHistoryModiriat As ClsTbDetailHistoryModiriatData = (New ClsTbDetailHistoryModiriatAccess).Search_ClsTbDetailHistoryModiriatData(_ClsInfo_TbDetailHistoryModiriat)


        ' Or and And here do not short-circuit, so every part is evaluated. The effect is that a
        ' header that already has rows is imported again only when _Reset is True. In the shown
        ' code, only BtnRetry_Click passes True.
        If (_TbDetailHistoryModiriat.Rows.Count = 0 Or _Reset = True) And ClsGlobal._IsConnectPajohesh = True Then
            If _Reset Then
                ' On reset, the access class is asked to remove the rows stored under this header
                ' key before the import. This keeps the new import from being added on top of the
                ' old one.
                Call New ClsTbDetailHistoryModiriatAccess().Delete_ID_TbHeaderHistoryModiriat(_Nserial_ID_TbHeaderHistoryModiriat)
            End If
            Dim _shortinfo As New ShortHistoryEmployeesView.InfoTable
            ' The view is searched by the person code typed in TxtCode. CType throws on empty or
            ' non-numeric text, so a numeric code must be in that box whenever an import is
            ' attempted.
            _shortinfo._EmpID = CType(TxtCode.Text, Int64)
            Dim _shortData As ShortHistoryEmployeesView = (New ShortHistoryEmployeesAccess).Search_ShortHistoryEmployeesView(_shortinfo)

            ' Adds a Caption column only when the view lacks one, so rows without a post
            ' description can be tagged. The tag stays in this local table and is neither stored
            ' nor bound to any control.
            If IsNothing(_shortData.Columns("Caption")) Then
                _shortData.Columns.Add("Caption")
            End If
            Dim Sum_Day As Integer = 0
            Dim Row As DataRow
            For Each Row In _shortData.Rows
                If Not IsDBNull(Row("SazPostDescription")) Then
                    ' Each of the four tests normalises the description with ClsGlobal._FixFarsi
                    ' and then looks for one fixed title word with Contains. A row that contains
                    ' any of the words is imported once. A row that contains none of them is
                    ' skipped without any trace.
                    If ClsGlobal._FixFarsi(Row("SazPostDescription").ToString).Contains("مدیر") Or _
                        ClsGlobal._FixFarsi(Row("SazPostDescription").ToString).Contains("رئیس") Or _
                        ClsGlobal._FixFarsi(Row("SazPostDescription").ToString).Contains("معاون") Or _
                        ClsGlobal._FixFarsi(Row("SazPostDescription").ToString).Contains("مسئول") Then
                        Dim _Info_TbHeaderHistoryModiriat As New ClsTbHeaderHistoryModiriatData.InfoTable
                        ' The header is created on the first matching row only, so a person with
                        ' no matching rows gets no header. It is stored with status 1, not the 5
                        ' used by BtnNew_Click and BtnOK_Click. Its key is copied into the _Edit
                        ' field, which later makes BtnOK_Click update these imported rows rather
                        ' than insert them again.
                        If _Nserial_ID_TbHeaderHistoryModiriat = -1 Then
                            _Info_TbHeaderHistoryModiriat = New ClsTbHeaderHistoryModiriatData.InfoTable
                            _Info_TbHeaderHistoryModiriat._ID_TbPrs = _Nserial_ID_TbPrs
                            _Info_TbHeaderHistoryModiriat._Type_TbHeaderHistoryModiriat = _Var_Type_History ' کارکرد
                            _Info_TbHeaderHistoryModiriat._Status_TbHeaderHistoryModiriat = 1
                            _Info_TbHeaderHistoryModiriat._ID_TbUser_TbHeaderHistoryModiriat = ClsGlobal._CurrentUser
                            _Info_TbHeaderHistoryModiriat._DateModified_TbHeaderHistoryModiriat = ClsGlobal._CurrentDate
                            _Info_TbHeaderHistoryModiriat._Serial_TbHeaderHistoryModiriat = 0
                            _Info_TbHeaderHistoryModiriat._Update_Serial_TbHeaderHistoryModiriat = _Updated._Yes
                            _Info_TbHeaderHistoryModiriat._ID_TbHeaderHistoryModiriat = CType(New ClsTbHeaderHistoryModiriatAccess, ClsTbHeaderHistoryModiriatAccess).Insert(_Info_TbHeaderHistoryModiriat)
                            _Nserial_ID_TbHeaderHistoryModiriat = _Info_TbHeaderHistoryModiriat._ID_TbHeaderHistoryModiriat
                            _Nserial_ID_TbHeaderHistoryModiriat_Edit = _Nserial_ID_TbHeaderHistoryModiriat
                        End If
                        ' A header insert that returned -1 leaves the key at -1, so this row is
                        ' not stored. The next matching row tries to create the header again.
                        If _Nserial_ID_TbHeaderHistoryModiriat <> -1 Then
                            ' Each fetched row starts from a fresh info object, so a field left
                            ' unset for one row keeps its default value.
                            _ClsInfo_TbDetailHistoryModiriat = New ClsTbDetailHistoryModiriatData.InfoTable
                            If Not IsDBNull(Row("SazPostDescription")) Then _ClsInfo_TbDetailHistoryModiriat._Name_TbDetailHistoryModiriat = CType(Row("SazPostDescription"), String)

                            ' The view keeps dates as eight-digit numbers in the form yyyymmdd.
                            ' They are cut into slash-separated text. For example, 12345678
                            ' becomes "1234/56/78". A null, a zero or a value of any other length
                            ' leaves the date at its default. The same rule is applied to EndDate
                            ' and HokmDate below.
                            If Not IsDBNull(Row("StartDate")) AndAlso Row("StartDate") <> 0 And Row("StartDate").ToString.Length = 8 Then
                                _ClsInfo_TbDetailHistoryModiriat._StartDate_TbDetailHistoryModiriat = ((Row("StartDate").ToString.Substring(0, 4) + "/") + Row("StartDate").ToString.Substring(4, 2)) + "/" + Row("StartDate").ToString.Substring(6, 2)
                            End If

                            If Not IsDBNull(Row("EndDate")) AndAlso Row("EndDate") <> 0 And Row("EndDate").ToString.Length = 8 Then
                                _ClsInfo_TbDetailHistoryModiriat._EndDate_TbDetailHistoryModiriat = (Row("EndDate").ToString.Substring(0, 4) + "/" + Row("EndDate").ToString.Substring(4, 2)) + "/" + Row("EndDate").ToString.Substring(6, 2)
                            End If

                            ' Year, month and day from the view are copied only when not null. A
                            ' null leaves the field's default in the fresh info object.
                            If Not IsDBNull(Row("Year")) Then _ClsInfo_TbDetailHistoryModiriat._Year_TbDetailHistoryModiriat = CType(Row("Year"), Int64)

                            If Not IsDBNull(Row("Month")) Then _ClsInfo_TbDetailHistoryModiriat._Month_TbDetailHistoryModiriat = CType(Row("Month"), Int64)
                            If Not IsDBNull(Row("Day")) Then _ClsInfo_TbDetailHistoryModiriat._Day_TbDetailHistoryModiriat = CType(Row("Day"), Int64)

                            If Not IsDBNull(Row("HokmNo")) Then _ClsInfo_TbDetailHistoryModiriat._SnHokm_TbDetailHistoryModiriat = Row("HokmNo")

                            If Not IsDBNull(Row("HokmDate")) AndAlso Row("HokmDate") <> 0 And Row("HokmDate").ToString.Length = 8 Then
                                _ClsInfo_TbDetailHistoryModiriat._DateHokm_TbDetailHistoryModiriat = ((Row("HokmDate").ToString.Substring(0, 4) + "/") + Row("HokmDate").ToString.Substring(4, 2)) + "/" + Row("HokmDate").ToString.Substring(6, 2)
                            End If

                            ' ClsGlobal.Calc_SanavatKhedmat gets the two formatted dates and the
                            ' year, month and day fields of the info object. Whatever values those
                            ' fields hold after the call are the ones inserted.
                            ClsGlobal.Calc_SanavatKhedmat(_ClsInfo_TbDetailHistoryModiriat._StartDate_TbDetailHistoryModiriat, _ClsInfo_TbDetailHistoryModiriat._EndDate_TbDetailHistoryModiriat, _ClsInfo_TbDetailHistoryModiriat._Year_TbDetailHistoryModiriat, _ClsInfo_TbDetailHistoryModiriat._Month_TbDetailHistoryModiriat, _ClsInfo_TbDetailHistoryModiriat._Day_TbDetailHistoryModiriat)

                            _ClsInfo_TbDetailHistoryModiriat._DateModified_TbDetailHistoryModiriat = ClsGlobal._CurrentDate
                            _ClsInfo_TbDetailHistoryModiriat._ID_TbUser_TbDetailHistoryModiriat = ClsGlobal._CurrentUser
                            _ClsInfo_TbDetailHistoryModiriat._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat
                            ' Only the year, month and day fields are flagged _Updated._Yes here.
                            ' BtnNew_Click and BtnOK_Click also flag the order date, Ostan, Region
                            ' and order number.
                            _ClsInfo_TbDetailHistoryModiriat._Update_Year_TbDetailHistoryModiriat = _Updated._Yes
                            _ClsInfo_TbDetailHistoryModiriat._Update_Month_TbDetailHistoryModiriat = _Updated._Yes
                            _ClsInfo_TbDetailHistoryModiriat._Update_Day_TbDetailHistoryModiriat = _Updated._Yes

                            If New ClsTbDetailHistoryModiriatAccess().Insert(_ClsInfo_TbDetailHistoryModiriat) <> -1 Then

                            End If

                        End If
                    End If
                Else
                    ' Rows without a post description only get the local Caption tag and are never
                    ' stored.
                    Row("Caption") = "نامعتبر"
                End If
            Next
        End If

        ' Rebinding uses a fresh info object that holds nothing but the header key. The search is
        ' therefore filtered by that key alone, and the grid shows imported rows and rows entered
        ' by hand together.
        _ClsInfo_TbDetailHistoryModiriat = New ClsTbDetailHistoryModiriatData.InfoTable
        _ClsInfo_TbDetailHistoryModiriat._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat
        GrdinfoHistoryModiriat.DataSource = (New ClsTbDetailHistoryModiriatAccess).Search_ClsTbDetailHistoryModiriatData(_ClsInfo_TbDetailHistoryModiriat)
        ' This method only ever enables OK, never disables it. Once a load finds rows, OK stays
        ' enabled for the rest of the form's life, even in Demo mode.
        If GrdinfoHistoryModiriat.RecordCount <> 0 Then
            BtnOK.Enabled = True
        End If
    End Sub

#End Region


#Region "validation Informations"

    ''' <summary>
    ''' Validates in stages, and each stage runs only if everything before it passed. First the
    ''' person fields are checked. In the _OK state, the serial and issue date are checked too. Then
    ''' every grid row goes through FrmInsertDetailHistoryModiriat.Validation. Finally the row
    ''' fields are checked by _Validation_TbDetailHistoryModiriat_All. Field problems are marked
    ''' beside their controls through Khata. Row problems go into objDataTableKhata and are shown in
    ''' FrmKhata.
    ''' </summary>
    Public Function _Validation(ByVal info As ClsPrs.InfoTable) As Boolean
        Dim Value_Return As Boolean = True
        ' Removes the marks left by a previous call, so only the problems found now are shown.
        Khata.Clear()

        ' _CMeli is required, must pass IsNumeric and may have at most 10 characters. Only the
        ' first failing test is marked. For example, "12a" fails as non-numeric, and
        ' "123456789012" passes that test but fails on length.
        If info._CMeli = String.Empty Then
            Khata.SetError(TxtCMeli, "وارد کردن مقدار الزامی می باشد")
            Value_Return = False
        ElseIf IsNumeric(info._CMeli) = False Then
            Khata.SetError(TxtCMeli, "مقدار وارد شده نامعتبر می باشد")
            Value_Return = False
        ElseIf info._CMeli.Length > 10 Then
            Khata.SetError(TxtCMeli, "مقدار باید حداکثر دارای 10 رقم باشد")
            Value_Return = False
        End If

        ' _SnDaftarKol is optional, so empty text passes at once. Any other text must pass
        ' IsNumeric and be at most 10 characters.
        If info._SnDaftarKol = String.Empty Then
        ElseIf IsNumeric(info._SnDaftarKol) = False Then
            Khata.SetError(TxtSnDaftarKol, "مقدار وارد شده نامعتبر می باشد")
            Value_Return = False
        ElseIf info._SnDaftarKol.Length > 10 Then
            Khata.SetError(TxtSnDaftarKol, "مقدار باید حداکثر دارای 10 رقم باشد")
            Value_Return = False
        End If

        ' Only in the _OK state must the serial box be non-empty and the issue date be filled and
        ' valid.
        If _Form_State = _state._OK Then

            If TxtSn.Text = String.Empty Then
                Khata.SetError(TxtSn, "وارد کردن مقدار الزامی می باشد")
                Value_Return = False
            End If

            If TxtDtSodor.Text.Trim = String.Empty Then
                Khata.SetError(TxtDtSodor, "وارد کردن مقدار الزامی می باشد")
                Value_Return = False
            Else
                ' The date is checked with an empty second argument and the _Shaghel order type.
                ' Any result other than Valid becomes the marked message through
                ' Get_Msg_Validation.
                Dim Validation_DateResult As ValidationResult = Validate_Date(TxtDtSodor.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
                If Validation_DateResult <> ClsGlobal.ValidationResult.Valid Then
                    Khata.SetError(TxtDtSodor, Get_Msg_Validation(Validation_DateResult, "", ""))
                    Value_Return = False
                End If
            End If
        End If
        ' The row checks run only if the field checks passed. The Index column and its caption are
        ' created together. Msg and Type are created only inside that branch. All three therefore
        ' appear together on first use and are never added twice.
        If Value_Return = True Then
            objDataTableKhata.Rows.Clear()
            If IsNothing(objDataTableKhata.Columns("Index")) Then
                objDataTableKhata.Columns.Add("Index")
                objDataTableKhata.Columns("Index").Caption = "محل خطا در ردیف "
                If IsNothing(objDataTableKhata.Columns("Msg")) Then
                    objDataTableKhata.Columns.Add("Msg")
                    objDataTableKhata.Columns.Add("Type")
                End If
            End If

            ' Rebuilds an info object from every grid row. It passes that object, the person info,
            ' the message table and the 1-based row number (Position + 1) to
            ' FrmInsertDetailHistoryModiriat.Validation. The third grid row, for example, is
            ' passed as 3.
            For Each row As GridEXRow In GrdinfoHistoryModiriat.GetRows
                Dim _Info As New ClsTbDetailHistoryModiriatData.InfoTable

                If Not IsDBNull(row.Cells("ID_TbDetailHistoryModiriat")) Then _Info._ID_TbDetailHistoryModiriat = CType(row.Cells("ID_TbDetailHistoryModiriat").Value, Int64)
                If Not IsDBNull(row.Cells("ID_TbDetailHistoryModiriat")) Then _Info._ID_TbDetailHistoryModiriat = CType(row.Cells("ID_TbDetailHistoryModiriat").Text, Int64)
                If Not IsDBNull(row.Cells("DateHokm_TbDetailHistoryModiriat").Value) Then _Info._DateHokm_TbDetailHistoryModiriat = CType(row.Cells("DateHokm_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("DateModified_TbDetailHistoryModiriat").Value) Then _Info._DateModified_TbDetailHistoryModiriat = CType(row.Cells("DateModified_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("Day_TbDetailHistoryModiriat").Value) Then _Info._Day_TbDetailHistoryModiriat = CType(row.Cells("Day_TbDetailHistoryModiriat").Value, Int64)
                If Not IsDBNull(row.Cells("EndDate_TbDetailHistoryModiriat").Value) Then _Info._EndDate_TbDetailHistoryModiriat = CType(row.Cells("EndDate_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("ID_TbUser_TbDetailHistoryModiriat").Value) Then _Info._ID_TbUser_TbDetailHistoryModiriat = CType(row.Cells("ID_TbUser_TbDetailHistoryModiriat").Value, Int64)
                If Not IsDBNull(row.Cells("Month_TbDetailHistoryModiriat").Value) Then _Info._Month_TbDetailHistoryModiriat = CType(row.Cells("Month_TbDetailHistoryModiriat").Value, Int64)
                If Not IsDBNull(row.Cells("Name_TbDetailHistoryModiriat").Value) Then _Info._Name_TbDetailHistoryModiriat = CType(row.Cells("Name_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("Ostan_TbDetailHistoryModiriat").Value) Then _Info._Ostan_TbDetailHistoryModiriat = CType(row.Cells("Ostan_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("Region_TbDetailHistoryModiriat").Value) Then _Info._Region_TbDetailHistoryModiriat = CType(row.Cells("Region_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("SnHokm_TbDetailHistoryModiriat").Value) Then _Info._SnHokm_TbDetailHistoryModiriat = CType(row.Cells("SnHokm_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("StartDate_TbDetailHistoryModiriat").Value) Then _Info._StartDate_TbDetailHistoryModiriat = CType(row.Cells("StartDate_TbDetailHistoryModiriat").Value, String)
                If Not IsDBNull(row.Cells("Year_TbDetailHistoryModiriat").Value) Then _Info._Year_TbDetailHistoryModiriat = CType(row.Cells("Year_TbDetailHistoryModiriat").Value, Int64)

                ' The modification date and user are replaced with the current values before the
                ' row is checked, whatever the grid held.
                _Info._DateModified_TbDetailHistoryModiriat = ClsGlobal._CurrentDate
                _Info._ID_TbUser_TbDetailHistoryModiriat = ClsGlobal._CurrentUser
                FrmInsertDetailHistoryModiriat.Validation(info, _Info, objDataTableKhata, row.Position + 1)
            Next

            ' The dialog opens only when the row checks added messages. The view is filtered on
            ' Type equal to the text GetString_Alert gives for _Alert.khata, so it counts the
            ' blocking entries. With none, the continue button becomes an ignore button, and
            ' validation goes on only if the user picks it. With any, that button is hidden and
            ' validation fails once the dialog closes.
            If objDataTableKhata.Rows.Count <> 0 Then
                Dim _drow As New DataView
                _drow.Table = objDataTableKhata
                _drow.RowFilter = "Type=" & "'" & GetString_Alert(_Alert.khata) & "'"

                Dim _Khata As New FrmKhata()
                _Khata.StartPosition = FormStartPosition.Manual

                ' The Index column is added to the dialog's grid with the table's caption. It is
                ' placed in the last slot of the first column set after ColumnCount is raised by
                ' one, spanning two rows.
                If Not IsNothing(objDataTableKhata.Columns("Index")) Then
                    _Khata.Grdinfo.RootTable.Columns.Add("Index")
                    _Khata.Grdinfo.RootTable.Columns("Index").Caption = objDataTableKhata.Columns("Index").Caption
                    _Khata.Grdinfo.RootTable.ColumnSets(0).ColumnCount += 1
                    _Khata.Grdinfo.RootTable.ColumnSets(0).Add(_Khata.Grdinfo.RootTable.Columns("Index"), 0, _Khata.Grdinfo.RootTable.ColumnSets(0).ColumnCount - 1)
                    _Khata.Grdinfo.RootTable.Columns("Index").RowSpan = 2
                    _Khata.Grdinfo.AutoSizeColumns()
                End If
                _Khata.Grdinfo.DataSource = objDataTableKhata
                If _drow.Count = 0 Then
                    _Khata.BtnContinue.DialogResult = DialogResult.Ignore
                    _Khata.BtnContinue.Text = "چشم پوشی کن"
                    _Khata.BtnContinue.AutoSize = True
                    If _Khata.ShowDialog() <> Windows.Forms.DialogResult.Ignore Then
                        Value_Return = False
                    End If
                Else
                    _Khata.BtnContinue.Visible = False
                    _Khata.BtnCancel.Text = "بستن"
                    _Khata.ShowDialog()
                    Value_Return = False
                End If
                ' The dialog is disposed right after ShowDialog returns, because each call builds
                ' a new FrmKhata.
                _Khata.Dispose()
            End If

        End If

        ' The row field checks run last and only if everything before them passed. That method
        ' reloads the grid before checking it.
        If Value_Return = True Then
            Value_Return = _Validation_TbDetailHistoryModiriat_All()
        End If

        Return Value_Return

    End Function

    ''' <summary>
    ''' Reloads the grid and then checks each grid row. It checks the start, end and order dates,
    ''' the post, the order number, and the year, month and day. Each failed check adds one message
    ''' row to objDataTableKhata. It returns False if any check here failed. Messages already in the
    ''' table from earlier calls are shown in the same dialog. The rows added here carry no Index.
    ''' </summary>
    Public Function _Validation_TbDetailHistoryModiriat_All() As Boolean
        Dim Value_Return As Boolean = True
        ' Reloading without reset can import from the view when the header has no rows and
        ' ClsGlobal._IsConnectPajohesh is True. The rows checked are therefore those stored under
        ' the header, not values only edited in the grid.
        _LoadData_HistoryModiriat()

        If IsNothing(objDataTableKhata.Columns("Name")) Then
            objDataTableKhata.Columns.Add("Name")
            objDataTableKhata.Columns.Add("Family")
        End If
        Dim _drow As DataRow = objDataTableKhata.NewRow()
        For Each _Row As GridEXRow In GrdinfoHistoryModiriat.GetRows()

            ' A new message row is taken before each field group and added only when that group
            ' fails. A failed group thus adds one message.
            _drow = objDataTableKhata.NewRow()
            ' Each date goes through three tests in order: empty, longer than the column maximum
            ' from GetMaxLength, then Validate_Date. Only the first failing test adds a message.
            ' For example, if the maximum were 10, the 11-character "1234/56/789" would fail on
            ' length and never reach the date test.
            If _Row.Cells("StartDate_TbDetailHistoryModiriat").Value = String.Empty Then
                _drow("Msg") = "تاریخ شروع باید دارای مقدار باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf _Row.Cells("StartDate_TbDetailHistoryModiriat").Value.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("StartDate_TbDetailHistoryModiriat") Then
                _drow("Msg") = "طول تاریخ شروع باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("StartDate_TbDetailHistoryModiriat"), String) & " حرف باشد "
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf ClsGlobal.Validate_Date(_Row.Cells("StartDate_TbDetailHistoryModiriat").Value, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                _drow("Msg") = "مقدار تاریخ شروع نامعتبر می باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            End If

            _drow = objDataTableKhata.NewRow()
            If _Row.Cells("EndDate_TbDetailHistoryModiriat").Value = String.Empty Then
                _drow("Msg") = "تاریخ پایان باید دارای مقدار باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf _Row.Cells("EndDate_TbDetailHistoryModiriat").Value.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("EndDate_TbDetailHistoryModiriat") Then
                _drow("Msg") = "طول تاریخ پایان باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("EndDate_TbDetailHistoryModiriat"), String) & " حرف باشد "
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf ClsGlobal.Validate_Date(_Row.Cells("EndDate_TbDetailHistoryModiriat").Value, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                _drow("Msg") = "مقدار تاریخ پایان نامعتبر می باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            End If
            _drow = objDataTableKhata.NewRow()
            If _Row.Cells("DateHokm_TbDetailHistoryModiriat").Value = String.Empty Then
                _drow("Msg") = "تاریخ حکم باید دارای مقدار باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf _Row.Cells("DateHokm_TbDetailHistoryModiriat").Value.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("DateHokm_TbDetailHistoryModiriat") Then
                _drow("Msg") = "طول تاریخ حکم باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("DateHokm_TbDetailHistoryModiriat"), String) & " حرف باشد "
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf ClsGlobal.Validate_Date(_Row.Cells("DateHokm_TbDetailHistoryModiriat").Value, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                _drow("Msg") = "مقدار تاریخ حکم نامعتبر می باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            End If

            _drow = objDataTableKhata.NewRow()
            If _Row.Cells("Name_TbDetailHistoryModiriat").Value = String.Empty Then
                _drow("Msg") = "پست باید دارای مقدار باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            ElseIf _Row.Cells("Name_TbDetailHistoryModiriat").Value.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Name_TbDetailHistoryModiriat") Then
                _drow("Msg") = "طول پست باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("Name_TbDetailHistoryModiriat"), String) & " حرف باشد "
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            End If

            _drow = objDataTableKhata.NewRow()
            ' The order number is optional. An empty value passes, and only a value longer than
            ' the column maximum fails.
            If _Row.Cells("SnHokm_TbDetailHistoryModiriat").Value <> String.Empty AndAlso _Row.Cells("SnHokm_TbDetailHistoryModiriat").Value.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("SnHokm_TbDetailHistoryModiriat") Then
                _drow("Msg") = "طول شماره حکم باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("SnHokm_TbDetailHistoryModiriat"), String) & " حرف باشد "
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            End If

            _drow = objDataTableKhata.NewRow()
            ' A zero year skips its checks. A non-zero year must pass IsNumeric, and its text must
            ' be no longer than the column maximum. For example, 123 against a maximum of 2 fails.
            ' Month and day below follow the same rule.
            If _Row.Cells("Year_TbDetailHistoryModiriat").Value <> 0 Then
                If IsNumeric(_Row.Cells("Year_TbDetailHistoryModiriat").Value) = False Then
                    _drow("Msg") = "مقدار سال نامعتبر می باشد"
                    _drow("Type") = GetString_Alert(_Alert.khata)
                    objDataTableKhata.Rows.Add(_drow)
                    Value_Return = False
                ElseIf _Row.Cells("Year_TbDetailHistoryModiriat").Value.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Year_TbDetailHistoryModiriat") Then
                    _drow("Msg") = "طول سال باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("Year_TbDetailHistoryModiriat"), String) & " حرف باشد "
                    _drow("Type") = GetString_Alert(_Alert.khata)
                    objDataTableKhata.Rows.Add(_drow)
                    Value_Return = False
                End If
            End If

            _drow = objDataTableKhata.NewRow()
            If _Row.Cells("Month_TbDetailHistoryModiriat").Value <> 0 Then
                If IsNumeric(_Row.Cells("Month_TbDetailHistoryModiriat").Value) = False Then
                    _drow("Msg") = "مقدار ماه نامعتبر می باشد"
                    _drow("Type") = GetString_Alert(_Alert.khata)
                    objDataTableKhata.Rows.Add(_drow)
                    Value_Return = False
                ElseIf _Row.Cells("Month_TbDetailHistoryModiriat").Value.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Month_TbDetailHistoryModiriat") Then
                    _drow("Msg") = "طول ماه باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("Month_TbDetailHistoryModiriat"), String) & " حرف باشد "
                    _drow("Type") = GetString_Alert(_Alert.khata)
                    objDataTableKhata.Rows.Add(_drow)
                    Value_Return = False
                End If
            End If

            _drow = objDataTableKhata.NewRow()
            If _Row.Cells("Day_TbDetailHistoryModiriat").Value <> 0 Then
                If IsNumeric(_Row.Cells("Day_TbDetailHistoryModiriat").Value) = False Then
                    _drow("Msg") = "مقدار روز نامعتبر می باشد"
                    _drow("Type") = GetString_Alert(_Alert.khata)
                    objDataTableKhata.Rows.Add(_drow)
                    Value_Return = False
                ElseIf _Row.Cells("Day_TbDetailHistoryModiriat").Value.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Day_TbDetailHistoryModiriat") Then
                    _drow("Msg") = "طول روز باید " & CType(ClsTbDetailHistoryModiriatData.GetMaxLength("Day_TbDetailHistoryModiriat"), String) & " حرف باشد "
                    _drow("Type") = GetString_Alert(_Alert.khata)
                    objDataTableKhata.Rows.Add(_drow)
                    Value_Return = False
                End If
            End If

            ' These comparisons do not short-circuit. A row whose year, month and day are all zero
            ' fails, so at least one part of the duration must be given.
            If _Row.Cells("Year_TbDetailHistoryModiriat").Value = 0 And _Row.Cells("Month_TbDetailHistoryModiriat").Value = 0 And _Row.Cells("Day_TbDetailHistoryModiriat").Value = 0 Then
                _drow("Msg") = "سال یا ماه یا روز باید دارای مقدار باشد"
                _drow("Type") = GetString_Alert(_Alert.khata)
                objDataTableKhata.Rows.Add(_drow)
                Value_Return = False
            End If
        Next
        ' The dialog shows every message collected so far. The continue button is hidden only when
        ' an error-type entry exists. The method's result comes from the checks alone, not from
        ' the button the user presses.
        If objDataTableKhata.Rows.Count <> 0 Then
            Dim _dview As New DataView
            _dview.Table = objDataTableKhata
            _dview.RowFilter = "Type=" & "'" & GetString_Alert(_Alert.khata) & "'"

            Dim _Khata As New FrmKhata
            _Khata.StartPosition = FormStartPosition.Manual
            _Khata.Grdinfo.DataSource = objDataTableKhata
            If _dview.Count <> 0 Then
                _Khata.BtnContinue.Visible = False
            End If
            _Khata.ShowDialog()
            _Khata.Dispose()
        End If
        Return Value_Return
    End Function

#End Region



#Region "Toolbar Items"

    ''' <summary>
    ''' Adds a storing error for the given 1-based grid row to the shared message table.
    ''' </summary>
    Private Sub _AddSaveError(ByVal _Index As Integer)
        ' The Index is the 1-based grid row passed by BtnOK_Click. The table must already have
        ' Index, Msg and Type columns, which BtnOK_Click ensures before its loop.
        Dim _drow As DataRow = objDataTableKhata.NewRow()
        _drow("Index") = _Index
        _drow("Msg") = "خطا درج اطلاعات"
        _drow("Type") = GetString_Alert(_Alert.khata)
        objDataTableKhata.Rows.Add(_drow)
    End Sub

    ''' <summary>
    ''' Saves the whole form in order. It validates, then inserts or updates the person, then
    ''' inserts or updates the header with status 5 and type 1, then writes each grid row. The form
    ''' closes with OK only when no message was collected. A failed person or header write is
    ''' reported by a message box. Row failures are gathered and shown in FrmKhata. Any failure
    ''' leaves the form open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Dim _ClsInfo_TbPrs As New ClsPrs.InfoTable
        _ClsInfo_TbPrs._Code = TxtCode.Text
        _ClsInfo_TbPrs._CMeli = TxtCMeli.Text
        _ClsInfo_TbPrs._Family = TxtFamily.Text
        _ClsInfo_TbPrs._Name = TxtName.Text
        _ClsInfo_TbPrs._SnDaftarKol = TxtSnDaftarKol.Text
        _ClsInfo_TbPrs._ID_Mantaghe = ClsGlobal._CurrentMantaghe
        _ClsInfo_TbPrs._ID_TbPrs = _Nserial_ID_TbPrs

        If _Validation(_ClsInfo_TbPrs) = True Then

            Dim Update_Info As Boolean = True
            Dim Update_Prs As Boolean = True
            ' A -1 key means the person is new, and the key returned by the insert is kept.
            ' Update_Prs is True when that key is not -1, or when the update of an existing person
            ' succeeds.
            If _Nserial_ID_TbPrs = -1 Then
                _Nserial_ID_TbPrs = (New ClsPrsAccess)._Insert(_ClsInfo_TbPrs, ClsGlobal._TypeDataBase.None, "")
                Update_Prs = (_Nserial_ID_TbPrs <> -1)
            Else
                _ClsInfo_TbPrs._ID_TbPrs = _Nserial_ID_TbPrs
                Update_Prs = (New ClsPrsAccess)._Update(_ClsInfo_TbPrs)
            End If
            ' The header is written only when a person key exists. If the header key is already
            ' set by the import, BtnNew_Click or a caller, the header is updated. Otherwise a
            ' header is inserted.
            If _Nserial_ID_TbPrs <> -1 Then
                Dim History As New ClsTbHeaderHistoryModiriatData.InfoTable
                History._DateModified_TbHeaderHistoryModiriat = ClsGlobal._CurrentDate
                History._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat
                History._ID_TbPrs = _Nserial_ID_TbPrs
                History._ID_TbUser_TbHeaderHistoryModiriat = ClsGlobal._CurrentUser
                History._Serial_TbHeaderHistoryModiriat = 0
                History._Status_TbHeaderHistoryModiriat = 5
                History._Type_TbHeaderHistoryModiriat = 1
                History._Update_Serial_TbHeaderHistoryModiriat = _Updated._Yes
                ' After an insert, Update_Info keeps its True default. An insert that returns -1
                ' sets the header key to -1, and the row loop below then records a save error for
                ' every row that passes validation.
                If _Nserial_ID_TbHeaderHistoryModiriat = -1 Then
                    _Nserial_ID_TbHeaderHistoryModiriat = CType(New ClsTbHeaderHistoryModiriatAccess, ClsTbHeaderHistoryModiriatAccess).Insert(History)
                Else
                    History._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat
                    Update_Info = CType(New ClsTbHeaderHistoryModiriatAccess, ClsTbHeaderHistoryModiriatAccess).Update(History)
                End If
            Else
                Update_Info = False
            End If
            ' Four outcomes are possible: both writes failed, only the header failed, only the
            ' person failed, or both succeeded. Each failure has its own message. Only full
            ' success goes on to write the rows.
            If (Update_Info = False And Update_Prs = False) Then
                MsgBox("ثبت اطلاعات با موفقیت انجام نشد", MsgBoxStyle.Critical)
            ElseIf (Update_Info = False And Update_Prs = True) Then
                MsgBox("ثبت اطلاعات بیمه با موفقیت انجام نشد", MsgBoxStyle.Critical)
            ElseIf Update_Info = True And Update_Prs = False Then
                MsgBox("ثبت اطلاعات پرسنل با موفقیت انجام نشد", MsgBoxStyle.Critical)
            Else
                ' The message table is emptied and its three columns ensured before rows are
                ' written. Both _AddSaveError and the row validation fill Index, Msg and Type.
                objDataTableKhata.Rows.Clear()
                If IsNothing(objDataTableKhata.Columns("Index")) Then
                    objDataTableKhata.Columns.Add("Index")
                    objDataTableKhata.Columns("Index").Caption = "محل خطا در ردیف "
                    If IsNothing(objDataTableKhata.Columns("Msg")) Then
                        objDataTableKhata.Columns.Add("Msg")
                        objDataTableKhata.Columns.Add("Type")
                    End If
                End If

                Dim i As Integer
                ' i runs from 1 to RecordCount. GetRow(i - 1) reads the zero-based grid row, so i
                ' is the 1-based row number put into messages.
                For i = 1 To GrdinfoHistoryModiriat.RecordCount
                    Dim _Info As New ClsTbDetailHistoryModiriatData.InfoTable
                    _Info._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("ID_TbDetailHistoryModiriat").Value) Then _Info._ID_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("ID_TbDetailHistoryModiriat").Value, Int64)

                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("DateHokm_TbDetailHistoryModiriat").Value) Then _Info._DateHokm_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("DateHokm_TbDetailHistoryModiriat").Value, String)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Day_TbDetailHistoryModiriat").Value) Then _Info._Day_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Day_TbDetailHistoryModiriat").Value, Int64)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("EndDate_TbDetailHistoryModiriat").Value) Then _Info._EndDate_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("EndDate_TbDetailHistoryModiriat").Value, String)

                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Month_TbDetailHistoryModiriat").Value) Then _Info._Month_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Month_TbDetailHistoryModiriat").Value, Int64)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Name_TbDetailHistoryModiriat").Value) Then _Info._Name_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Name_TbDetailHistoryModiriat").Value, String)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Ostan_TbDetailHistoryModiriat").Value) Then _Info._Ostan_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Ostan_TbDetailHistoryModiriat").Value, String)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Region_TbDetailHistoryModiriat").Value) Then _Info._Region_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Region_TbDetailHistoryModiriat").Value, String)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("SnHokm_TbDetailHistoryModiriat").Value) Then _Info._SnHokm_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("SnHokm_TbDetailHistoryModiriat").Value, String)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("StartDate_TbDetailHistoryModiriat").Value) Then _Info._StartDate_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("StartDate_TbDetailHistoryModiriat").Value, String)
                    If Not IsDBNull(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Year_TbDetailHistoryModiriat").Value) Then _Info._Year_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.GetRow(i - 1).Cells("Year_TbDetailHistoryModiriat").Value, Int64)
                    _Info._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._Update_Region_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._Update_Year_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._Update_Month_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._Update_Day_TbDetailHistoryModiriat = _Updated._Yes
                    _Info._DateModified_TbDetailHistoryModiriat = ClsGlobal._CurrentDate
                    _Info._ID_TbUser_TbDetailHistoryModiriat = ClsGlobal._CurrentUser

                    ' Row number 0 is passed here, unlike in _Validation. After a failed check,
                    ' any message row still without an Index is stamped with i by the filter
                    ' below.
                    If FrmInsertDetailHistoryModiriat.Validation(_ClsInfo_TbPrs, _Info, objDataTableKhata, 0) Then
                        If _Nserial_ID_TbHeaderHistoryModiriat <> -1 Then
                            ' If this form created the header during the import or BtnNew_Click,
                            ' the rows already exist and are updated. Otherwise they are inserted
                            ' under the header. A failed insert is a -1 key and a failed update is
                            ' False. Either one, or a header key of -1, records a save error for
                            ' row i.
                            If _Nserial_ID_TbHeaderHistoryModiriat <> _Nserial_ID_TbHeaderHistoryModiriat_Edit Then
                                If New ClsTbDetailHistoryModiriatAccess().Insert(_Info) = -1 Then
                                    _AddSaveError(i)
                                End If
                            Else
                                If New ClsTbDetailHistoryModiriatAccess().Update(_Info) = False Then
                                    _AddSaveError(i)
                                End If
                            End If
                        Else
                            _AddSaveError(i)
                        End If
                    Else
                        ' The filter picks message rows with a null Index. Writing through
                        ' DataRowView changes objDataTableKhata itself. A message added while
                        ' checking row 2, for example, gets Index 2.
                        Dim _drow As New DataView
                        _drow.Table = objDataTableKhata
                        _drow.RowFilter = "Index is NULL"
                        Dim _row As DataRowView
                        For Each _row In _drow
                            _row("Index") = i
                        Next
                    End If
                Next
                ' Any collected message keeps the form open and shows the dialog. Rows that were
                ' valid have already been written by then.
                If objDataTableKhata.Rows.Count <> 0 Then

                    Dim _Khata As New FrmKhata()
                    _Khata.StartPosition = FormStartPosition.Manual
                    _Khata.Grdinfo.DataSource = objDataTableKhata

                    ' The dialog's grid gets an Index column only if its layout lacks one. It uses
                    ' this method's own caption and is placed at slot 2 of the first column set,
                    ' spanning two rows.
                    If IsNothing(_Khata.Grdinfo.RootTable.Columns("Index")) Then
                        _Khata.Grdinfo.RootTable.Columns.Add("Index")
                        _Khata.Grdinfo.RootTable.Columns("Index").Caption = "ردیف جدول افراد تحت تکفل"
                        _Khata.Grdinfo.RootTable.ColumnSets(0).ColumnCount += 1
                        _Khata.Grdinfo.RootTable.ColumnSets(0).Add(_Khata.Grdinfo.RootTable.Columns("Index"), 0, 2)
                        _Khata.Grdinfo.RootTable.Columns("Index").RowSpan = 2
                    End If

                    _Khata.ShowDialog()
                    _Khata.Dispose()
                Else
                    ' Reached only when the person, the header and every row were written with no
                    ' message collected.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the current grid row in FrmInsertDetailHistoryModiriat. The row's values are copied
    ''' into the dialog's controls. On OK, the controls' values are written back with Update under
    ''' the same detail key, and the grid is reloaded. Nothing happens without a current row.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click

        If IsDBNull(GrdinfoHistoryModiriat.CurrentRow) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow) = False Then
            Dim _ClsInfo_TbDetailHistoryModiriat As New ClsTbDetailHistoryModiriatData.InfoTable
            Dim _ClsInfo_TbPrs As New ClsPrs.InfoTable
            _ClsInfo_TbPrs._Code = TxtCode.Text
            _ClsInfo_TbPrs._CMeli = TxtCMeli.Text
            _ClsInfo_TbPrs._Family = TxtFamily.Text
            _ClsInfo_TbPrs._Name = TxtName.Text
            _ClsInfo_TbPrs._SnDaftarKol = TxtSnDaftarKol.Text
            _ClsInfo_TbPrs._ID_TbPrs = _Nserial_ID_TbPrs
            Dim _FrmInsertDetailHistoryModiriat As New FrmInsertDetailHistoryModiriat

            Dim _Share As Boolean = True

            _FrmInsertDetailHistoryModiriat._Nserial_prs = _Nserial_ID_TbPrs
            ' The dialog gets the person key as _Nserial_prs and, when present, the detail key as
            ' _Nserial. Only cells that are neither null nor Nothing are copied, so a missing cell
            ' leaves the dialog control at its default.
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("ID_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("ID_TbDetailHistoryModiriat").Value) = False Then
                _ClsInfo_TbDetailHistoryModiriat._ID_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.CurrentRow.Cells("ID_TbDetailHistoryModiriat").Value, Int64)
                _FrmInsertDetailHistoryModiriat._Nserial = _ClsInfo_TbDetailHistoryModiriat._ID_TbDetailHistoryModiriat
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("DateHokm_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("DateHokm_TbDetailHistoryModiriat").Value) = False Then
                _FrmInsertDetailHistoryModiriat.TxtDtGovahi.Text = GrdinfoHistoryModiriat.CurrentRow.Cells("DateHokm_TbDetailHistoryModiriat").Value
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("Day_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("Day_TbDetailHistoryModiriat").Value) = False Then
                ' A numeric cell value goes straight into the up-down control. Otherwise the
                ' cell's display text is converted with CInt, which throws if that text is not
                ' numeric either. Month and year below are handled the same way.
                If IsNumeric(GrdinfoHistoryModiriat.CurrentRow.Cells("Day_TbDetailHistoryModiriat").Value) Then
                    _FrmInsertDetailHistoryModiriat.NumRoz.Value = CInt(GrdinfoHistoryModiriat.CurrentRow.Cells("Day_TbDetailHistoryModiriat").Value)
                Else
                    _FrmInsertDetailHistoryModiriat.NumRoz.Value = CInt(GrdinfoHistoryModiriat.CurrentRow.Cells("Day_TbDetailHistoryModiriat").Text)
                End If
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("EndDate_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("EndDate_TbDetailHistoryModiriat").Value) = False Then
                _FrmInsertDetailHistoryModiriat.TxtDtEnd.Text = GrdinfoHistoryModiriat.CurrentRow.Cells("EndDate_TbDetailHistoryModiriat").Value
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("Month_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("Month_TbDetailHistoryModiriat").Value) = False Then
                If IsNumeric(GrdinfoHistoryModiriat.CurrentRow.Cells("Month_TbDetailHistoryModiriat").Value) Then
                    _FrmInsertDetailHistoryModiriat.NumMah.Value = CInt(GrdinfoHistoryModiriat.CurrentRow.Cells("Month_TbDetailHistoryModiriat").Value)
                Else
                    _FrmInsertDetailHistoryModiriat.NumMah.Value = CInt(GrdinfoHistoryModiriat.CurrentRow.Cells("Month_TbDetailHistoryModiriat").Text)
                End If
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("Year_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("Year_TbDetailHistoryModiriat").Value) = False Then
                If IsNumeric(GrdinfoHistoryModiriat.CurrentRow.Cells("Year_TbDetailHistoryModiriat").Value) Then
                    _FrmInsertDetailHistoryModiriat.numSal.Value = CInt(GrdinfoHistoryModiriat.CurrentRow.Cells("Year_TbDetailHistoryModiriat").Value)
                Else
                    _FrmInsertDetailHistoryModiriat.numSal.Value = CInt(GrdinfoHistoryModiriat.CurrentRow.Cells("Year_TbDetailHistoryModiriat").Text)
                End If
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("Name_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("Name_TbDetailHistoryModiriat").Value) = False Then
                _FrmInsertDetailHistoryModiriat.TxtName.Text = GrdinfoHistoryModiriat.CurrentRow.Cells("Name_TbDetailHistoryModiriat").Value
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("SnHokm_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("SnHokm_TbDetailHistoryModiriat").Value) = False Then
                _FrmInsertDetailHistoryModiriat.TxtSnGovahi.Text = GrdinfoHistoryModiriat.CurrentRow.Cells("SnHokm_TbDetailHistoryModiriat").Value
            End If
            If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("StartDate_TbDetailHistoryModiriat").Value) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow.Cells("StartDate_TbDetailHistoryModiriat").Value) = False Then
                _FrmInsertDetailHistoryModiriat.TxtDtStart.Text = GrdinfoHistoryModiriat.CurrentRow.Cells("StartDate_TbDetailHistoryModiriat").Value
            End If


            ' Cancel leaves both the stored row and the grid untouched.
            If _FrmInsertDetailHistoryModiriat.ShowDialog = Windows.Forms.DialogResult.OK Then

                _ClsInfo_TbDetailHistoryModiriat._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat

                _ClsInfo_TbDetailHistoryModiriat._Day_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.NumRoz.Value

                _ClsInfo_TbDetailHistoryModiriat._EndDate_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtDtEnd.Text

                _ClsInfo_TbDetailHistoryModiriat._Month_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.NumMah.Value

                _ClsInfo_TbDetailHistoryModiriat._Name_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtName.Text

                _ClsInfo_TbDetailHistoryModiriat._SnHokm_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtSnGovahi.Text

                _ClsInfo_TbDetailHistoryModiriat._StartDate_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtDtStart.Text

                _ClsInfo_TbDetailHistoryModiriat._DateHokm_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtDtGovahi.Text

                _ClsInfo_TbDetailHistoryModiriat._Year_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.numSal.Value

                _ClsInfo_TbDetailHistoryModiriat._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes
                _ClsInfo_TbDetailHistoryModiriat._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes
                _ClsInfo_TbDetailHistoryModiriat._Update_Region_TbDetailHistoryModiriat = _Updated._Yes
                _ClsInfo_TbDetailHistoryModiriat._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes

                _ClsInfo_TbDetailHistoryModiriat._Update_Year_TbDetailHistoryModiriat = _Updated._Yes
                _ClsInfo_TbDetailHistoryModiriat._Update_Month_TbDetailHistoryModiriat = _Updated._Yes
                _ClsInfo_TbDetailHistoryModiriat._Update_Day_TbDetailHistoryModiriat = _Updated._Yes
                ' The detail key is read from the current row again, so the Update targets the row
                ' the dialog was opened from.
                _ClsInfo_TbDetailHistoryModiriat._ID_TbDetailHistoryModiriat = CType(GrdinfoHistoryModiriat.CurrentRow.Cells("ID_TbDetailHistoryModiriat").Value, String)
                _ClsInfo_TbDetailHistoryModiriat._ID_TbUser_TbDetailHistoryModiriat = ClsGlobal._CurrentUser
                _ClsInfo_TbDetailHistoryModiriat._DateModified_TbDetailHistoryModiriat = ClsGlobal._CurrentDate

                Dim _ACTbDetailHistoryModiriat As New ClsTbDetailHistoryModiriatAccess
                If _ACTbDetailHistoryModiriat.Update(_ClsInfo_TbDetailHistoryModiriat) = True Then

                    MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else

                    MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' The grid reloads whether the update succeeded or not, so it always shows the
                ' stored data. If the header has no rows left and ClsGlobal._IsConnectPajohesh is
                ' True, the reload can import from the view.
                _LoadData_HistoryModiriat()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds an entry under the current header ID, storing a header first when the form has none yet.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click

        Dim _ClsInfo_TbPrs As New ClsPrs.InfoTable
        _ClsInfo_TbPrs._Code = TxtCode.Text
        _ClsInfo_TbPrs._CMeli = TxtCMeli.Text
        _ClsInfo_TbPrs._Family = TxtFamily.Text
        _ClsInfo_TbPrs._Name = TxtName.Text
        _ClsInfo_TbPrs._SnDaftarKol = TxtSnDaftarKol.Text
        _ClsInfo_TbPrs._ID_TbPrs = _Nserial_ID_TbPrs
        ' The dialog opens empty, and its values are read only after the user confirms with OK.
        Dim _FrmInsertDetailHistoryModiriat As New FrmInsertDetailHistoryModiriat

        Dim _Share As Boolean = True

        If _FrmInsertDetailHistoryModiriat.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim _ClsInfo_TbDetailHistoryModiriat As New ClsTbDetailHistoryModiriatData.InfoTable

            ' A header inserted here gets _Var_Type_History as its type. Its key is copied into
            ' the _Edit field, so BtnOK_Click later updates the rows added here rather than
            ' inserting them again.
            If _Nserial_ID_TbHeaderHistoryModiriat = -1 Then
                Dim _Info_TbHeaderHistoryModiriat As New ClsTbHeaderHistoryModiriatData.InfoTable
                _Info_TbHeaderHistoryModiriat._ID_TbPrs = _Nserial_ID_TbPrs
                _Info_TbHeaderHistoryModiriat._Type_TbHeaderHistoryModiriat = _Var_Type_History
                ' Stored as a draft (status 5, as OK stores it), so a form left without OK opens
                ' again with its rows.
                _Info_TbHeaderHistoryModiriat._Status_TbHeaderHistoryModiriat = 5
                _Info_TbHeaderHistoryModiriat._ID_TbUser_TbHeaderHistoryModiriat = ClsGlobal._CurrentUser
                _Info_TbHeaderHistoryModiriat._DateModified_TbHeaderHistoryModiriat = ClsGlobal._CurrentDate
                _Info_TbHeaderHistoryModiriat._Serial_TbHeaderHistoryModiriat = 0
                _Info_TbHeaderHistoryModiriat._Update_Serial_TbHeaderHistoryModiriat = _Updated._Yes
                _Nserial_ID_TbHeaderHistoryModiriat = CType(New ClsTbHeaderHistoryModiriatAccess, ClsTbHeaderHistoryModiriatAccess).Insert(_Info_TbHeaderHistoryModiriat)
                _Nserial_ID_TbHeaderHistoryModiriat_Edit = _Nserial_ID_TbHeaderHistoryModiriat
            End If

            _ClsInfo_TbDetailHistoryModiriat._ID_TbHeaderHistoryModiriat = _Nserial_ID_TbHeaderHistoryModiriat

            _ClsInfo_TbDetailHistoryModiriat._Day_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.NumRoz.Value

            _ClsInfo_TbDetailHistoryModiriat._EndDate_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtDtEnd.Text

            _ClsInfo_TbDetailHistoryModiriat._Month_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.NumMah.Value

            _ClsInfo_TbDetailHistoryModiriat._Name_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtName.Text

            _ClsInfo_TbDetailHistoryModiriat._SnHokm_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtSnGovahi.Text

            _ClsInfo_TbDetailHistoryModiriat._StartDate_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtDtStart.Text

            _ClsInfo_TbDetailHistoryModiriat._DateHokm_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.TxtDtGovahi.Text

            _ClsInfo_TbDetailHistoryModiriat._Year_TbDetailHistoryModiriat = _FrmInsertDetailHistoryModiriat.numSal.Value

            _ClsInfo_TbDetailHistoryModiriat._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._Update_Region_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._Update_Year_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._Update_Month_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._Update_Day_TbDetailHistoryModiriat = _Updated._Yes
            _ClsInfo_TbDetailHistoryModiriat._ID_TbUser_TbDetailHistoryModiriat = ClsGlobal._CurrentUser
            _ClsInfo_TbDetailHistoryModiriat._DateModified_TbDetailHistoryModiriat = ClsGlobal._CurrentDate

            Dim _ACTbDetailHistoryModiriat As New ClsTbDetailHistoryModiriatAccess
            ' AndAlso skips the detail insert when the header insert returned -1, and the error
            ' message is shown instead.
            If _Nserial_ID_TbHeaderHistoryModiriat <> -1 AndAlso _ACTbDetailHistoryModiriat.Insert(_ClsInfo_TbDetailHistoryModiriat) <> -1 Then

                MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else

                MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Reloading shows the new row and enables OK now that at least one row exists.
            _LoadData_HistoryModiriat()
        End If

    End Sub
    ''' <summary>
    ''' After a Yes answer, deletes the current grid row by its detail key and then reloads. The
    ''' row's header-key cell must not be null, or nothing is deleted and nothing is reloaded.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If IsDBNull(GrdinfoHistoryModiriat.CurrentRow) = False And IsNothing(GrdinfoHistoryModiriat.CurrentRow) = False Then
            ' MessageBoxDefaultButton.Button1 makes Yes the default, so pressing Enter confirms
            ' the delete.
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If IsDBNull(GrdinfoHistoryModiriat.CurrentRow.Cells("ID_TbHeaderHistoryModiriat").Value) = False Then
                    Dim _ACTbDetailHistoryModiriat As New ClsTbDetailHistoryModiriatAccess
                    If _ACTbDetailHistoryModiriat.Delete(CType(GrdinfoHistoryModiriat.CurrentRow.Cells("ID_TbDetailHistoryModiriat").Value, Int64)) = True Then

                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' The reload runs after success or failure. When the last row is deleted and
                    ' ClsGlobal._IsConnectPajohesh is True, the reload imports rows from the view
                    ' again.
                    _LoadData_HistoryModiriat()
                End If

            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' In Demo mode, _Intialize runs and the code box becomes editable. The grid then loads, and
    ''' the load may import from the view using TxtCode. A caller must therefore set the code box
    ''' and the keys before showing the form.
    ''' </summary>
    Private Sub FrmHistoryModiriat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If _Type_Faraiand = _Faraiand.Demo Then
            _Intialize()
            TxtCode.ReadOnly = False
        End If
        Dim _ClsInfo_TbPrs As New ClsPrs.InfoTable
        _ClsInfo_TbPrs._Code = TxtCode.Text
        _ClsInfo_TbPrs._CMeli = TxtCMeli.Text
        _ClsInfo_TbPrs._Family = TxtFamily.Text
        _ClsInfo_TbPrs._Name = TxtName.Text
        _ClsInfo_TbPrs._SnDaftarKol = TxtSnDaftarKol.Text
        _ClsInfo_TbPrs._ID_TbPrs = _Nserial_ID_TbPrs
        _LoadData_HistoryModiriat()

    End Sub


    ''' <summary>
    ''' The shown code's only call with _Reset True. When ClsGlobal._IsConnectPajohesh is True, the
    ''' header's rows are replaced by a fresh import from the view. Otherwise the grid is simply
    ''' reloaded.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetry.Click
        _LoadData_HistoryModiriat(True)
    End Sub

    Private Sub CmbStatus_Taahol_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
