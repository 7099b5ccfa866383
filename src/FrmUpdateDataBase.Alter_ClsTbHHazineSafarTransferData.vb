' Brings table Tb120 in line with the column layout this class expects, and returns False when
' creating, altering or adding fails. A "Select * From Tb120" probe chooses between creating the
' table and updating it. For Network and Local_SqlExperss the data columns are varbinary(max). If
' the catalog shows any data column of another type there, a typed Temp_Tb120 is created and
' passed to _Modify_Table; otherwise each schema column is probed and then altered or added. For
' the other kinds the columns get numeric, bigint or nvarchar types, and all statements run
' through one ClsDataBase whose _StrSql is overwritten just before each execute.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A kind of None means _Current_DataBase is used. _strPath is passed unchanged to every
    ''' database call, so the probe, the create and each alter all target the same database.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHHazineSafarTransferData(Optional ByVal _Var_Type_DaTabase As _TypeDataBase = _TypeDataBase.None,
                                                           Optional ByVal _strPath As String = "") As Boolean

        ' Nothing converts to False for a Boolean, and the probe below overwrites it before it is
        ' read.
        _Alter_ClsTbHHazineSafarTransferData = Nothing


        Dim _TbSchema As New ClsTbHHazineSafarTransferData
        Dim _db As New ClsDataBase
        If _Var_Type_DaTabase = _TypeDataBase.None Then _Var_Type_DaTabase = _Current_DataBase

        _db._StrSql = "Select * From Tb120"
        ' The probe's result is reused as the function result. A False here sends both branches to
        ' a full create, while True leads to a column-by-column update.
        _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)

        ' The kind was resolved above, so with the default None this tests _Current_DataBase.
        If _Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss Then
            ' The probe failed, so the table is built from scratch. The key is a numeric identity,
            ' and every data column is a nullable varbinary(max).
            If _Alter_ClsTbHHazineSafarTransferData = False Then
                _db._StrSql = " create Table Tb120 ( "
                _db._StrSql &= "Col2386 numeric(18,0) identity(1,1) primary key,"
                _db._StrSql &= "Col2398 Varbinary(max) null,"
                _db._StrSql &= "Col2387 Varbinary(max) null,"
                _db._StrSql &= "Col2389 Varbinary(max) null,"
                _db._StrSql &= "Col2394 Varbinary(max) null,"
                _db._StrSql &= "Col2390 Varbinary(max) null,"
                _db._StrSql &= "Col2388 Varbinary(max) null,"
                _db._StrSql &= "Col2391 Varbinary(max) null,"
                _db._StrSql &= "Col2392 Varbinary(max) null,"
                _db._StrSql &= "Col2393 Varbinary(max) null,"
                _db._StrSql &= "Col2395 Varbinary(max) null,"
                _db._StrSql &= "Col2396 Varbinary(max) null,"
                _db._StrSql &= "Col2397 Varbinary(max) null,"
                _db._StrSql &= "Col2399 Varbinary(max) null,"
                _db._StrSql &= "Col2400 Varbinary(max) null,"
                _db._StrSql &= "Col2401 Varbinary(max) null,"
                _db._StrSql &= "Col2402 Varbinary(max) null,"
                _db._StrSql &= "Col2403 Varbinary(max) null,"
                _db._StrSql &= "Col2404 Varbinary(max) null,"
                _db._StrSql &= "Col2405 Varbinary(max) null,"
                _db._StrSql &= "Col2406 Varbinary(max) null,"
                _db._StrSql &= "Col2407 Varbinary(max) null)"

                ' On this path the outcome is just whether the create succeeded.
                _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)

            Else
                '================================================

                _db._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                ' Reads the column list from the catalog of the database named "misarele"
                ' followed by _CurrentMantaghe. The key column Col2386 is excluded, so only data
                ' columns are checked.
                _db._StrSql &= " where TABLE_NAME ='Tb120'"
                _db._StrSql &= " and COLUMN_NAME <>'Col2386'"

                Dim tbl As New DataTable("Tb120")
                ' This read uses the resolved kind and the path passed in.
                _db._ReadData(tbl, _Var_Type_DaTabase, _strPath, False)

                Dim dv As New DataView
                dv.Table = tbl
                ' Keeps only catalog rows whose type is not varbinary. For example, if Col2389 is
                ' still nvarchar, one row remains and the temp-table path is taken.
                dv.RowFilter = "DATA_TYPE<>'varbinary'"

                ' The Integer count converts to Boolean, so any nonzero count counts as True.
                If dv.Count Then
                    '================================================
                    _db._StrSql = " create Table Temp_Tb120 ( "
                    _db._StrSql &= "Col2386 numeric(18,0) ,"
                    _db._StrSql &= "Col2398 numeric(18,0) null,"
                    _db._StrSql &= "Col2387 numeric(18,0) null,"
                    _db._StrSql &= "Col2389 nvarchar(100) null,"
                    _db._StrSql &= "Col2394 numeric(18,0) null,"
                    _db._StrSql &= "Col2390 nvarchar(100) null,"
                    _db._StrSql &= "Col2388 numeric(18,0) null,"
                    _db._StrSql &= "Col2391 nvarchar(100) null,"
                    _db._StrSql &= "Col2392 nvarchar(100) null,"
                    _db._StrSql &= "Col2393 numeric(18,0) null,"
                    _db._StrSql &= "Col2395 nvarchar(100) null,"
                    _db._StrSql &= "Col2396 numeric(18,0) null,"
                    _db._StrSql &= "Col2397 numeric(18,0) null,"
                    _db._StrSql &= "Col2399 numeric(18,0) null,"
                    _db._StrSql &= "Col2400 nvarchar(100) null,"
                    _db._StrSql &= "Col2401 numeric(18,0) null,"
                    _db._StrSql &= "Col2402 numeric(18,0) null,"
                    _db._StrSql &= "Col2403 numeric(18,0) null,"
                    _db._StrSql &= "Col2404 numeric(18,0) null,"
                    _db._StrSql &= "Col2405 numeric(18,0) null,"
                    _db._StrSql &= "Col2406 numeric(18,0) null,"
                    _db._StrSql &= "Col2407 numeric(18,0) null)"

                    ' Because of AndAlso, _Modify_Table runs only when Temp_Tb120 was created. It
                    ' receives the table name, the key column and the unfiltered catalog table,
                    ' not the filtered view.
                    _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) AndAlso _Modify_Table("Tb120", "Col2386", dv.Table, Nothing, _Var_Type_DaTabase, _strPath)


                Else
                    '================================================
                    Dim i As Integer = 0
                    ' The loop starts because the probe succeeded, and it runs only while every
                    ' step so far has succeeded. The first failure ends it after the message is
                    ' shown.
                    While i < _TbSchema.Columns.Count And _Alter_ClsTbHHazineSafarTransferData

                        ' Probes a single column. Success here means the column already exists,
                        ' and that decides between alter and add below.
                        _db._StrSql = "Select " & _TbSchema._AddColumns(_TbSchema.Columns(i).ColumnName) & " From Tb120"

                        _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)


                        ' An existing column gets "alter Column" and a missing one gets " Add ".
                        ' This branch only serves Network and Local_SqlExperss, so the "Add
                        ' Column" choice is never used here. For example, a missing column yields
                        ' " Alter Table Tb120 Add <name> varbinary(max) Null ".
                        _db._StrSql = " Alter Table Tb120" & IIf(_Alter_ClsTbHHazineSafarTransferData, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _TbSchema._AddColumns(_TbSchema.Columns(i).ColumnName)

                        ' The key column is given the identity primary key definition, and every
                        ' other schema column becomes a nullable varbinary(max).
                        Select Case _TbSchema.Columns(i).ColumnName
                            Case "ID_TbHHazineSafarTransfer"
                                _db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case Else
                                _db._StrSql &= " varbinary(max) Null "
                        End Select

                        ' Non-key columns always run their alter or add. The key column runs its
                        ' statement only when its probe failed, so an existing key keeps the True
                        ' from its probe and is never altered.
                        If _TbSchema.Columns(i).ColumnName.ToLower <> "ID_TbHHazineSafarTransfer".ToLower Then

                            _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        ElseIf _Alter_ClsTbHHazineSafarTransferData = False And _TbSchema.Columns(i).ColumnName.ToLower = "ID_TbHHazineSafarTransfer".ToLower Then
                            _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        End If
                        If _Alter_ClsTbHHazineSafarTransferData = False Then
                            ' Shown once for the failed column. The While condition then stops the
                            ' loop.
                            MsgBox("خطا در به روزرسانی سربرگ پاداش پایان خدمت")
                        End If

                        i += 1
                    End While

                End If

            End If
        Else
            ' Reached for Local, Transfer and Send.
            If _Alter_ClsTbHHazineSafarTransferData = False Then
                ' Creates the typed layout for Local, Transfer or Send. Only the first two columns
                ' differ by kind, and the rest are shared.
                _db._StrSql = " create Table Tb120 ( "
                ' Network and Local_SqlExperss never get here, so their case is unreachable.
                Select Case _Var_Type_DaTabase
                    Case _TypeDataBase.Local_SqlExperss, _TypeDataBase.Network
                        _db._StrSql &= "Col2386 numeric(18,0) identity(1,1) primary key,"
                        _db._StrSql &= "Col2398 Varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        ' Local and Transfer put the identity key on Col2386 and keep Col2398 as a
                        ' plain numeric.
                        _db._StrSql &= "Col2386 bigint identity(1,1) primary key,"
                        _db._StrSql &= "Col2398 numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        ' Send swaps the roles: Col2398 becomes the identity key and Col2386 a
                        ' plain bigint. The per-column update below keeps the same split for the
                        ' two key names.
                        _db._StrSql &= "Col2398 bigint identity(1,1) primary key,"
                        _db._StrSql &= "Col2386 bigint,"

                End Select
                ' From here on every kind gets the same numeric(18,0) and nvarchar(100) columns,
                ' in the same order as Temp_Tb120.
                _db._StrSql &= "Col2387 numeric(18,0) null,"
                _db._StrSql &= "Col2389 nvarchar(100) null,"
                _db._StrSql &= "Col2394 numeric(18,0) null,"
                _db._StrSql &= "Col2390 nvarchar(100) null,"
                _db._StrSql &= "Col2388 numeric(18,0) null,"
                _db._StrSql &= "Col2391 nvarchar(100) null,"
                _db._StrSql &= "Col2392 nvarchar(100) null,"
                _db._StrSql &= "Col2393 numeric(18,0) null,"
                _db._StrSql &= "Col2395 nvarchar(100) null,"
                _db._StrSql &= "Col2396 numeric(18,0) null,"
                _db._StrSql &= "Col2397 numeric(18,0) null,"
                _db._StrSql &= "Col2399 numeric(18,0) null,"
                _db._StrSql &= "Col2400 nvarchar(100) null,"
                _db._StrSql &= "Col2401 numeric(18,0) null,"
                _db._StrSql &= "Col2402 numeric(18,0) null,"
                _db._StrSql &= "Col2403 numeric(18,0) null,"
                _db._StrSql &= "Col2404 numeric(18,0) null,"
                _db._StrSql &= "Col2405 numeric(18,0) null,"
                _db._StrSql &= "Col2406 numeric(18,0) null,"
                _db._StrSql &= "Col2407 numeric(18,0) null)"

                ' On this path the outcome is just whether the create succeeded.
                _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)

            Else

                '================================================
                Dim i As Integer = 0
                ' This loop works as in the server branch: it stops right after the first failed
                ' statement.
                While i < _TbSchema.Columns.Count And _Alter_ClsTbHHazineSafarTransferData

                    _db._StrSql = "Select " & _TbSchema._AddColumns(_TbSchema.Columns(i).ColumnName) & " From Tb120"

                    _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)


                    ' Here the kind is never Network or Local_SqlExperss, so a missing column is
                    ' added with " Add Column ".
                    _db._StrSql = " Alter Table Tb120" & IIf(_Alter_ClsTbHHazineSafarTransferData, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _TbSchema._AddColumns(_TbSchema.Columns(i).ColumnName)

                    ' Types are chosen by the column name that _AddColumns receives. A name
                    ' matching none of the cases gets no type appended, and the statement ends at
                    ' the column name.
                    Select Case _TbSchema.Columns(i).ColumnName
                        Case "ID_TbHHazineSafarTransfer"
                            ' The key column's definition depends on the kind. Network and
                            ' Local_SqlExperss get a numeric identity, Local and Transfer a bigint
                            ' identity, and Send a plain bigint.
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _db._StrSql &= " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _db._StrSql &= " bigint "
                            End Select
                        ' Under Send this column carries the identity primary key, matching the
                        ' Col2398 key in the Send create above. Every other kind makes it a
                        ' nullable numeric.
                        Case "ID_TbHHazineSafarTransfer_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _db._StrSql &= " numeric(18,0) null "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _db._StrSql &= " numeric(18,0) null "
                                Case _TypeDataBase.Send
                                    _db._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "ID_Log_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "DtRegister_TbHHazineSafarTransfer"
                            ' Text columns in this update path are given nvarchar(4000), while the
                            ' create above gives them nvarchar(100). A column that already exists
                            ' is therefore altered to the wider length.
                            _db._StrSql &= " nvarchar(4000) null "
                        Case "Status_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "DtEjra_TbHHazineSafarTransfer", "NameDestation_TbHHazineSafarTransfer"
                            _db._StrSql &= " nvarchar(4000) null "
                        Case "ID_TbPrs"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "Sn_Form_TbHHazineSafarTransfer"
                            _db._StrSql &= " nvarchar(4000) null "
                        Case "Dt_Form_TbHHazineSafarTransfer"
                            _db._StrSql &= " nvarchar(4000) null "
                        Case "ID_Mantaghe_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "TimeRegister_TbHHazineSafarTransfer"
                            _db._StrSql &= " nvarchar(4000) null "
                        Case "Serial_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "ID_TbUser_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "TahtTakafol_TbHHazineSafarTransfer", "SumHokm_TbHHazineSafarTransfer", "Distance_TbHHazineSafarTransfer", "Fi_Safar_TbHHazineSafarTransfer", "Fi_AppliancesHome_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                        Case "SumHokmOk_By_Misarel_TbHHazineSafarTransfer"
                            _db._StrSql &= " numeric(18,0) null "
                    End Select

                    ' As in the server branch, an existing key column (and, for Send, the existing
                    ' _Transfer identity key) is left untouched and is only added when its probe failed.
                    If _TbSchema.Columns(i).ColumnName.ToLower <> "ID_TbHHazineSafarTransfer".ToLower And Not (_Var_Type_DaTabase = _TypeDataBase.Send And _TbSchema.Columns(i).ColumnName.ToLower = "ID_TbHHazineSafarTransfer_Transfer".ToLower) Then

                        ' An ordinary column always runs its alter or add. The result of that
                        ' statement replaces the probe's result.
                        _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf _Alter_ClsTbHHazineSafarTransferData = False Then
                        ' This runs only for a key column whose probe failed, which adds it. When
                        ' the probe succeeded, the True result carries on and no statement is run.
                        _Alter_ClsTbHHazineSafarTransferData = _db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    If _Alter_ClsTbHHazineSafarTransferData = False Then
                        ' The failure is reported once, and the While condition then ends the loop
                        ' with the function returning False.
                        MsgBox("خطا در به روزرسانی سربرگ پاداش پایان خدمت")
                    End If

                    i += 1
                End While

            End If
        End If

    End Function

End Class
