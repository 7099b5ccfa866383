' Checks and upgrades the Tb75 table, whose columns are defined by ClsTbRizKosorData, on the
' chosen database type. One ClsDataBase object carries every statement: each step sets _StrSql and
' then calls _ExecuteDatabase, and the Boolean result decides the next step. If a probe query
' fails, the table is created. Otherwise each class column is probed and then added or altered in
' turn. SQL Server databases (Network, Local_SqlExperss) store the data columns as varbinary(max),
' and the other types store them as numeric(18,0).
Imports System.Data
Imports System.Windows.Forms
Imports misarel.ClsGlobal
Imports System.Data.SqlClient
Imports misarel.My
Imports System.Data.SqlServerCe
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ensures Tb75 exists and matches the columns of ClsTbRizKosorData, and returns False as soon
    ''' as a statement fails. When no type is passed, statements run against _Current_DataBase, and
    ''' the branch below also uses the type of _Current_DataBase to choose the layout.
    ''' </summary>
    Public Shared Function _Alter_ClsTbRizKosorData(Optional ByVal _Var_Type_DaTabase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Holds the outcome of the most recent statement. It is both the loop guard and the value
        ' returned.
        Dim _Res As Boolean
        ' The instance is used only for its Columns collection, which fixes the order and the set
        ' of columns that get checked.
        Dim _clsTable As New ClsTbRizKosorData
        ' _StrSql is overwritten before each execute, so each call runs exactly the text built
        ' just before it.
        Dim _clsDataBase As New ClsDataBase
        '---------------
        _clsDataBase._StrSql = "Select * From Tb75"

        ' Selecting from Tb75 acts as an existence probe. False means the query failed, and the
        ' code takes that to mean the table is missing and must be created.
        _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
        Dim _dtColumns As DataTable
        Dim _dvColumns As DataView
        Dim Count_Col As Integer
        Dim Count_Col2 As Integer
        ' From here on None has been replaced by _Current_DataBase, so the later IIf calls always
        ' pass the type already chosen.
        If _Var_Type_DaTabase = _TypeDataBase.None Then _Var_Type_DaTabase = _Current_DataBase
        ' Only the two SQL Server types take this branch, which uses varbinary(max) data columns
        ' and can query INFORMATION_SCHEMA. Every other type goes to the Else branch below.
        If _Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss Then
            If _Res = False Then
                _clsDataBase._StrSql = " create Table Tb75 ( "
                Select Case _Var_Type_DaTabase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _clsDataBase._StrSql &= "Col1013 numeric(18,0) identity(1,1) primary key,"
                        _clsDataBase._StrSql &= "Col1029 varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _clsDataBase._StrSql &= "Col1013 bigint identity(1,1) primary key,"
                        _clsDataBase._StrSql &= "Col1029 numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        _clsDataBase._StrSql &= "Col1029 bigint identity(1,1) primary key,"
                        _clsDataBase._StrSql &= "Col1013 bigint,"
                End Select
                _clsDataBase._StrSql &= "Col1014 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1015 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1016 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1017 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1018 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1019 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1020 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1021 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1022 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1023 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1024 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1025 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1026 varbinary(max) null,"
                _clsDataBase._StrSql &= "Col1027 varbinary(max) null,"
                ' Col1028 is the only data column declared not null, so every insert must supply
                ' it.
                _clsDataBase._StrSql &= "Col1028 varbinary(max) not null ) "
                ' On this path the returned value is just the success of the create statement.
                _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' This reads the schema of the database named after the current region. For
                ' example, a _CurrentMantaghe of 3 queries [misarele3]. The key column Col1013 is
                ' excluded so that its numeric or bigint type does not count as an old-layout
                ' column.
                _clsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & CInt(_CurrentMantaghe) & "].INFORMATION_SCHEMA.COLUMNS "
                _clsDataBase._StrSql &= " where TABLE_NAME ='Tb75'"
                _clsDataBase._StrSql &= " and COLUMN_NAME <>'Col1013'"
                ' _ReadData fills this table with one row per column of Tb75 (name and data type).
                ' Col1013 is left out by the filter above.
                _dtColumns = New DataTable("Tb75")
                _clsDataBase._ReadData(_dtColumns, _Var_Type_DaTabase, _strPath, False)
                _dvColumns = New DataView
                _dvColumns.Table = _dtColumns
                ' Rows that remain are columns whose type is not varbinary. For example, if
                ' Col1014 is still numeric, Count is 1 and the migration block runs.
                _dvColumns.RowFilter = "DATA_TYPE<>'varbinary'"
                If _dvColumns.Count <> 0 Then
                    ' Temp_Tb75 repeats the numeric layout of the non-SQL-Server branch.
                    _clsDataBase._StrSql = " create Table Temp_Tb75 ( "
                    _clsDataBase._StrSql &= "Col1013 numeric(18,0) ,"
                    _clsDataBase._StrSql &= "Col1029 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1014 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1015 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1016 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1017 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1018 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1019 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1020 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1021 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1022 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1023 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1024 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1025 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1026 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1027 numeric(18,0) null,"
                    _clsDataBase._StrSql &= "Col1028 numeric(18,0) not null ) "
                    ' AndAlso means _Modify_Table is called only if Temp_Tb75 was created. It
                    ' receives the full schema table (_dvColumns.Table), not just the filtered
                    ' rows. The method returns here, so the per-column loop below is skipped.
                    Return _clsDataBase._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) AndAlso _Modify_Table("Tb75", "Col1013", _dvColumns.Table, Nothing, _Var_Type_DaTabase, _strPath)
                End If
                Count_Col = 0
                ' The loop stops at the first column whose statement fails, so after a failure no
                ' further columns are touched.
                While Count_Col < _clsTable.Columns.Count And _Res
                    _clsDataBase._StrSql = "Select " & ClsTbRizKosorData.Get_ColumnName(_clsTable.Columns(Count_Col).ColumnName) & " From Tb75"
                    ' This probes whether the column exists. True leads to an "alter Column"
                    ' statement and False to an "Add" statement. Within this branch the type is
                    ' always a SQL Server one, so the add form is " Add ".
                    _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    _clsDataBase._StrSql = " Alter Table Tb75" + IIf(_Res, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbRizKosorData.Get_ColumnName(_clsTable.Columns(Count_Col).ColumnName)
                    ' The key column gets an identity primary-key definition. Every other class
                    ' column is typed varbinary(max) null.
                    Select Case _clsTable.Columns(Count_Col).ColumnName
                        Case "ID_TBRizKosor"
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _clsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local
                                    _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _clsDataBase._StrSql &= " bigint null "
                            End Select
                        Case Else
                            _clsDataBase._StrSql &= " varbinary(max) null "
                    End Select
                    ' For non-key columns the built statement always runs: it adds a missing
                    ' column or re-types an existing one. The key column is only ever added and
                    ' never altered. When it already exists, _Res keeps the True from the probe
                    ' and nothing runs.
                    If _clsTable.Columns(Count_Col).ColumnName.ToLower <> "ID_TBRizKosor".ToLower Then
                        _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not _Res And _clsTable.Columns(Count_Col).ColumnName.ToLower = "ID_TBRizKosor".ToLower Then
                        _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' Because the loop guard checks _Res, this message can appear at most once per
                    ' call, and the loop then ends.
                    If Not _Res Then
                        MsgBox("خطا در به روزرسانی فرم ریز کسور", MsgBoxStyle.OkOnly)
                    End If
                    Count_Col += 1
                End While
            End If
        Else
            ' This covers the remaining types, such as Local, Transfer, Send and Receive. Their
            ' data columns are numeric(18,0).
            If _Res = False Then
                _clsDataBase._StrSql = " create Table Tb75 ( "
                Select Case _Var_Type_DaTabase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _clsDataBase._StrSql &= "Col1013 numeric(18,0) identity(1,1) primary key,"
                        _clsDataBase._StrSql &= "Col1029 varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _clsDataBase._StrSql &= "Col1013 bigint identity(1,1) primary key,"
                        _clsDataBase._StrSql &= "Col1029 numeric(18,0) null,"
                    ' On Send and Receive databases the key roles are swapped. Col1029 is the
                    ' identity primary key and Col1013 is a plain bigint.
                    Case _TypeDataBase.Send, _TypeDataBase.Receive
                        _clsDataBase._StrSql &= "Col1029 bigint identity(1,1) primary key,"
                        _clsDataBase._StrSql &= "Col1013 bigint,"
                End Select
                _clsDataBase._StrSql &= "Col1014 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1015 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1016 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1017 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1018 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1019 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1020 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1021 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1022 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1023 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1024 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1025 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1026 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1027 numeric(18,0) null,"
                _clsDataBase._StrSql &= "Col1028 numeric(18,0) not null ) "
                ' As in the SQL Server branch, the result is the success of the create statement
                ' alone.
                _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                Count_Col2 = 0
                While Count_Col2 < _clsTable.Columns.Count And _Res
                    _clsDataBase._StrSql = "Select " & ClsTbRizKosorData.Get_ColumnName(_clsTable.Columns(Count_Col2).ColumnName) & " From Tb75"
                    ' This is the same existence probe as the first loop. A True result selects
                    ' "alter Column", and a False result selects " Add Column " because these
                    ' types are not SQL Server.
                    _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    _clsDataBase._StrSql = " Alter Table Tb75" + IIf(_Res, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbRizKosorData.Get_ColumnName(_clsTable.Columns(Count_Col2).ColumnName)
                    Select Case _clsTable.Columns(Count_Col2).ColumnName
                        Case "ID_TBRizKosor"
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _clsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local
                                    _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _clsDataBase._StrSql &= " bigint null "
                            End Select
                        ' The transfer id becomes the identity key only on Send databases.
                        ' Elsewhere it is a nullable numeric(18,0).
                        Case "ID_TBRizKosor_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Transfer, _TypeDataBase.Local_SqlExperss
                                    _clsDataBase._StrSql &= " numeric(18,0) null "
                                Case _TypeDataBase.Local
                                    _clsDataBase._StrSql &= " numeric(18,0) null "
                                Case _TypeDataBase.Send
                                    _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        ' All of these listed columns get the same nullable numeric(18,0) type.
                        Case "Year_TbRizKosor", "Month_TbRizKosor", "Mazaya_TbRizKosor", "Hoghogh_TbRizKosor", "SumRowHoghoghMazaya_TbRizKosor", "MostakhdemKosorCurrent_TbRizKosor", "MostakhdemKosorLast_TbRizKosor", "KarfarmaKosorCurrent_TbRizKosor", "KarfarmaKosorLast_TbRizKosor", "FirstMogharari_TbRizKosor", "TOneM72Current_TbRizKosor", "TOneM72KosorLast_TbRizKosor", "SumAllRow_TbRizKosor", "SumMashmolKosor_TbRizKosor", "ID_TbHeaderFormFiveOne"
                            _clsDataBase._StrSql &= " numeric(18,0) null "
                    End Select
                    ' Two columns are skipped when they already exist. The first is ID_TBRizKosor,
                    ' which is never altered. The second is ID_TBRizKosor_Transfer on a Send
                    ' database, which keeps its identity key from being re-typed. For example, on
                    ' Send with the transfer column present, the probe gives True, no statement
                    ' runs, and _Res stays True.
                    If _clsTable.Columns(Count_Col2).ColumnName.ToLower <> "ID_TBRizKosor".ToLower And Not (_Res And _Var_Type_DaTabase = _TypeDataBase.Send And _clsTable.Columns(Count_Col2).ColumnName.ToLower = "ID_TBRizKosor_Transfer".ToLower) Then
                        _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not _Res And _clsTable.Columns(Count_Col2).ColumnName.ToLower = "ID_TBRizKosor".ToLower Then
                        _Res = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    If Not _Res Then
                        MsgBox("خطا در به روزرسانی فرم ریز کسور", MsgBoxStyle.OkOnly)
                    End If
                    Count_Col2 += 1
                End While
            End If
        End If

        ' The return value is True only when the last statement run on the chosen path succeeded.
        ' After a loop, it also means every column before that statement was handled without
        ' failure.
        Return _Res


    End Function
End Class
