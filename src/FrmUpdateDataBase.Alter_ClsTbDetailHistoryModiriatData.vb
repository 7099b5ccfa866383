' Creates or upgrades table Tb80 so that its columns match the column list of
' ClsTbDetailHistoryModiriatData, for whichever database kind the caller names. A select on Tb80
' decides whether the table is created from scratch or adjusted one column at a time. Network and
' Local_SqlExperss databases store the data columns as varbinary(max), while the other kinds use
' nvarchar and numeric types. If an existing server-side table still has non-varbinary columns,
' the work goes to _Modify_Table together with a typed staging table, Temp_Tb80. All SQL is built
' in the _StrSql of one ClsDataBase instance and run through _ExecuteDatabase, and its Boolean
' result drives every later step.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the success of the last statement run. A kind of None means
    ''' ClsGlobal._Current_DataBase, and _strPath is passed unchanged to every database call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbDetailHistoryModiriatData(Optional ByVal _Var_Type_DaTabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _Cls_Db As ClsDataBase
        ' Only its Columns collection is used here, as the list of logical column names that Tb80
        ' must carry.
        Dim _ClsTable As New ClsTbDetailHistoryModiriatData
        _Cls_Db = New ClsDataBase
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.None Then _Var_Type_DaTabase = ClsGlobal._Current_DataBase
        _Cls_Db._StrSql = "Select * From Tb80"
        ' This select is a probe: success is taken to mean that Tb80 exists, and that choice picks
        ' between the create path and the alter path below.
        _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
        ' The branch is chosen from the kind, with None already resolved to the current database.
        ' The file-based kinds take the typed-column path below.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not _Result Then
                ' In this branch the first Case applies. Col1080 becomes a numeric(18,0) identity
                ' key, Col1082 is nullable, and every data column is stored as varbinary(max).
                _Cls_Db._StrSql = " create Table Tb80 ( "
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.Network
                        _Cls_Db._StrSql &= "Col1080 numeric(18,0) identity(1,1) primary key,"
                        _Cls_Db._StrSql &= "Col1082 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_Db._StrSql &= "Col1080 bigint identity(1,1) primary key,"
                        _Cls_Db._StrSql &= "Col1082 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls_Db._StrSql &= "Col1082 bigint identity(1,1) primary key,"
                        _Cls_Db._StrSql &= "Col1080 bigint,"
                End Select
                ' The NULL and NOT NULL pattern of these columns is the same as in the typed
                ' layout used for the other kinds, so only the storage types differ.
                _Cls_Db._StrSql &= "Col1092 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1095 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1087 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1086 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1085 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1093 varbinary(max) Null,"
                _Cls_Db._StrSql &= "Col1094 varbinary(max) Null,"
                _Cls_Db._StrSql &= "Col1091 varbinary(max) Null,"
                _Cls_Db._StrSql &= "Col1090 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1083 varbinary(max) Null,"
                _Cls_Db._StrSql &= "Col1081 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1084 varbinary(max) not Null,"
                _Cls_Db._StrSql &= "Col1089 varbinary(max) Null,"
                _Cls_Db._StrSql &= "Col1088 varbinary(max) Null) "
                ' Runs the create statement, and its success becomes the function's result for a
                ' new table.
                _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
            Else
                ' Reads the name and data type of each Tb80 column from the catalog of the
                ' database named misarele followed by ClsGlobal._CurrentMantaghe. The key column
                ' Col1080 is left out.
                _Cls_Db._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Cls_Db._StrSql &= " where TABLE_NAME ='Tb80'"
                _Cls_Db._StrSql &= " and COLUMN_NAME <>'Col1080'"
                Dim Dt As New DataTable("Tb80")
                _Cls_Db._ReadData(Dt, _Var_Type_DaTabase, _strPath)
                Dim Dv As New DataView
                Dv.Table = Dt
                ' Keeps only the columns that are not yet varbinary. Any such column means the
                ' table still has the typed layout.
                Dv.RowFilter = "DATA_TYPE<>'varbinary'"
                ' Dv.Count is an Integer used as a condition, so any count above zero takes this
                ' path. Dv.Table returns the whole unfiltered Dt, so _Modify_Table receives every
                ' non-key column, not only the typed ones.
                If Dv.Count Then
                    ' Temp_Tb80 uses the same typed layout as a new table on the other kinds,
                    ' except that Col1080 is a plain numeric(18,0) with no identity and no key.
                    _Cls_Db._StrSql = " create Table Temp_Tb80 ( "
                    _Cls_Db._StrSql &= "Col1080 numeric(18,0) ,"
                    _Cls_Db._StrSql &= "Col1082 numeric(18,0) null,"
                    _Cls_Db._StrSql &= "Col1092 nvarchar(10) not Null,"
                    _Cls_Db._StrSql &= "Col1095 nvarchar(10) not Null,"
                    _Cls_Db._StrSql &= "Col1087 nvarchar(10) not Null,"
                    _Cls_Db._StrSql &= "Col1086 nvarchar(10) not Null,"
                    _Cls_Db._StrSql &= "Col1085 nvarchar(4000) not Null,"
                    _Cls_Db._StrSql &= "Col1093 nvarchar(4000) null,"
                    _Cls_Db._StrSql &= "Col1094 nvarchar(4000) null,"
                    _Cls_Db._StrSql &= "Col1091 nvarchar(100) null,"
                    _Cls_Db._StrSql &= "Col1090 numeric(18,0) not Null,"
                    _Cls_Db._StrSql &= "Col1083 numeric(18,0) null,"
                    _Cls_Db._StrSql &= "Col1081 numeric(18,0) not Null,"
                    _Cls_Db._StrSql &= "Col1084 numeric(18,0) not Null,"
                    _Cls_Db._StrSql &= "Col1089 numeric(18,0) null,"
                    _Cls_Db._StrSql &= "Col1088 numeric(2,0) null  ) "
                    ' Returns here without running the per-column loop. AndAlso means
                    ' _Modify_Table runs only if Temp_Tb80 was created, and that create
                    ' targets the kind and path that were passed.
                    Return _
                    _Cls_Db._ExecuteDatabase(_Var_Type_DaTabase, _strPath) AndAlso _
                    _Modify_Table("Tb80", "Col1080", Dv.Table, Nothing, _Var_Type_DaTabase, _strPath)
                End If
                ' This point is reached only when every non-key column is already varbinary. Each
                ' logical column is probed with a select, then added if it is missing or altered
                ' if it is present.
                Dim I As Integer = 0
                ' Because _Result is part of the loop condition, the loop ends at the first
                ' failure and the remaining columns are left untouched.
                While I < _ClsTable.Columns.Count And _Result
                    _Cls_Db._StrSql = "Select " & ClsTbDetailHistoryModiriatData.Get_ColumnName(_ClsTable.Columns(I).ColumnName) & " From Tb80"
                    _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
                    ' On these server kinds the missing-column keyword is Add. For a missing data
                    ' column the statement reads ' Alter Table Tb80 Add <name> varbinary(max) Null
                    ' ', where the name comes from Get_ColumnName.
                    _Cls_Db._StrSql = " Alter Table Tb80" + IIf(_Result, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbDetailHistoryModiriatData.Get_ColumnName(_ClsTable.Columns(I).ColumnName)
                    Select Case _ClsTable.Columns(I).ColumnName
                        Case "ID_TbDetailHistoryModiriat"
                            _Cls_Db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                        Case Else
                            _Cls_Db._StrSql &= " varbinary(max) Null "
                    End Select
                    ' The header ID is never altered, and the detail ID is only created when it is
                    ' missing, so an existing key column is not rewritten. For the header ID,
                    ' _Result keeps the probe result, so a missing header column shows the message
                    ' and ends the loop.
                    If _ClsTable.Columns(I).ColumnName.ToLower <> "ID_TbHeaderHistoryModiriat".ToLower And _ClsTable.Columns(I).ColumnName.ToLower <> "ID_TbDetailHistoryModiriat".ToLower Then
                        _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
                    ElseIf Not _Result And _ClsTable.Columns(I).ColumnName.ToLower = "ID_TbDetailHistoryModiriat".ToLower Then
                        _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
                    End If
                    If Not _Result Then
                        ' Shows an error message for the column that failed. The loop condition
                        ' then stops further columns.
                        MsgBox("خطا در به روزرسانی جزئیات سوابق مدیریتی")
                    End If
                    I += 1
                End While
            End If
        Else
            ' Typed layout for the other kinds. Local and Transfer make Col1080 the bigint
            ' identity key and Col1082 a plain numeric. Send and Receive swap the roles: Col1082
            ' is the identity key and Col1080 is a plain bigint.
            If Not _Result Then
                _Cls_Db._StrSql = " create Table Tb80 ( "
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_Db._StrSql &= "Col1080 bigint identity(1,1) primary key,"
                        _Cls_Db._StrSql &= "Col1082 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _Cls_Db._StrSql &= "Col1082 bigint identity(1,1) primary key,"
                        _Cls_Db._StrSql &= "Col1080 bigint,"
                End Select
                _Cls_Db._StrSql &= "Col1092 nvarchar(10) not Null,"
                _Cls_Db._StrSql &= "Col1095 nvarchar(10) not Null,"
                _Cls_Db._StrSql &= "Col1087 nvarchar(10) not Null,"
                _Cls_Db._StrSql &= "Col1086 nvarchar(10) not Null,"
                _Cls_Db._StrSql &= "Col1085 nvarchar(4000) not Null,"
                _Cls_Db._StrSql &= "Col1093 nvarchar(4000) null,"
                _Cls_Db._StrSql &= "Col1094 nvarchar(4000) null,"
                _Cls_Db._StrSql &= "Col1091 nvarchar(100) null,"
                _Cls_Db._StrSql &= "Col1090 numeric(18,0) not Null,"
                _Cls_Db._StrSql &= "Col1083 numeric(18,0) null,"
                _Cls_Db._StrSql &= "Col1081 numeric(18,0) not Null,"
                _Cls_Db._StrSql &= "Col1084 numeric(18,0) not Null,"
                _Cls_Db._StrSql &= "Col1089 numeric(18,0) null,"
                _Cls_Db._StrSql &= "Col1088 numeric(2,0) null  ) "
                _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
            Else
                ' Same probe-then-add-or-alter loop as the server branch, but each column gets its
                ' typed definition, and the file-based kinds use Add Column.
                Dim I As Integer = 0
                While I < _ClsTable.Columns.Count And _Result
                    _Cls_Db._StrSql = "Select " & ClsTbDetailHistoryModiriatData.Get_ColumnName(_ClsTable.Columns(I).ColumnName) & " From Tb80"
                    _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
                    _Cls_Db._StrSql = " Alter Table Tb80" + IIf(_Result, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbDetailHistoryModiriatData.Get_ColumnName(_ClsTable.Columns(I).ColumnName)
                    Select Case _ClsTable.Columns(I).ColumnName
                        Case "ID_TbDetailHistoryModiriat"
                            ' The detail ID is the identity key on Local and Transfer but a plain
                            ' bigint on Send, where the Transfer ID column carries the key
                            ' instead.
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_Db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls_Db._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_Db._StrSql &= " bigint "
                            End Select
                        Case "ID_TbDetailHistoryModiriat_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_Db._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls_Db._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_Db._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        ' These IDs, together with the month, day and year parts, are
                        ' numeric(18,0). The date columns below are nvarchar(10), and the text
                        ' columns are nvarchar(4000) or nvarchar(100).
                        Case "ID_Log_TbDetailHistoryModiriat", "ID_TbHeaderHistoryModiriat", "ID_TbUser_TbDetailHistoryModiriat", "Month_TbDetailHistoryModiriat", "Day_TbDetailHistoryModiriat", "Year_TbDetailHistoryModiriat"
                            _Cls_Db._StrSql &= " numeric(18,0) null "
                        Case "DateModified_TbDetailHistoryModiriat", "DateHokm_TbDetailHistoryModiriat", "EndDate_TbDetailHistoryModiriat", "StartDate_TbDetailHistoryModiriat"
                            _Cls_Db._StrSql &= " nvarchar(10) null "
                        Case "Name_TbDetailHistoryModiriat", "Ostan_TbDetailHistoryModiriat", "Region_TbDetailHistoryModiriat"
                            _Cls_Db._StrSql &= " nvarchar(4000) null "
                        Case "SnHokm_TbDetailHistoryModiriat"
                            _Cls_Db._StrSql &= " nvarchar(100) null "
                    End Select
                    ' Besides the two skipped ID columns, the Transfer ID is skipped when it
                    ' already exists on a Send database, so its identity key stays as it is. For
                    ' example, on Send with a successful probe the third clause is False, and the
                    ' ElseIf does not match either, so nothing runs and _Result stays True. If
                    ' that probe failed, ' Add Column <name> bigint identity(1,1) primary key '
                    ' runs.
                    If _ClsTable.Columns(I).ColumnName.ToLower <> "ID_TbHeaderHistoryModiriat".ToLower And _ClsTable.Columns(I).ColumnName.ToLower <> "ID_TbDetailHistoryModiriat".ToLower And Not (_Result And _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Send And _ClsTable.Columns(I).ColumnName.ToLower = "ID_TbDetailHistoryModiriat_Transfer".ToLower) Then
                        _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
                    ElseIf Not _Result And _ClsTable.Columns(I).ColumnName.ToLower = "ID_TbDetailHistoryModiriat".ToLower Then
                        _Result = _Cls_Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath)
                    End If
                    If Not _Result Then
                        ' Same message as the server branch. The first failure also ends this
                        ' loop.
                        MsgBox("خطا در به روزرسانی جزئیات سوابق مدیریتی")
                    End If
                    I += 1
                End While
            End If
        End If
        ' Holds the outcome of the last statement run: the create, the last column step, or the
        ' failure that ended a loop.
        Return _Result
    End Function
End Class
