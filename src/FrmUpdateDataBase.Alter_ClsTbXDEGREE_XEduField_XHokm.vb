' Brings three lookup tables, Tb89, Tb90 and Tb91, into line with the columns of their data
' classes ClsTbXDEGREEData, ClsTbXEduFieldData and ClsTbXHokmData, on whichever database type is
' passed or on ClsGlobal._Current_DataBase by default. Each method follows the same order: for
' Calrorio_Send it drops its table, then probes the whole table. If the probe fails it creates the
' table. If the probe succeeds it walks the data class's columns, probing each one and issuing an
' add or an alter. The two server types, Network and Local_SqlExperss, get a numeric key and
' varbinary(max) data columns; the other types get a bigint key and numeric/nvarchar columns.
' Every statement goes through a fresh ClsDataBase by setting _StrSql and then calling
' _ExecuteDatabase, and each method returns the result of the last statement it ran.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the last statement run succeeded: the create statement for a new
    ''' table, or the final column statement of the loop. Passing None, the default, targets
    ''' ClsGlobal._Current_DataBase, and _strPath is handed unchanged to every _ExecuteDatabase
    ''' call.
    ''' </summary>
    Function _Alter_ClsTbXDEGREEData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                        Optional ByVal _strPath As String = "") As Boolean
        _Alter_ClsTbXDEGREEData = False
        ' _ClsData is built only for its Columns collection, which drives the column loop;
        ' Get_ColumnName maps each data-class column name to its table column name.
        Dim _ClsData As New ClsTbXDEGREEData
        Dim _ClsDataBase As New ClsDataBase
        ' For Calrorio_Send the table is dropped first, so the probe below fails and the table is
        ' rebuilt empty. The drop's own result is overwritten by the probe, so a failed drop goes
        ' unnoticed.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb89"
            _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' From here on, the IIf in each _ExecuteDatabase call yields the same value as
        ' _Var_Type_DataBase. If it is still None, _Current_DataBase was None too.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' A failed select is read as "table absent" and leads to the create branch; a successful
        ' one leads to the per-column check.
        _ClsDataBase._StrSql = "Select * From Tb89"
        _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If Not _Alter_ClsTbXDEGREEData Then
            _ClsDataBase._StrSql = " create Table Tb89 ( "
            ' The key column is numeric(18,0) on the two server types and bigint on Local,
            ' Transfer and both Calrorio types.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql += "Col2017 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2017 bigint identity(1,1) primary key,"
            End Select
            ' On the server types the three data columns are varbinary(max). Elsewhere they are
            ' numeric(18,0) followed by two nvarchar(4000). In both cases they are not null,
            ' unlike the nullable columns added later by the loop.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2018 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2019 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2020 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2018 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2019 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2020 nvarchar(4000) not Null)"
            End If
            _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' The table exists, so each data-class column is checked in turn; the loop condition
            ' stops at the first statement that fails.
            Dim _Int As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                While _Int < _ClsData.Columns.Count And _Alter_ClsTbXDEGREEData
                    ' Per-column probe: success means the column is already in the table and will
                    ' be altered rather than added.
                    _ClsDataBase._StrSql = "Select " + ClsTbXDEGREEData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName) + " From Tb89"
                    _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' Inside this server-only branch the inner IIf always gives " Add ". For
                    ' example, an existing column becomes " Alter Table Tb89 alter Column <name>
                    ' varbinary(max)  Null ", and a missing one becomes " Alter Table Tb89 Add
                    ' <name> varbinary(max)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb89" + IIf(_Alter_ClsTbXDEGREEData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXDEGREEData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName)
                    Select Case _ClsData.Columns(_Int).ColumnName
                        Case "ID_TbXDEGREE"
                            ' The key column's precision comes from GetMaxLength. This string is
                            ' never run, because of the check below.
                            _ClsDataBase._StrSql += " numeric(" & ClsTbXDEGREEData.GetMaxLength(_ClsData.Columns(_Int).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select
                    ' Compared case-insensitively, unlike the Select Case above. For the key
                    ' column nothing is executed, so its probe result alone decides whether the
                    ' loop goes on; a missing key column ends the loop with the message and a
                    ' False result.
                    If _ClsData.Columns(_Int).ColumnName.ToLower <> "ID_TbXDEGREE".ToLower Then
                        _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' After a failure the message is shown, the While condition ends the loop, and
                    ' the method returns False.
                    If Not _Alter_ClsTbXDEGREEData Then MsgBox("خطا در به روزرسانی شهرها")
                    _Int += 1
                End While
            Else
                ' Non-server types get typed, nullable columns: text and index as nvarchar(4000),
                ' code as numeric(18,0).
                While _Int < _ClsData.Columns.Count And _Alter_ClsTbXDEGREEData
                    _ClsDataBase._StrSql = "Select " + ClsTbXDEGREEData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName) + " From Tb89"
                    _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' This branch excludes both server types, so the inner IIf always gives " Add
                    ' Column ". A missing code column becomes " Alter Table Tb89 Add Column <name>
                    ' numeric(18,0)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb89" + IIf(_Alter_ClsTbXDEGREEData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXDEGREEData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName)
                    Select Case _ClsData.Columns(_Int).ColumnName
                        Case "ID_TbXDEGREE"
                            ' Built for symmetry with the other branch but skipped by the check
                            ' below, so the key column is never altered.
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                        Case "TeXt_TbXDEGREE", "IndeX_TbXDEGREE"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "
                        Case "Code_TbXDEGREE"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select
                    If _ClsData.Columns(_Int).ColumnName.ToLower <> "ID_TbXDEGREE".ToLower Then
                        _Alter_ClsTbXDEGREEData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' Same stop rule as the server loop: one failed statement ends the walk and
                    ' leaves False as the result.
                    If Not _Alter_ClsTbXDEGREEData Then MsgBox("خطا در به روزرسانی مرتبه هیئت علمی")
                    _Int += 1
                End While
            End If
        End If

    End Function
    ''' <summary>
    ''' Same steps as the Tb89 method, for Tb90 and the columns of ClsTbXEduFieldData; it returns
    ''' True only if the last create or column statement succeeded.
    ''' </summary>
    Function _Alter_ClsTbXEduFieldData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                        Optional ByVal _strPath As String = "") As Boolean
        _Alter_ClsTbXEduFieldData = False
        Dim _ClsData As New ClsTbXEduFieldData
        Dim _ClsDataBase As New ClsDataBase
        ' Calrorio_Send always rebuilds Tb90 empty. The drop's result is replaced by the probe that
        ' follows.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb90"
            _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' From here on the IIf in each call yields _Var_Type_DataBase unchanged.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb90"
        _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If Not _Alter_ClsTbXEduFieldData Then
            ' Reached when the whole-table probe fails. The create gives Col2021 as the identity
            ' key and Col2022 to Col2024 as not-null data columns.
            _ClsDataBase._StrSql = " create Table Tb90 ( "
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql += "Col2021 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2021 bigint identity(1,1) primary key,"
            End Select
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2022 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2023 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2024 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2022 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2023 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2024 nvarchar(4000) not Null)"
            End If
            _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' The table exists. Each column of ClsTbXEduFieldData is probed, then added or
            ' altered, until one statement fails.
            Dim _Int As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                While _Int < _ClsData.Columns.Count And _Alter_ClsTbXEduFieldData
                    _ClsDataBase._StrSql = "Select " + ClsTbXEduFieldData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName) + " From Tb90"
                    _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' The inner IIf is always " Add " here, so a missing column is added with the
                    ' SQL Server form.
                    _ClsDataBase._StrSql = " Alter Table Tb90" + IIf(_Alter_ClsTbXEduFieldData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXEduFieldData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName)
                    Select Case _ClsData.Columns(_Int).ColumnName
                        Case "ID_TbXEduField"
                            ' Built only for the key column, and never executed, because of the
                            ' check below.
                            _ClsDataBase._StrSql += " numeric(" & ClsTbXEduFieldData.GetMaxLength(_ClsData.Columns(_Int).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select
                    ' The key column is skipped case-insensitively. Its failed probe still ends
                    ' the loop.
                    If _ClsData.Columns(_Int).ColumnName.ToLower <> "ID_TbXEduField".ToLower Then
                        _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _Alter_ClsTbXEduFieldData Then MsgBox("خطا در به روزرسانی شهرها")
                    _Int += 1
                End While
            Else
                ' Non-server path: Text and Index become nvarchar(4000) Null, and Code becomes
                ' numeric(18,0) Null.
                While _Int < _ClsData.Columns.Count And _Alter_ClsTbXEduFieldData
                    _ClsDataBase._StrSql = "Select " + ClsTbXEduFieldData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName) + " From Tb90"
                    _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' The inner IIf is always " Add Column " in this branch.
                    _ClsDataBase._StrSql = " Alter Table Tb90" + IIf(_Alter_ClsTbXEduFieldData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXEduFieldData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName)
                    Select Case _ClsData.Columns(_Int).ColumnName
                        Case "ID_TbXEduField"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                        Case "Text_TbXEduField", "Index_TbXEduField"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "
                        Case "Code_TbXEduField"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select
                    ' Only non-key columns are executed, and each result feeds the loop condition.
                    If _ClsData.Columns(_Int).ColumnName.ToLower <> "ID_TbXEduField".ToLower Then
                        _Alter_ClsTbXEduFieldData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' A failed statement shows the message and stops the loop, with False
                    ' returned.
                    If Not _Alter_ClsTbXEduFieldData Then MsgBox("خطا در به روزرسانی رشته های تحصیلی")
                    _Int += 1
                End While
            End If
        End If
    End Function
    ''' <summary>
    ''' Same steps again, for Tb91 and the columns of ClsTbXHokmData. Its create uses Col2025 as key
    ''' and Col2026 to Col2028 as data columns.
    ''' </summary>
    Function _Alter_ClsTbXHokmData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                        Optional ByVal _strPath As String = "") As Boolean
        _Alter_ClsTbXHokmData = False
        Dim _ClsData As New ClsTbXHokmData
        Dim _ClsDataBase As New ClsDataBase
        ' Calrorio_Send always rebuilds Tb91 empty. The drop's result is replaced by the probe that
        ' follows.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb91"
            _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' After this line the IIf in each call always yields _Var_Type_DataBase.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb91"
        _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Reached when the whole-table probe fails, including every Calrorio_Send run after the
        ' drop.
        If Not _Alter_ClsTbXHokmData Then
            _ClsDataBase._StrSql = " create Table Tb91 ( "
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql += "Col2025 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2025 bigint identity(1,1) primary key,"
            End Select
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2026 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2027 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2028 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2026 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2027 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2028 nvarchar(4000) not Null)"
            End If
            _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' The table exists. Columns are probed one by one, and the first failed statement ends
            ' the loop.
            Dim _Int As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                While _Int < _ClsData.Columns.Count And _Alter_ClsTbXHokmData
                    _ClsDataBase._StrSql = "Select " + ClsTbXHokmData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName) + " From Tb91"
                    _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' The server-only branch always takes " Add " for a missing column and " alter
                    ' Column " for one the probe found.
                    _ClsDataBase._StrSql = " Alter Table Tb91" + IIf(_Alter_ClsTbXHokmData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXHokmData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName)
                    Select Case _ClsData.Columns(_Int).ColumnName
                        Case "ID_TbXHokm"
                            ' The key column's precision comes from GetMaxLength. The statement is
                            ' built but not run.
                            _ClsDataBase._StrSql += " numeric(" & ClsTbXHokmData.GetMaxLength(_ClsData.Columns(_Int).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select
                    ' Case-insensitive skip of the key column. For it only the probe result
                    ' counts.
                    If _ClsData.Columns(_Int).ColumnName.ToLower <> "ID_TbXHokm".ToLower Then
                        _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _Alter_ClsTbXHokmData Then MsgBox("خطا در به روزرسانی شهرها")
                    _Int += 1
                End While
            Else
                ' Non-server path. TeXt and IndeX map to nvarchar(4000) Null, and Code maps to
                ' numeric(18,0) Null, all nullable.
                While _Int < _ClsData.Columns.Count And _Alter_ClsTbXHokmData
                    _ClsDataBase._StrSql = "Select " + ClsTbXHokmData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName) + " From Tb91"
                    _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' This branch excludes the server types, so the inner IIf always yields " Add
                    ' Column ".
                    _ClsDataBase._StrSql = " Alter Table Tb91" + IIf(_Alter_ClsTbXHokmData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXHokmData.Get_ColumnName(_ClsData.Columns(_Int).ColumnName)
                    Select Case _ClsData.Columns(_Int).ColumnName
                        Case "ID_TbXHokm"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                        Case "TeXt_TbXHokm", "IndeX_TbXHokm"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "
                        Case "Code_TbXHokm"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select
                    ' Only non-key columns reach _ExecuteDatabase here.
                    If _ClsData.Columns(_Int).ColumnName.ToLower <> "ID_TbXHokm".ToLower Then
                        _Alter_ClsTbXHokmData = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' On failure the message is shown, the loop stops, and the method returns
                    ' False.
                    If Not _Alter_ClsTbXHokmData Then MsgBox("خطا در به روزرسانی حکم های صندوق بازنشستگی کشوری")
                    _Int += 1
                End While
            End If
        End If

    End Function

End Class
