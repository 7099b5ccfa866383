' Brings table Tb73 up to the layout this form expects, on the database type passed in or, for
' None, the current one, and reports success as a Boolean. A probe query decides whether to create
' the table or to adjust it column by column. Server types (Network and Local_SqlExperss) store
' the data columns as varbinary(max), while the other types use plain numeric and nvarchar
' columns. Each logical column of a ClsTbHeaderFormFiveOneData instance is mapped through
' Get_ColumnName to its Tb73 name, probed, then added or altered. A server table that still holds
' non-varbinary columns gets a Temp_Tb73 table, and the work passes to _Modify_Table instead.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the table existed or was created and every executed column statement
    ''' succeeded. Both column loops stop at the first failure, because _Result is part of their
    ''' condition. _strPath is passed through unchanged to every ClsDataBase call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHeaderFormFiveOneData(Optional ByVal _Var_Type_DaTabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _Cls_DataBase As ClsDataBase
        ' Only its Columns collection is used here, as the ordered list of logical column names
        ' that drives the per-column pass.
        Dim _Cls_TbHeaderFormFiveOneData As New ClsTbHeaderFormFiveOneData
        _Cls_DataBase = New ClsDataBase
        ' Existence probe: the Boolean from _ExecuteDatabase is read as whether Tb73 exists, so
        ' any failure of this select, not only a missing table, sends control to a create path.
        _Cls_DataBase._StrSql = "Select * From Tb73"
        _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
        ' From here _Var_Type_DaTabase is never None, so each later IIf wrapper passes it
        ' unchanged.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.None Then _Var_Type_DaTabase = ClsGlobal._Current_DataBase
        ' This tests the resolved type, so a call with None follows the current database.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' Server create path: Col991 is the identity key and every other column is
            ' varbinary(max). Col995 to Col997, Col999 to Col1003 and Col1005 are not null, so
            ' inserts must supply them.
            If Not _Result Then
                _Cls_DataBase._StrSql = " create Table Tb73 ( "
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls_DataBase._StrSql += "Col991 numeric(18,0) identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1004 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_DataBase._StrSql += "Col991 bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1004 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls_DataBase._StrSql += "Col1004 bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col991 bigint,"
                End Select
                _Cls_DataBase._StrSql += "Col992 varbinary(max) null,"
                _Cls_DataBase._StrSql += "Col993 varbinary(max) null,"
                _Cls_DataBase._StrSql += "Col994 varbinary(max) null,"
                _Cls_DataBase._StrSql += "Col995 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col996 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col997 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col998 varbinary(max) null,"
                _Cls_DataBase._StrSql += "Col999 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col1000 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col1001 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col1002 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col1003 varbinary(max) not null,"
                _Cls_DataBase._StrSql += "Col1005 varbinary(max) not null ) "
                ' A failed create leaves _Result False, and that is what the function returns.
                _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' Lists Tb73's column names and types from the database named misarele followed by
                ' ClsGlobal._CurrentMantaghe. Col991 is excluded because its server type is
                ' numeric and would otherwise always pass the filter below.
                _Cls_DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Cls_DataBase._StrSql += " where TABLE_NAME ='Tb73'"
                _Cls_DataBase._StrSql += " and COLUMN_NAME <>'Col991'"
                Dim Dt As New DataTable("Tb73")
                ' Reads from the target database and path.
                _Cls_DataBase._ReadData(Dt, _Var_Type_DaTabase, _strPath, False)
                Dim DtV As New DataView
                DtV.Table = Dt
                ' Keeps only rows whose type is not varbinary, so any remaining row marks a column
                ' still in the plain-typed layout.
                DtV.RowFilter = "DATA_TYPE<>'varbinary'"
                ' Example: if Col993 still reports nvarchar, DtV.Count is 1, so this migration
                ' path runs instead of the column loop.
                If DtV.Count <> 0 Then

                    ' Temp_Tb73 uses the plain-typed layout with every column nullable and no
                    ' identity. AndAlso skips _Modify_Table if this create fails.
                    _Cls_DataBase._StrSql = " create Table Temp_Tb73 ( "
                    _Cls_DataBase._StrSql += "Col991 numeric(18,0) ,"
                    _Cls_DataBase._StrSql += "Col1004 numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col992 numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col993 nvarchar(100) null,"
                    _Cls_DataBase._StrSql += "Col994 nvarchar(10) null,"
                    _Cls_DataBase._StrSql += "Col995 nvarchar(10)  null,"
                    _Cls_DataBase._StrSql += "Col996 numeric(18,0)  null,"
                    _Cls_DataBase._StrSql += "Col997 numeric(18,0)  null,"
                    _Cls_DataBase._StrSql += "Col998 numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col999 numeric(18,0)  null,"
                    _Cls_DataBase._StrSql += "Col1000 nvarchar(10)  null,"
                    _Cls_DataBase._StrSql += "Col1001 nvarchar(10)  null,"
                    _Cls_DataBase._StrSql += "Col1002 numeric(18,0)  null,"
                    _Cls_DataBase._StrSql += "Col1003 numeric(18,0)  null,"
                    _Cls_DataBase._StrSql += "Col1005 numeric(18,0)  null ) "
                    ' DtV.Table is the unfiltered Dt, so _Modify_Table receives every listed
                    ' column, not just the non-varbinary ones. The function returns here and never
                    ' reaches the column loop.
                    Return _Cls_DataBase._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) AndAlso _Modify_Table("Tb73", "Col991", DtV.Table, Nothing, _Var_Type_DaTabase, _strPath)
                End If
                ' Per-column pass for a server table already in varbinary form. Each logical
                ' column is probed with a select of that column alone, then altered if present or
                ' added if absent.
                Dim I As Integer = 0
                While I < _Cls_TbHeaderFormFiveOneData.Columns.Count And _Result
                    _Cls_DataBase._StrSql = "Select " & ClsTbHeaderFormFiveOneData.Get_ColumnName(_Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName) & " From Tb73"
                    _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ' The probe result chooses the verb: an existing column gives alter Column,
                    ' and a missing one gives Add on server types or Add Column elsewhere. The SQL
                    ' type is appended below. Example: on Network with the column missing, the
                    ' text becomes Alter Table Tb73 Add, then the mapped name, then varbinary(max)
                    ' Null.
                    _Cls_DataBase._StrSql = " Alter Table Tb73" & IIf(_Result, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHeaderFormFiveOneData.Get_ColumnName(_Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName)
                    ' Only the key column keeps a numeric identity definition. Every other column
                    ' is declared as nullable varbinary(max), including those the create path made
                    ' not null.
                    Select Case _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName
                        Case "ID_TbHeaderFormFiveOne"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local
                                    _Cls_DataBase._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint null "
                            End Select
                        Case Else
                            _Cls_DataBase._StrSql += " varbinary(max) Null "
                    End Select
                    ' The key column holds the identity, so it is never altered when it exists; it
                    ' is only added when its probe failed. Every other column is always altered or
                    ' added, and that statement's outcome replaces the probe result in _Result.
                    If _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName.ToLower <> "ID_TbHeaderFormFiveOne".ToLower Then
                        _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not _Result And _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName.ToLower = "ID_TbHeaderFormFiveOne".ToLower Then
                        _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' A failed statement shows an error message, and the loop condition then ends
                    ' the pass with False.
                    If Not _Result Then
                        MsgBox("خطا در به روزرسانی سربرگ فرم پنج یک")
                    End If
                    I += 1
                End While
            End If
        Else
            ' Non-server create path. For Local and Transfer, Col991 is the identity key and
            ' Col1004 a nullable number. For Send and Receive the roles swap: Col1004 becomes the
            ' identity key and Col991 a plain bigint.
            If Not _Result Then
                _Cls_DataBase._StrSql = " create Table Tb73 ( "
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_DataBase._StrSql += "Col991 bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1004 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _Cls_DataBase._StrSql += "Col1004 bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col991 bigint,"
                End Select
                _Cls_DataBase._StrSql += "Col992 numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col993 nvarchar(100) null,"
                _Cls_DataBase._StrSql += "Col994 nvarchar(10) null,"
                _Cls_DataBase._StrSql += "Col995 nvarchar(10) not null,"
                _Cls_DataBase._StrSql += "Col996 numeric(18,0) not null,"
                _Cls_DataBase._StrSql += "Col997 numeric(18,0) not null,"
                _Cls_DataBase._StrSql += "Col998 numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col999 numeric(18,0) not null,"
                _Cls_DataBase._StrSql += "Col1000 nvarchar(10) not null,"
                _Cls_DataBase._StrSql += "Col1001 nvarchar(10) not null,"
                _Cls_DataBase._StrSql += "Col1002 numeric(18,0) not null,"
                _Cls_DataBase._StrSql += "Col1003 numeric(18,0) not null,"
                _Cls_DataBase._StrSql += "Col1005 numeric(18,0) not null ) "
                _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' Same probe-then-alter-or-add pass as the server branch, but here each logical
                ' column gets its own numeric or nvarchar type instead of varbinary.
                Dim I As Integer = 0
                While I < _Cls_TbHeaderFormFiveOneData.Columns.Count And _Result
                    _Cls_DataBase._StrSql = "Select " & ClsTbHeaderFormFiveOneData.Get_ColumnName(_Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName) & " From Tb73"
                    _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    _Cls_DataBase._StrSql = " Alter Table Tb73" & IIf(_Result, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHeaderFormFiveOneData.Get_ColumnName(_Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName)
                    Select Case _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName
                        Case "ID_TbHeaderFormFiveOne"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local
                                    _Cls_DataBase._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint null "
                            End Select
                        ' The transfer id becomes an identity primary key only for Send; for the
                        ' other types it is a nullable numeric(18,0).
                        Case "ID_TbHeaderFormFiveOne_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local
                                    _Cls_DataBase._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        ' Ids, counters, status and type values share one nullable numeric(18,0)
                        ' definition, the same type the create path uses for their columns.
                        Case "ID_Log_TbHeaderFormFiveOne", "ID_TbUser_TbHeaderFormFiveOne", "Sum_TbHeaderFormFiveOne", "Status_TbHeaderFormFiveOne", "Serial_TbHeaderFormFiveOne", "ID_TbRegion", "Type_TbHeaderFormFiveOne"
                            _Cls_DataBase._StrSql += " numeric(18,0) null "
                        Case "TimeRegister_TbHeaderFormFiveOne"
                            _Cls_DataBase._StrSql += " numeric(18,0) null "
                        ' Date values are kept as nvarchar(10) text, matching the width used in
                        ' the create statement.
                        Case "DtSodor_TbHeaderFormFiveOne", "DtRegister_TbHeaderFormFiveOne", "DtStart_TbHeaderFormFiveOne", "DtEnd_TbHeaderFormFiveOne"
                            _Cls_DataBase._StrSql += " nvarchar(10) null "
                        Case "Sn_TbHeaderFormFiveOne"
                            _Cls_DataBase._StrSql += " nvarchar(100) null "
                    End Select
                    ' Skips the ALTER for an existing key column, and on Send for an existing
                    ' transfer id, because both carry identity definitions. Either one is still
                    ' added when its probe failed. Every other column is always altered or added.
                    If _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName.ToLower <> "ID_TbHeaderFormFiveOne".ToLower AndAlso Not (_Result AndAlso _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Send AndAlso _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName.ToLower = "ID_TbHeaderFormFiveOne_Transfer".ToLower) Then
                        _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not _Result And _Cls_TbHeaderFormFiveOneData.Columns(I).ColumnName.ToLower = "ID_TbHeaderFormFiveOne".ToLower Then
                        _Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' Same error message as the server branch; a False here also stops the loop.
                    If Not _Result Then
                        MsgBox("خطا در به روزرسانی سربرگ فرم پنج یک")
                    End If
                    I += 1
                End While
            End If
        End If
        ' Reached after either create path or either column loop. False means the create statement
        ' failed or a column step failed.
        Return _Result
    End Function
End Class
