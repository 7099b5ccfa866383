' Brings two database tables up to an expected column layout and then prepares received records
' for processing. Both _Alter functions follow one pattern: run a SELECT to see whether the table
' exists, create it with its full column list if that fails, and otherwise probe each column from
' the matching schema class and issue ALTER COLUMN or ADD, with the type chosen by column name and
' database kind. Every statement goes through a single ClsDataBase instance with the same database
' kind and path. When a statement fails, a message box is shown and the loop stops.
' _Update_Ahkam_Recived clears two tables, then opens a preparation dialog if the header search
' returns rows.
Imports misarel.ClsGlobal

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when Tb00 was created, or when every column probe and the statements that
    ''' followed it succeeded. A None database kind falls back to _Current_DataBase.
    ''' </summary>
    Public Function _Alter_ClsTbSakhtiKar(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _TbSchema As New ClsTbSakhtikarData
        ' After this replacement, the same value drives both the IIf calls and the Select Case
        ' type choices below.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        Dim _Data As New ClsDataBase
        _Data._StrSql = "Select * From Tb00"
        ' Any failure of this SELECT is treated as a missing table, so the branch below tries a
        ' CREATE without telling other errors apart.
        _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
        If _Result = False Then
            _Data._StrSql = " create Table Tb00 ( "
            ' The identity key type depends on the database kind: numeric(18,0) on Network and
            ' Local_SqlExperss, bigint on Local and Transfer.
            Select Case _Var_Type_DataBase
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    _Data._StrSql &= "Col001 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                    _Data._StrSql &= "Col001 bigint identity(1,1) primary key,"
            End Select
            _Data._StrSql &= "Col004 numeric(18,0) null,"
            _Data._StrSql &= "Col003 nvarchar(4000) null,"
            _Data._StrSql &= "Col005 numeric(15,0) null,"
            _Data._StrSql &= "Col002 numeric(18,0) ) "
            _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
        Else
            Dim I As Integer = 0
            ' The loop rechecks _Result on each pass, so it stops at the first failed statement
            ' and leaves the remaining columns unchecked. The function then returns False.
            While I < _TbSchema.Columns.Count And _Result = True
                ' Selecting just this column shows whether it already exists, and that outcome
                ' picks alter or add on the next line.
                _Data._StrSql = "Select " & ClsTbSakhtikarData._AddColumns(_TbSchema.Columns(I).ColumnName) & " From Tb00"
                _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                ' Example: if the probe succeeded, the text starts " Alter Table Tb00 alter Column
                ' " followed by the name from _AddColumns. If it failed, Network and
                ' Local_SqlExperss get " Add " while Local and Transfer get " Add Column ". The
                ' type is appended below.
                _Data._StrSql = " Alter Table Tb00" + IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbSakhtikarData._AddColumns(_TbSchema.Columns(I).ColumnName)
                Select Case _TbSchema.Columns(I).ColumnName
                    Case "Id_Tb_FogholadeSakhtiKar"
                        Select Case _Var_Type_DataBase
                            Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                _Data._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                _Data._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "Id_TbMantaghe"
                        _Data._StrSql &= " numeric(18,0) "
                    Case "Post_Tb_FogholadeSakhtiKar"
                        _Data._StrSql &= " nvarchar(4000) "
                    Case "Value_Tb_FogholadeSakhtiKar", "DtEjra_Tb_FogholadeSakhtiKar"
                        _Data._StrSql &= " numeric(18,0) "
                End Select
                ' The key column is only sent when its probe failed, so an existing identity key
                ' is never altered. Every other column is sent each time, either altered or added.
                If _TbSchema.Columns(I).ColumnName.ToLower <> "Id_Tb_FogholadeSakhtiKar".ToLower Then
                    _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                ElseIf _Result = False And _TbSchema.Columns(I).ColumnName.ToLower = "Id_Tb_FogholadeSakhtiKar".ToLower Then
                    _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                End If
                ' A message box appears for each failure. Because the While condition ends the
                ' loop, at most one appears per call.
                If _Result = False Then
                    MsgBox("خطا در به روزرسانی سختی کار")
                End If
                I += 1
            End While
        End If
        Return _Result
    End Function
    ''' <summary>
    ''' Creates Tb19 or moves its columns toward varbinary(max) on Network and Local_SqlExperss, and
    ''' toward numeric(18,0) on every other kind. Returns False on the first failed statement.
    ''' </summary>
    Public Function _Alter_ClsTbUserPermission(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _TbSchema As New ClsTbUserPermissionData
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        Dim _Data As New ClsDataBase
        _Data._StrSql = "Select * From Tb19"
        ' As in _Alter_ClsTbSakhtiKar, a failed SELECT is read as a missing table.
        _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
        ' The choice between binary and numeric columns is made from the passed type, or from
        ' _Current_DataBase when None was passed.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' On the SQL Server kinds a new table gets varbinary(max) data columns straight away,
            ' so the conversion below never applies to it.
            If _Result = False Then
                _Data._StrSql = " create Table Tb19 ( "
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _Data._StrSql &= "Col101 bigint "
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _Data._StrSql &= "Col101 numeric(18,0) "
                End Select
                _Data._StrSql &= " identity(1,1) primary key,"
                _Data._StrSql &= "Col103 varbinary(max) null,"
                _Data._StrSql &= "Col102 varbinary(max) null,"
                _Data._StrSql &= "Col104 varbinary(max) null,"
                _Data._StrSql &= "Col105 varbinary(max) null )"
                _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
            Else
                ' Lists the non-key columns of Tb19 in the database named "misarele" followed by
                ' _CurrentMantaghe. The key Col101 is excluded so that only data columns are
                ' checked.
                _Data._StrSql = "select COLUMN_NAME , DATA_TYPE from" & "[" & "misarele" & _CurrentMantaghe & "]" & ".INFORMATION_SCHEMA.COLUMNS "
                _Data._StrSql &= " where TABLE_NAME ='Tb19'"
                _Data._StrSql &= " and COLUMN_NAME <>'Col101'"
                ' Each result row holds one column name and its DATA_TYPE, which the filter below
                ' checks.
                Dim _TempTable As New DataTable("Tb19")
                _Data._ReadData(_TempTable, _Var_Type_DataBase, _strPath, False)
                Dim _TempView As New DataView
                _TempView.Table = _TempTable
                ' Any remaining row is a data column still stored as some type other than
                ' varbinary, which marks the older layout.
                _TempView.RowFilter = "DATA_TYPE<>'varbinary'"
                If _TempView.Count <> 0 Then
                    ' Temp_Tb19 copies the older numeric layout, key included, and is handed with
                    ' the column list to _Modify_Table.
                    _Data._StrSql = " create Table Temp_Tb19 ( "
                    _Data._StrSql &= "Col101 numeric(18,0) ,"
                    _Data._StrSql &= "Col103 numeric(18,0) null,"
                    _Data._StrSql &= "Col102 numeric(18,0) null,"
                    _Data._StrSql &= "Col104 numeric(18,0) null,"
                    _Data._StrSql &= "Col105 numeric(18,0) null   )"
                    ' AndAlso calls _Modify_Table only if Temp_Tb19 was created. Returning here
                    ' skips the per-column loop. _TempView.Table is the whole _TempTable, so every
                    ' non-key column row is passed, not just the filtered ones.
                    Return _Data._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb19", "Col101", _TempView.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                Dim I As Integer = 0
                ' Reached only when all data columns are already varbinary. It follows the same
                ' probe-then-alter-or-add pattern as Tb00.
                While I < _TbSchema.Columns.Count And _Result = True
                    _Data._StrSql = "Select " & ClsTbUserPermissionData._AddColumns(_TbSchema.Columns(I).ColumnName) & " From Tb19"
                    _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                    _Data._StrSql = " Alter Table Tb19" + IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbUserPermissionData._AddColumns(_TbSchema.Columns(I).ColumnName)
                    Select Case _TbSchema.Columns(I).ColumnName
                        Case "ID_TbUserPermission"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Local
                                    _Data._StrSql &= " bigint "
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Data._StrSql &= " numeric(18,0) "
                            End Select
                            _Data._StrSql &= " identity(1,1) primary key "
                        Case Else
                            ' Every non-key schema column is given varbinary(max) null here,
                            ' whatever its name.
                            _Data._StrSql &= " varbinary(max) null "
                    End Select
                    If _TbSchema.Columns(I).ColumnName.ToLower <> "ID_TbUserPermission".ToLower Then
                        _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                    ElseIf _Result = False And _TbSchema.Columns(I).ColumnName.ToLower = "ID_TbUserPermission".ToLower Then
                        _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                    End If
                    If _Result = False Then
                        MsgBox("خطا در به روزرسانی دسترسی کاربران")
                    End If
                    I += 1
                End While
            End If
        Else
            ' This branch covers every kind other than Network and Local_SqlExperss, and keeps all
            ' data columns as numeric(18,0).
            If _Result = False Then
                _Data._StrSql = " create Table Tb19 ( "
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Transfer, _TypeDataBase.Local
                        _Data._StrSql &= "Col101 bigint  identity(1,1) primary key , "
                    Case _TypeDataBase.Local_SqlExperss, _TypeDataBase.Network
                        _Data._StrSql &= "Col101 numeric(18,0)  identity(1,1) primary key , "
                End Select
                _Data._StrSql &= "Col103 numeric(18,0) null,"
                _Data._StrSql &= "Col102 numeric(18,0) null,"
                _Data._StrSql &= "Col104 numeric(18,0) null,"
                _Data._StrSql &= "Col105 numeric(18,0) null   )"
                _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
            Else
                Dim I As Integer = 0
                While I < _TbSchema.Columns.Count And _Result = True
                    _Data._StrSql = "Select " & ClsTbUserPermissionData._AddColumns(_TbSchema.Columns(I).ColumnName) & " From Tb19"
                    _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                    _Data._StrSql = " Alter Table Tb19" + IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbUserPermissionData._AddColumns(_TbSchema.Columns(I).ColumnName)
                    Select Case _TbSchema.Columns(I).ColumnName
                        Case "ID_TbUserPermission"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Local
                                    _Data._StrSql &= " bigint "
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Data._StrSql &= " numeric(18,0) "
                            End Select
                            _Data._StrSql &= " identity(1,1) primary key "
                        ' Only these four names get a type. For example, an existing Software
                        ' column on Local becomes " Alter Table Tb19 alter Column " plus its
                        ' mapped name plus " numeric(18,0) null ".
                        Case "Software", "ID_TbUser", "TypePermission", "Son"
                            _Data._StrSql &= " numeric(18,0) null "
                    End Select
                    If _TbSchema.Columns(I).ColumnName.ToLower <> "ID_TbUserPermission".ToLower Then
                        _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                    ElseIf _Result = False And _TbSchema.Columns(I).ColumnName.ToLower = "ID_TbUserPermission".ToLower Then
                        _Result = _Data._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _TypeDataBase), _strPath, False)
                    End If
                    If _Result = False Then
                        MsgBox("خطا در به روزرسانی دسترسی کاربران")
                    End If
                    I += 1
                End While
            End If
        End If
        Return _Result
    End Function
    ''' <summary>
    ''' Empties the header and temporary item tables, then offers FrmPrepaeAhkam if the header
    ''' search finds rows. Returns the dialog outcome in that case, otherwise whether both deletes
    ''' succeeded.
    ''' </summary>
    Public Function _Update_Ahkam_Recived(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean = True
        Dim _DeleteAll As New ClsTbInputHeaderAllHokmAccess
        ' A failed delete only sets _Result to False. The steps after it still run.
        If _DeleteAll._Delete_Item(New ClsTbInputHeaderAllHokmData.InfoTable, _Var_Type_DataBase, _strPath) = False Then
            _Result = False
        End If
        Dim _Del As New ClsTbItemHokmBazneshastegiTempAccess
        ' Unlike the first delete, this call gets no database kind or path, so it uses whatever
        ' the access class applies when they are omitted.
        If _Del._Delete_Item(New ClsTbItemHokmBazneshastegiTempData.InfoTable) = False Then
            _Result = False
        End If
        Dim _tem As New ClsTbInputHeaderAllHokmAccess
        ' The search runs after both deletes, using the database kind and path passed in.
        Dim _Dt As ClsTbInputHeaderAllHokmData = _tem._Search(New ClsTbInputHeaderAllHokmData.InfoTable, _Var_Type_DataBase, _strPath)
        If _Dt.Rows.Count <> 0 Then
            Dim _FrmPrepaeAhkam As New FrmPrepaeAhkam
            ' The row count is shown as text on the dialog. _Recalled is set to _Version before
            ' the modal call so the form receives it before it opens.
            _FrmPrepaeAhkam.LblNumRadifKham.Text = _Dt.Rows.Count
            _FrmPrepaeAhkam._Recalled = FrmPrepaeAhkam._Recall._Version
            ' Only OK yields True. The dialog's answer replaces any earlier delete failure in
            ' _Result.
            If _FrmPrepaeAhkam.ShowDialog() = Windows.Forms.DialogResult.OK Then
                _Result = True
            Else
                _Result = False
            End If
        End If
        ' With no rows found, no dialog is shown and the result reflects only the two deletes.
        Return _Result
    End Function
End Class
