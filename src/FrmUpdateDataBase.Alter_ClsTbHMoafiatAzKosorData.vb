' Brings table Tb116 up to the layout the program expects: it creates the table when it is
' missing, and otherwise adds or retypes its columns one at a time. A shared function first probes
' the table with a SELECT through ClsDataBase. The Boolean from _ExecuteDatabase then serves as
' the exists-or-succeeded flag for every later step. Network and Local_SqlExperss databases get a
' layout where every column but the key is varbinary(max), while other types get numeric and
' nvarchar columns. On an existing table, the columns of a new ClsTbHMoafiatAzKosorData drive the
' loop, and ClsTbHMoafiatAzKosorData._ColumnName turns each of their names into the column name
' used in SQL.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "_Alter_ClsTbHMoafiatAzKosorData"
    Public Shared Function _Alter_ClsTbHMoafiatAzKosorData(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _strPath As String = "") As Boolean
        Dim _ClsTbHMoafiatAzKosorData As New ClsTbHMoafiatAzKosorData
        Dim _ClsDataBase As New ClsDataBase
        ' _dt is filled only by the INFORMATION_SCHEMA query in the existing-table branch for
        ' Network and Local_SqlExperss.
        Dim _dt As New DataTable("Tb116")
        _ClsDataBase._StrSql = "Select * From Tb116"
        ' bool starts as a table-exists flag. It is True when the SELECT runs and False when it
        ' fails, for instance because Tb116 does not exist yet.
        Dim bool As Boolean = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' A call with None is resolved to the current database here, so the branch and layout
        ' below match the database the probe ran against.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' Network and Local_SqlExperss keep every non-key column as varbinary(max). All other
        ' types, Receive included, go to the Else branch with numeric and nvarchar columns.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If bool = False Then
                ' In this branch the type is always Network or Local_SqlExperss, so only the first
                ' Case applies: Col2293 becomes a numeric identity key and Col2304 becomes
                ' varbinary(max). Col2305 is the only column created NOT NULL.
                _ClsDataBase._StrSql = " create Table Tb116 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col2293 numeric(18,0) identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col2304 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col2293 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col2304 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _ClsDataBase._StrSql &= "Col2304 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col2293 bigint,"
                End Select
                _ClsDataBase._StrSql &= "Col2294 varbinary(max) Null,"
                _ClsDataBase._StrSql &= "Col2295 varbinary(max)  Null,"
                _ClsDataBase._StrSql &= "Col2296 varbinary(max)  Null,"
                _ClsDataBase._StrSql &= "Col2297 varbinary(max)  Null,"
                _ClsDataBase._StrSql &= "Col2299 varbinary(max)  Null,"
                _ClsDataBase._StrSql &= "Col2300 varbinary(max)  Null,"
                _ClsDataBase._StrSql &= "Col2301 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2302 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2303 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col2305 varbinary(max)  not null)"
                ' After the None check above, _Var_Type_DataBase is never None, so each IIf here
                ' and below passes it through unchanged. In this path the function returns the
                ' result of the CREATE.
                bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' The column list comes from the database of the type and path passed. The
                ' database name is "misarele" plus ClsGlobal._CurrentMantaghe, and the key column
                ' Col2293 is left out.
                _ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql &= " where TABLE_NAME ='Tb116'"
                _ClsDataBase._StrSql &= " and COLUMN_NAME <>'Col2293'"
                _ClsDataBase._ReadData(_dt, _Var_Type_DataBase, _strPath, False)
                Dim _Dv_Clm As New DataView
                _Dv_Clm.Table = _dt
                ' The filter keeps only the columns whose type is not yet varbinary. If it keeps
                ' at least one row, the table goes to the conversion below instead of the
                ' per-column loop.
                _Dv_Clm.RowFilter = "DATA_TYPE<>'varbinary'"
                If _Dv_Clm.Count <> 0 Then
                    ' Temp_Tb116 uses the same typed columns as the Else branch's CREATE, except
                    ' that Col2293 is a plain numeric(18,0) with no identity or key.
                    _ClsDataBase._StrSql = " create Table Temp_Tb116 ( "
                    _ClsDataBase._StrSql &= "Col2293 numeric(18,0) ,"
                    _ClsDataBase._StrSql &= "Col2304 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2294 Numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2295 Numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2296 Numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2297 nvarchar(100) null,"
                    _ClsDataBase._StrSql &= "Col2299 nvarchar(100) null,"
                    _ClsDataBase._StrSql &= "Col2300 nvarchar(100) null,"
                    _ClsDataBase._StrSql &= "Col2301 Numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2302 Numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2303 Numeric(18,0) null ,"
                    _ClsDataBase._StrSql &= "Col2305 nvarchar(10) null )"
                    ' AndAlso skips _Modify_Table when creating Temp_Tb116 fails. _Dv_Clm.Table is
                    ' the whole of _dt, not only the rows the filter kept. This path returns
                    ' without running the column loop.
                    Return _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb116", "Col2293", _Dv_Clm.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                Dim i As Integer = 0
                ' The loop walks the columns in order and stops after the first failed step,
                ' because bool is part of the While test.
                While i < _ClsTbHMoafiatAzKosorData.Columns.Count And bool
                    ' Each column is probed on its own. bool becomes True when the column can be
                    ' read, which picks ALTER COLUMN, and False when it is missing, which picks
                    ' ADD.
                    _ClsDataBase._StrSql = "Select " & ClsTbHMoafiatAzKosorData._ColumnName(_ClsTbHMoafiatAzKosorData.Columns(i).ColumnName) & " From Tb116"
                    bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' Here the type is always Network or Local_SqlExperss, so a missing column is
                    ' added with " Add ". For an existing column named N, the text is " Alter
                    ' Table Tb116 alter Column N" followed by the type chosen below.
                    _ClsDataBase._StrSql = " Alter Table Tb116" & IIf(bool, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHMoafiatAzKosorData._ColumnName(_ClsTbHMoafiatAzKosorData.Columns(i).ColumnName)
                    Select Case _ClsTbHMoafiatAzKosorData.Columns(i).ColumnName
                        Case "ID_TbHMoafiatAzKosor"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql &= " bigint "
                            End Select
                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max) Null "
                    End Select
                    ' Receive cannot reach this branch, so the statement runs for every non-key
                    ' column. The key column is never altered: when it exists, nothing runs and
                    ' bool keeps the probe's True.
                    If _ClsTbHMoafiatAzKosorData.Columns(i).ColumnName.ToLower <> "ID_TbHMoafiatAzKosor".ToLower And (Not (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive) Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _ClsTbHMoafiatAzKosorData.Columns(i).ColumnName.ToLower <> "ID_TbHMoafiatAzKosor_Transfer".ToLower)) Then
                        bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not bool And _ClsTbHMoafiatAzKosorData.Columns(i).ColumnName.ToLower = "ID_TbHMoafiatAzKosor".ToLower Then
                        bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' bool now holds the result of this column's step. A failure shows an error
                    ' message and ends the loop.
                    If Not bool Then
                        MsgBox("خطا در به روزرسانی سربرگ بدهی کسور")
                    End If
                    i += 1
                End While
            End If
        Else
            ' Creates Tb116 with numeric and nvarchar columns, of which Col2305 nvarchar(10) is
            ' the only NOT NULL one.
            If bool = False Then
                _ClsDataBase._StrSql = " create Table Tb116 ( "
                ' Local and Transfer put the identity key on Col2293. Send and Receive put it on
                ' Col2304 and make Col2293 a plain bigint.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col2293 numeric(18,0) identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col2304 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col2293 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col2304 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _ClsDataBase._StrSql &= "Col2304 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql &= "Col2293 bigint,"
                End Select
                _ClsDataBase._StrSql &= "Col2294 Numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2295 Numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2296 Numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2297 nvarchar(100) null,"
                _ClsDataBase._StrSql &= "Col2299 nvarchar(100) null,"
                _ClsDataBase._StrSql &= "Col2300 nvarchar(100) null,"
                _ClsDataBase._StrSql &= "Col2301 Numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2302 Numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2303 Numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2305 nvarchar(10) not null)"
                bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

            Else
                Dim j As Integer = 0
                ' The loop is the same probe-then-alter loop as in the binary branch. A missing
                ' column is added with " Add Column ", because the type here is never Network or
                ' Local_SqlExperss.
                While j < _ClsTbHMoafiatAzKosorData.Columns.Count And bool
                    _ClsDataBase._StrSql = "Select " & ClsTbHMoafiatAzKosorData._ColumnName(_ClsTbHMoafiatAzKosorData.Columns(j).ColumnName) & " From Tb116"
                    bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    _ClsDataBase._StrSql = " Alter Table Tb116" & IIf(bool, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHMoafiatAzKosorData._ColumnName(_ClsTbHMoafiatAzKosorData.Columns(j).ColumnName)

                    ' The type comes from the column name. For example, an existing
                    ' Dt_TbHMoafiatAzKosor yields "Alter Table Tb116 alter Column" plus its mapped
                    ' name plus " nvarchar(10) null".
                    Select Case _ClsTbHMoafiatAzKosorData.Columns(j).ColumnName
                        Case "ID_TbHMoafiatAzKosor"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                                    _ClsDataBase._StrSql &= " bigint "
                            End Select
                        Case "ID_TbHMoafiatAzKosor_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql &= " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql &= " Numeric(18,0) null "
                                ' On Send the transfer column carries the identity primary key, so
                                ' a missing one is added as that key.
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "ID_TBPrs"
                            _ClsDataBase._StrSql &= " Numeric(18,0) null "
                        Case "ID_Log_TbHMoafiatAzKosor"
                            _ClsDataBase._StrSql &= " Numeric(18,0) null "
                        Case "ID_Mantaghe_TbHMoafiatAzKosor"
                            _ClsDataBase._StrSql &= " Numeric(18,0) null "
                        Case "Sn_TbHMoafiatAzKosor"
                            _ClsDataBase._StrSql &= " nvarchar(100) null "
                        Case "Dt_TbHMoafiatAzKosor"
                            _ClsDataBase._StrSql &= " nvarchar(10) null "
                        Case "DtSodor_TbHMoafiatAzKosor"
                            _ClsDataBase._StrSql &= " nvarchar(10) null "
                        Case "DtEjra_TbHMoafiatAzKosor"
                            _ClsDataBase._StrSql &= " nvarchar(10) null "
                        Case "Status_TbHMoafiatAzKosor", "Serial_TbHMoafiatAzKosor", "ID_TbUser", "ID_TbHMoafiatAzKosor_Transfer"
                            _ClsDataBase._StrSql &= " Numeric(18,0) null "
                    End Select

                    ' Same skip rules as the binary branch: the key is never altered, and on
                    ' Receive, or on Send once it exists, the transfer column is not touched.
                    If _ClsTbHMoafiatAzKosorData.Columns(j).ColumnName.ToLower <> "ID_TbHMoafiatAzKosor".ToLower And (Not (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And bool)) Or _ClsTbHMoafiatAzKosorData.Columns(j).ColumnName.ToLower <> "ID_TbHMoafiatAzKosor_Transfer".ToLower) Then
                        bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not bool And _ClsTbHMoafiatAzKosorData.Columns(j).ColumnName.ToLower = "ID_TbHMoafiatAzKosor".ToLower Then
                        bool = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not bool Then
                        MsgBox("خطا در به روزرسانی سربرگ بدهی کسور")
                    End If
                    j += 1
                End While
            End If
        End If
        ' After a loop, True means every column step passed, since the loop stops at the first
        ' failure. After a CREATE, it is the result of that CREATE.
        Return bool
    End Function
#End Region

End Class
