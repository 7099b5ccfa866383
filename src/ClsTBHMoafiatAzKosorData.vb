''' <summary>
''' Describes one database table twice: a DataTable shaped with readable logical column names, and
''' Shared helpers that turn those names into the stored physical column names (Col2293 to Col2305)
''' and build comma-separated SQL column fragments. The constructor fixes the in-memory columns,
''' _ColumnName and _GetString_Value map single columns, and _GetSqlCommand emits whole column lists
''' for inserts and selects. Every select branch qualifies columns with _TablesName, so the table
''' name, logical names and physical names must stay in step across all three. The nested infoTable
''' and _selection carry one row's values and flags in plain fields.
''' </summary>
Public Class ClsTbHMoafiatAzKosorData
    Inherits DataTable
    ''' <summary>
    ''' Used both as the DataTable's TableName and as the "Tb116." prefix in every select fragment,
    ''' so changing it changes both at once.
    ''' </summary>
    Public Const _TablesName As String = "Tb116"
    ''' <summary>
    ''' Logical names: they become the DataTable column names and the aliases after " as " in the
    ''' select fragments, so a filled table only lines up when the query aliases match these strings
    ''' exactly.
    ''' </summary>
    Public Const _ID_TbHMoafiatAzKosor As String = "ID_TbHMoafiatAzKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_Log_TbHMoafiatAzKosor As String = "ID_Log_TbHMoafiatAzKosor"
    Public Const _ID_Mantaghe_TbHMoafiatAzKosor As String = "ID_Mantaghe_TbHMoafiatAzKosor"
    Public Const _Sn_TbHMoafiatAzKosor As String = "Sn_TbHMoafiatAzKosor"
    Public Const _Dt_TbHMoafiatAzKosor As String = "Dt_TbHMoafiatAzKosor"
    Public Const _DtSodor_TbHMoafiatAzKosor As String = "DtSodor_TbHMoafiatAzKosor"
    Public Const _Status_TbHMoafiatAzKosor As String = "Status_TbHMoafiatAzKosor"
    Public Const _Serial_TbHMoafiatAzKosor As String = "Serial_TbHMoafiatAzKosor"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbHMoafiatAzKosor_Transfer As String = "ID_TbHMoafiatAzKosor_Transfer"
    Public Const _DtEjra_TbHMoafiatAzKosor As String = "DtEjra_TbHMoafiatAzKosor"

    ''' <summary>
    ''' Physical names as stored in the table; _ColumnName, _GetString_Value and the insert and
    ''' source-select branches of _GetSqlCommand all read from this block, so renaming a stored
    ''' column means editing only its constant here.
    ''' </summary>
    Public Const _Col_ID_TbHMoafiatAzKosor As String = "Col2293"
    Public Const _Col_ID_TBPrs As String = "Col2294"
    Public Const _Col_ID_Log_TbHMoafiatAzKosor As String = "Col2295"
    Public Const _Col_ID_Mantaghe_TbHMoafiatAzKosor As String = "Col2296"
    Public Const _Col_Sn_TbHMoafiatAzKosor As String = "Col2297"
    Public Const _Col_Dt_TbHMoafiatAzKosor As String = "Col2299"
    Public Const _Col_DtSodor_TbHMoafiatAzKosor As String = "Col2300"
    Public Const _Col_Status_TbHMoafiatAzKosor As String = "Col2301"
    Public Const _Col_Serial_TbHMoafiatAzKosor As String = "Col2302"
    Public Const _Col_ID_TbUser As String = "Col2303"
    Public Const _Col_ID_TbHMoafiatAzKosor_Transfer As String = "Col2304"
    Public Const _Col_DtEjra_TbHMoafiatAzKosor As String = "Col2305"

    ''' <summary>
    ''' Builds the empty in-memory shape; no rows are added and no keys or constraints are set.
    ''' </summary>
    Public Sub New()
        Me.TableName = _TablesName

        ' Columns.Add with only a name creates String columns, so every column except the serial
        ' holds text, IDs and dates included.
        Me.Columns.Add(_ID_TbHMoafiatAzKosor)
        Me.Columns.Add(_ID_TBPrs)
        Me.Columns.Add(_ID_Log_TbHMoafiatAzKosor)


        Me.Columns.Add(_Sn_TbHMoafiatAzKosor)
        Me.Columns.Add(_Dt_TbHMoafiatAzKosor)
        Me.Columns.Add(_DtSodor_TbHMoafiatAzKosor)
        Me.Columns.Add(_Status_TbHMoafiatAzKosor)
        ' The serial is the one typed column; its default of 0 means a new row holds 0 rather than
        ' DBNull until a value is set.
        Me.Columns.Add(_Serial_TbHMoafiatAzKosor, GetType(Integer))
        Me.Columns(_Serial_TbHMoafiatAzKosor).DefaultValue = 0
        Me.Columns.Add(_ID_TbUser)
        Me.Columns.Add(_ID_TbHMoafiatAzKosor_Transfer)
        Me.Columns.Add(_DtEjra_TbHMoafiatAzKosor)
        ' Added last, giving it index 11, which matches its last place in each select list; the
        ' middle columns follow a different order here than in those lists, so rows must be
        ' matched by name, not ordinal.
        Me.Columns.Add(_ID_Mantaghe_TbHMoafiatAzKosor)
    End Sub
    ''' <summary>
    ''' Maps a logical name to its physical name by exact string match, e.g. "ID_TBPrs" gives
    ''' "Col2294"; a physical name or any unknown string falls through to Nothing.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _Dt_TbHMoafiatAzKosor : Return _Col_Dt_TbHMoafiatAzKosor
            Case _DtSodor_TbHMoafiatAzKosor : Return _Col_DtSodor_TbHMoafiatAzKosor
            Case _ID_Log_TbHMoafiatAzKosor : Return _Col_ID_Log_TbHMoafiatAzKosor
            Case _ID_TbHMoafiatAzKosor : Return _Col_ID_TbHMoafiatAzKosor
            Case _ID_TBPrs : Return _Col_ID_TBPrs
            Case _Sn_TbHMoafiatAzKosor : Return _Col_Sn_TbHMoafiatAzKosor
            Case _Status_TbHMoafiatAzKosor : Return _Col_Status_TbHMoafiatAzKosor
            Case _Serial_TbHMoafiatAzKosor : Return _Col_Serial_TbHMoafiatAzKosor
            Case _ID_TbUser : Return _Col_ID_TbUser
            Case _ID_TbHMoafiatAzKosor_Transfer : Return _Col_ID_TbHMoafiatAzKosor_Transfer
            Case _DtEjra_TbHMoafiatAzKosor : Return _Col_DtEjra_TbHMoafiatAzKosor
            Case _ID_Mantaghe_TbHMoafiatAzKosor : Return _Col_ID_Mantaghe_TbHMoafiatAzKosor
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Covers only six columns (Dt, DtSodor, Sn, Status, DtEjra, ID_Mantaghe); any other enum
    ''' member returns Nothing. With index 0 the result is a select item such as "Col2297 as
    ''' Sn_TbHMoafiatAzKosor"; any other index, 1 or -1 alike, gives the bare "Col2297".
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbHMoafiatAzKosor, Optional ByVal _Var_Index As Integer = 0) As String
        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._Dt_TBHMoafiatAzKosor : Return _Col_Dt_TbHMoafiatAzKosor & " as " & _Dt_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._DtSodor_TbHMoafiatAzKosor : Return _Col_DtSodor_TbHMoafiatAzKosor & " as " & _DtSodor_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._Sn_TBHMoafiatAzKosor : Return _Col_Sn_TbHMoafiatAzKosor & " as " & _Sn_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._Status_TbHMoafiatAzKosor : Return _Col_Status_TbHMoafiatAzKosor & " as " & _Status_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._DtEjra_TbHMoafiatAzKosor : Return _Col_DtEjra_TbHMoafiatAzKosor & " as " & _DtEjra_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._ID_Mantaghe_TbHMoafiatAzKosor : Return _Col_ID_Mantaghe_TbHMoafiatAzKosor & " as " & _ID_Mantaghe_TbHMoafiatAzKosor
            End Select
        Else
            ' Bare physical names, for places where an alias is not allowed, such as a condition
            ' or ordering expression.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._Dt_TBHMoafiatAzKosor : Return _Col_Dt_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._DtSodor_TbHMoafiatAzKosor : Return _Col_DtSodor_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._Sn_TBHMoafiatAzKosor : Return _Col_Sn_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._Status_TbHMoafiatAzKosor : Return _Col_Status_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._DtEjra_TbHMoafiatAzKosor : Return _Col_DtEjra_TbHMoafiatAzKosor
                Case ClsGlobal._Columns_TbHMoafiatAzKosor._ID_Mantaghe_TbHMoafiatAzKosor : Return _Col_ID_Mantaghe_TbHMoafiatAzKosor
            End Select
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns only a comma-separated column fragment with no SELECT, INSERT, FROM or parentheses;
    ''' an unhandled kind returns the empty string. _Var_Type_Event has an effect only in the two
    ''' DecryptByPassPhrase branches.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Var_Type_Event As Boolean = False) As String
        Dim _Str As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Eleven physical columns with no ID column; a matching value list must give values in
            ' exactly this order: person ID, status, log ID, Sn, Dt, DtSodor, user, transfer,
            ' serial, DtEjra, ID_Mantaghe.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _Str &= _Col_ID_TBPrs & ","
                _Str &= _Col_Status_TbHMoafiatAzKosor & ","
                _Str &= _Col_ID_Log_TbHMoafiatAzKosor & ","
                _Str &= _Col_Sn_TbHMoafiatAzKosor & ","
                _Str &= _Col_Dt_TbHMoafiatAzKosor & ","
                _Str &= _Col_DtSodor_TbHMoafiatAzKosor & ","
                _Str &= _Col_ID_TbUser & ","
                _Str &= _Col_ID_TbHMoafiatAzKosor_Transfer & ","
                _Str &= _Col_Serial_TbHMoafiatAzKosor & ","
                _Str &= _Col_DtEjra_TbHMoafiatAzKosor & ","
                ' Each branch leaves the comma off its last item, so the fragment can be placed
                ' between parentheses or after SELECT as is; anything appended afterwards needs a
                ' leading comma, as the event extras below add.
                _Str &= _Col_ID_Mantaghe_TbHMoafiatAzKosor
            ' Qualifies the logical names, not the physical ones, so this list only resolves
            ' against a source whose columns already carry the logical names under the name Tb116.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str &= _TablesName & "." & _ID_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _ID_TBPrs & ","
                _Str &= _TablesName & "." & _Status_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _ID_Log_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Sn_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Dt_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _DtSodor_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _ID_TbUser & ","
                _Str &= _TablesName & "." & _ID_TbHMoafiatAzKosor_Transfer & ","
                _Str &= _TablesName & "." & _Serial_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _DtEjra_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _ID_Mantaghe_TbHMoafiatAzKosor

            ' The ID is emitted directly with its alias, while the other eleven columns each go
            ' through ClsGlobal._GetString_DecryptByPassPhrase with the logical name as the alias
            ' argument; the helper's text is concatenated unchanged.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str &= _TablesName & "." & _ID_TbHMoafiatAzKosor & " as " & _ID_TbHMoafiatAzKosor & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TBPrs, _ID_TBPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status_TbHMoafiatAzKosor, _Status_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbHMoafiatAzKosor, _ID_Log_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sn_TbHMoafiatAzKosor, _Sn_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Dt_TbHMoafiatAzKosor, _Dt_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtSodor_TbHMoafiatAzKosor, _DtSodor_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHMoafiatAzKosor_Transfer, _ID_TbHMoafiatAzKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Serial_TbHMoafiatAzKosor, _Serial_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEjra_TbHMoafiatAzKosor, _DtEjra_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Mantaghe_TbHMoafiatAzKosor, _ID_Mantaghe_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Adds fourteen more items after the twelve columns, 26 in all; DtEjra, DtSodor,
                ' the transfer ID and the row ID appear a second time under the aliases dtEjra,
                ' DtRegister, ID_ClsPrintAllForm_Transfer and ID_ClsPrintAllForm.
                If _Var_Type_Event Then
                    ' Type_Event is written as an unquoted literal 11 and Type_Sub as 0, so both
                    ' arrive as numeric constants on every row.
                    _Str &= "," & 11 & " as Type_Event"
                    _Str &= ", 0 as Type_Sub"
                    _Str &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEjra_TbHMoafiatAzKosor, "dtEjra", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Str &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtSodor_TbHMoafiatAzKosor, "DtRegister", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Str &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHMoafiatAzKosor_Transfer, "ID_ClsPrintAllForm_Transfer", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Str &= "," & _TablesName & "." & _ID_TbHMoafiatAzKosor & " as " & "ID_ClsPrintAllForm"
                    _Str &= ", 0 as " & "ID_Edit"
                    ' The quoted '0' and '' give text columns, while ID_Edit and the four Code
                    ' columns are numeric 0 and -1; a consumer expecting other types for these
                    ' aliases would see a mismatch.
                    _Str &= ", '0' as " & "GorohErfaghi"
                    _Str &= ", '0' as " & "GorohTashvighi"
                    _Str &= ", '' as " & "DtEnd"
                    _Str &= ", -1 as " & "CodeMadrak_Calrorio"
                    _Str &= ", -1 as " & "CodeMSodor_Calrorio"
                    _Str &= ", -1 as " & "CodePost_Calrorio"
                    _Str &= ", -1 as " & "CodeReshtehMadrak_Calrorio"
                End If

            ' No aliases, so result columns keep names like Col2294 and will not map by name onto
            ' the columns the constructor created.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str &= _TablesName & "." & _Col_ID_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_TBPrs & ","
                _Str &= _TablesName & "." & _Col_Status_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_Log_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_Sn_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_Dt_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_DtSodor_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_TbUser & ","
                _Str &= _TablesName & "." & _Col_ID_TbHMoafiatAzKosor_Transfer & ","
                _Str &= _TablesName & "." & _Col_Serial_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_DtEjra_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_Mantaghe_TbHMoafiatAzKosor
            ' Aliases each physical column to its logical name, so a result filled from this list
            ' lines up by name with the constructor's columns, e.g. "Tb116.Col2302 as
            ' Serial_TbHMoafiatAzKosor".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str &= _TablesName & "." & _Col_ID_TbHMoafiatAzKosor & " as " & _ID_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_TBPrs & " as " & _ID_TBPrs & ","
                _Str &= _TablesName & "." & _Col_Status_TbHMoafiatAzKosor & " as " & _Status_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_Log_TbHMoafiatAzKosor & " as " & _ID_Log_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_Sn_TbHMoafiatAzKosor & " as " & _Sn_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_Dt_TbHMoafiatAzKosor & " as " & _Dt_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_DtSodor_TbHMoafiatAzKosor & " as " & _DtSodor_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_TbUser & " as " & _ID_TbUser & ","
                _Str &= _TablesName & "." & _Col_ID_TbHMoafiatAzKosor_Transfer & " as " & _ID_TbHMoafiatAzKosor_Transfer & ","
                _Str &= _TablesName & "." & _Col_Serial_TbHMoafiatAzKosor & " as " & _Serial_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_DtEjra_TbHMoafiatAzKosor & " as " & _DtEjra_TbHMoafiatAzKosor & ","
                _Str &= _TablesName & "." & _Col_ID_Mantaghe_TbHMoafiatAzKosor & " as " & _ID_Mantaghe_TbHMoafiatAzKosor
            ' Same shape as the header DecryptByPassPhrase branch, but the helper reads physical
            ' columns, so this one works directly against the stored table.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str &= _TablesName & "." & _Col_ID_TbHMoafiatAzKosor & " as " & _ID_TbHMoafiatAzKosor & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TBPrs, _ID_TBPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Status_TbHMoafiatAzKosor, _Status_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbHMoafiatAzKosor, _ID_Log_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sn_TbHMoafiatAzKosor, _Sn_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Dt_TbHMoafiatAzKosor, _Dt_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtSodor_TbHMoafiatAzKosor, _DtSodor_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHMoafiatAzKosor_Transfer, _ID_TbHMoafiatAzKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Serial_TbHMoafiatAzKosor, _Serial_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEjra_TbHMoafiatAzKosor, _DtEjra_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Mantaghe_TbHMoafiatAzKosor, _ID_Mantaghe_TbHMoafiatAzKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Mirrors the extras in the header variant with the same aliases, literals and
                ' order, reading physical columns instead; an edit to one block has to be repeated
                ' in the other to keep both results the same shape.
                If _Var_Type_Event Then
                    _Str &= "," & 11 & " as Type_Event"
                    _Str &= ",0 as Type_Sub"
                    _Str &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEjra_TbHMoafiatAzKosor, "dtEjra", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Str &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtSodor_TbHMoafiatAzKosor, "DtRegister", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Str &= "," & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHMoafiatAzKosor_Transfer, "ID_ClsPrintAllForm_Transfer", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Str &= "," & _TablesName & "." & _Col_ID_TbHMoafiatAzKosor & " as " & "ID_ClsPrintAllForm"
                    _Str &= ", 0 as " & "ID_Edit"
                    _Str &= ", '0' as " & "GorohErfaghi"
                    _Str &= ", '0' as " & "GorohTashvighi"
                    _Str &= ", '' as " & "DtEnd"
                    _Str &= ", -1 as " & "CodeMadrak_Calrorio"
                    _Str &= ", -1 as " & "CodeMSodor_Calrorio"
                    _Str &= ", -1 as " & "CodePost_Calrorio"
                    _Str &= ", -1 as " & "CodeReshtehMadrak_Calrorio"
                End If
        End Select
        ' Empty when the requested kind matched no Case above.
        Return _Str
    End Function

    ''' <summary>
    ''' One row held in plain public fields with defaults of 0, empty string or _None, so an unset
    ''' value cannot be told apart from a real zero or empty value.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHMoafiatAzKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_Log_TbHMoafiatAzKosor As Long = 0
        ''' <summary>
        ''' Held as Long here but stored in an Integer DataTable column, so a serial above
        ''' 2147483647 would fail conversion when copied into a row.
        ''' </summary>
        Public _Serial_TbHMoafiatAzKosor As Long = 0
        Public _Sn_TbHMoafiatAzKosor As String = String.Empty
        Public _Dt_TbHMoafiatAzKosor As String = String.Empty
        Public _DtSodor_TbHMoafiatAzKosor As String = String.Empty
        ''' <summary>
        ''' Typed as ClsGlobal._StateHokm instead of text, unlike the DataTable's String status
        ''' column, so copying between them needs a conversion.
        ''' </summary>
        Public _Status_TbHMoafiatAzKosor As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _ID_TBUser As Long = 0
        Public _ID_TbHMoafiatAzKosor_Transfer As Long = 0
        Public _DtEjra_TbHMoafiatAzKosor As String = String.Empty
        Public _ID_Mantaghe_TbHMoafiatAzKosor As Long = 0

        ''' <summary>
        ''' Chooses the selection mode for this record; _None (0) is the default and
        ''' _Serial_TbHMoafiatAzKosor (1) the other value the enum defines.
        ''' </summary>
        Public _Selection As ClsTbHMoafiatAzKosorData._selection = ClsTbHMoafiatAzKosorData._selection._None
        ''' <summary>
        ''' Change flags exist for only five fields (DtSodor, Sn, Dt, Status and ID_Log); each
        ''' starts at _No, and the other fields have no such flag.
        ''' </summary>
        Public _Update_DtSodor_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sn_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
    ''' <summary>
    ''' Two values: _None = 0 and _Serial_TbHMoafiatAzKosor = 1, used by infoTable._Selection.
    ''' </summary>
    Public Enum _selection
        _None = 0
        _Serial_TbHMoafiatAzKosor = 1
    End Enum

End Class
