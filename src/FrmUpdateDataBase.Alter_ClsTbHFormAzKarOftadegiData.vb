' Brings table Tb122 to the layout expected for the given database kind, in one shared routine. A
' probe select on Tb122 decides between creating the table outright and updating its existing
' columns. On Network and Local_SqlExperss the table keeps an identity key and varbinary(max) data
' columns. If the catalog still shows columns of other types there, a Temp_Tb122 with numeric and
' nvarchar columns is created and the rest of the work is handed to _Modify_Table. On the other
' kinds the columns keep numeric, bigint and nvarchar types, with the key layout set by whether
' the kind is Local, Transfer or Send, and every column loop stops at its first failed statement.
Imports misarel.ClsGlobal
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings Tb122 in line with the columns of ClsTbHFormAzKarOftadegiData for the given database
    ''' kind, creating the table when it is missing. None stands for _Current_DataBase. Returns True
    ''' when the last statement run succeeded.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHFormAzKarOftadegiData(Optional ByVal _Var_Type_DaTabase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Only the Columns collection of _Tb is used here. It sets which columns the update loops
        ' visit and in what order, and each name is turned into the name used in the SQL by
        ' _AddColumns.
        Dim _Tb As New ClsTbHFormAzKarOftadegiData
        ' One ClsDataBase instance carries every statement. Each step overwrites _StrSql before
        ' calling _ExecuteDatabase or _ReadData, so the text must be fully built before each call.
        Dim _Db As New ClsDataBase
        ' This select works as an existence probe: whether it succeeds, held in _Rs, decides
        ' between creating the table and updating its columns.
        _Db._StrSql = "Select * From Tb122"
        ' None can still arrive here because it is only replaced on the next line, so this IIf
        ' picks _Current_DataBase for it. Later IIf calls of the same shape always yield
        ' _Var_Type_DaTabase itself.
        Dim _Rs As Boolean = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
        ' From here on the kind is concrete, which the branch test and the Select Case blocks
        ' below rely on.
        If _Var_Type_DaTabase = _TypeDataBase.None Then _Var_Type_DaTabase = _Current_DataBase
        ' Network and Local_SqlExperss share the layout with varbinary(max) data columns. Every
        ' other kind goes to the Else branch with plain numeric, bigint and nvarchar columns.
        If _Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss Then
            If _Rs = False Then
                ' The table is missing, so it is created in one statement. Col2433 becomes a
                ' numeric identity key starting at 1, and every other column is a nullable
                ' varbinary(max).
                _Db._StrSql = " create Table Tb122 ( "
                With _Db
                    ._StrSql &= "Col2433 numeric(18,0) identity(1,1) primary key,"
                    ._StrSql &= "Col2445 Varbinary(max) null,"
                    ._StrSql &= "Col2434 Varbinary(max) null,"
                    ._StrSql &= "Col2436 Varbinary(max) null,"
                    ._StrSql &= "Col2441 Varbinary(max) null,"
                    ._StrSql &= "Col2437 Varbinary(max) null,"
                    ._StrSql &= "Col2435 Varbinary(max) null,"
                    ._StrSql &= "Col2438 Varbinary(max) null,"
                    ._StrSql &= "Col2439 Varbinary(max) null,"
                    ._StrSql &= "Col2440 Varbinary(max) null,"
                    ._StrSql &= "Col2442 Varbinary(max) null,"
                    ._StrSql &= "Col2443 Varbinary(max) null,"
                    ._StrSql &= "Col2444 Varbinary(max) null,"
                    ._StrSql &= "Col2446 Varbinary(max) null,"
                    ._StrSql &= "Col2447 Varbinary(max) null,"
                    ._StrSql &= "Col2448 Varbinary(max) null,"
                    ._StrSql &= "Col2455 Varbinary(max) null,"
                    ._StrSql &= "Col2456 Varbinary(max) null,"
                    ._StrSql &= "Col2457 Varbinary(max) null,"
                    ._StrSql &= "Col2463 Varbinary(max) null,"
                    ._StrSql &= "Col2450 Varbinary(max) null,"
                    ._StrSql &= "Col2458 Varbinary(max) null,"
                    ._StrSql &= "Col2459 Varbinary(max) null,"
                    ._StrSql &= "Col2461 Varbinary(max) null,"
                    ._StrSql &= "Col2462 Varbinary(max) null,"
                    ._StrSql &= "Col2464 Varbinary(max) null,"
                    ._StrSql &= "Col2465 Varbinary(max) null,"
                    ._StrSql &= "Col2466 Varbinary(max) null,"
                    ._StrSql &= "Col2467 Varbinary(max) null,"
                    ._StrSql &= "Col2468 Varbinary(max) null,"
                    ._StrSql &= "Col2469 Varbinary(max) null,"
                    ._StrSql &= "Col2470 Varbinary(max) null,"
                    ._StrSql &= "Col2471 Varbinary(max) null,"
                    ._StrSql &= "Col2472 Varbinary(max) null,"
                    ._StrSql &= "Col2460 Varbinary(max) null,"
                    ._StrSql &= "Col2449 Varbinary(max) null,"
                    ._StrSql &= "Col2451 Varbinary(max) null,"
                    ._StrSql &= "Col2452 Varbinary(max) null,"
                    ._StrSql &= "Col2454 Varbinary(max) null,"
                    ._StrSql &= "Col2453 Varbinary(max) null)"
                End With
                ' The create result replaces the failed probe result, so a successful create makes
                ' the function return True.
                _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' The table exists, so its columns are read from INFORMATION_SCHEMA in the catalog
                ' named misarele followed by _CurrentMantaghe; for a _CurrentMantaghe of 3 the
                ' query reads misarele3. Col2433 is excluded because it is numeric in every layout
                ' and would otherwise always pass the type filter below.
                _Db._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                With _Db
                    ._StrSql &= " where TABLE_NAME ='Tb122'"
                    ._StrSql &= " and COLUMN_NAME <>'Col2433'"
                End With
                Dim _Tb_Columns As New DataTable("Tb122")
                ' This read goes through the kind and path passed in.
                _Db._ReadData(_Tb_Columns, _Var_Type_DaTabase, _strPath, False)
                Dim _DvColma = New DataView
                _DvColma.Table = _Tb_Columns
                ' Only columns whose type is not varbinary are kept. A non-zero count means at
                ' least one data column, say Col2436 as nvarchar, still has a plain type, so the
                ' table is converted instead of altered column by column.
                _DvColma.RowFilter = "DATA_TYPE<>'varbinary'"
                If _DvColma.Count <> 0 Then
                    ' Temp_Tb122 uses the same column names with the plain numeric and nvarchar
                    ' types of the other-kind layout, and Col2433 is a plain numeric without
                    ' identity.
                    _Db._StrSql = " create Table Temp_Tb122 ( "
                    With _Db
                        ._StrSql &= "Col2433 numeric(18,0) ,"
                        ._StrSql &= "Col2445 numeric(18,0) null,"
                        ._StrSql &= "Col2434 numeric(18,0) null,"
                        ._StrSql &= "Col2436 nvarchar(100) null,"
                        ._StrSql &= "Col2441 numeric(18,0) null,"
                        ._StrSql &= "Col2437 nvarchar(100) null,"
                        ._StrSql &= "Col2435 numeric(18,0) null,"
                        ._StrSql &= "Col2438 nvarchar(100) null,"
                        ._StrSql &= "Col2439 nvarchar(100) null,"
                        ._StrSql &= "Col2440 numeric(18,0) null,"
                        ._StrSql &= "Col2442 nvarchar(100) null,"
                        ._StrSql &= "Col2443 numeric(18,0) null,"
                        ._StrSql &= "Col2444 numeric(18,0) null,"
                        ._StrSql &= "Col2446 numeric(18,0) null,"
                        ._StrSql &= "Col2447 nvarchar(100) null,"
                        ._StrSql &= "Col2448 numeric(18,0) null,"
                        ._StrSql &= "Col2455 nvarchar(4000) null,"
                        ._StrSql &= "Col2456 numeric(18,0) null,"
                        ._StrSql &= "Col2457 nvarchar(4000) null,"
                        ._StrSql &= "Col2463 nvarchar(4000) null,"
                        ._StrSql &= "Col2450 nvarchar(4000) null,"
                        ._StrSql &= "Col2458 numeric(18,0) null,"
                        ._StrSql &= "Col2459 nvarchar(4000) null,"
                        ._StrSql &= "Col2461 numeric(18,0) null,"
                        ._StrSql &= "Col2462 numeric(18,0) null,"
                        ._StrSql &= "Col2464 nvarchar(4000) null,"
                        ._StrSql &= "Col2465 nvarchar(4000) null,"
                        ._StrSql &= "Col2466 numeric(18,0) null,"
                        ._StrSql &= "Col2467 nvarchar(4000) null,"
                        ._StrSql &= "Col2468 numeric(18,0) null,"
                        ._StrSql &= "Col2469 nvarchar(4000) null,"
                        ._StrSql &= "Col2470 numeric(18,0) null,"
                        ._StrSql &= "Col2471 numeric(18,0) null,"
                        ._StrSql &= "Col2472 numeric(18,0) null,"
                        ._StrSql &= "Col2460 numeric(18,0) null,"
                        ._StrSql &= "Col2449 nvarchar(4000) null,"
                        ._StrSql &= "Col2451 nvarchar(4000) null,"
                        ._StrSql &= "Col2452 nvarchar(4000) null,"
                        ._StrSql &= "Col2454 numeric(18,0) null,"
                        ._StrSql &= "Col2453 numeric(18,0) null)"
                    End With
                    ' AndAlso runs _Modify_Table only when Temp_Tb122 was created, and its result
                    ' is returned at once without reaching the end of the function. DataView.Table
                    ' is the underlying table, so _Modify_Table receives every column row read
                    ' above, not only the filtered ones.
                    Return _Db._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) AndAlso _Modify_Table("Tb122", "Col2433", _DvColma.Table, Nothing, _Var_Type_DaTabase, _strPath)
                Else
                    ' All data columns are already varbinary, so each column of _Tb is checked one
                    ' at a time.
                    Dim _Index As Integer
                    _Index = 0
                    ' The loop runs only while the previous step succeeded, so the first failed
                    ' statement ends it and leaves _Rs False as the return value.
                    Do While _Index < _Tb.Columns.Count And _Rs = True
                        ' Probe for this single column: success means the column already exists.
                        _Db._StrSql = "Select " & ClsTbHFormAzKarOftadegiData._AddColumns(_Tb.Columns(_Index).ColumnName) & " From Tb122"
                        _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        ' The probe result picks the verb: an existing column gets alter Column
                        ' and a missing one gets Add, since this branch is always Network or
                        ' Local_SqlExperss. For example, a missing data column yields " Alter
                        ' Table Tb122 Add <name> varbinary(max) Null ".
                        _Db._StrSql = " Alter Table Tb122" + IIf(_Rs = True, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHFormAzKarOftadegiData._AddColumns(_Tb.Columns(_Index).ColumnName)
                        Select Case _Tb.Columns(_Index).ColumnName
                            Case "ID_TbHFormAzKarOftadegi"
                                _Db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case Else
                                _Db._StrSql &= " varbinary(max) Null "
                        End Select
                        ' Non-key columns always run their statement, which adds missing columns
                        ' and re-types existing ones. The key column runs only when its probe
                        ' failed, so an existing identity key is never altered. After a failed
                        ' probe, _Rs stays False only until this execute replaces it.
                        If _Tb.Columns(_Index).ColumnName.ToLower <> "ID_TbHFormAzKarOftadegi".ToLower Then
                            _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        ElseIf _Rs = False And _Tb.Columns(_Index).ColumnName.ToLower = "ID_TbHFormAzKarOftadegi".ToLower Then
                            _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        End If
                        ' The message is shown for each failed statement. Since _Rs is then False,
                        ' the loop ends after this pass.
                        If _Rs = False Then
                            MsgBox("خطا در به روزرسانی سربرگ ازکارافتادگی")
                        End If
                        _Index += 1
                    Loop
                End If
            End If
        Else
            If _Rs = False Then
                ' The table is missing for Local, Transfer or Send. The first two columns depend
                ' on the kind and the rest are shared.
                _Db._StrSql = " create Table Tb122 ( "
                Select Case _Var_Type_DaTabase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        With _Db
                            ._StrSql &= "Col2433 numeric(18,0) identity(1,1) primary key,"
                            ._StrSql &= "Col2445 Varbinary(max) null,"
                        End With
                    ' Local and Transfer use Col2433 as a bigint identity key and keep Col2445 as
                    ' a nullable numeric.
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        With _Db
                            ._StrSql &= "Col2433 bigint identity(1,1) primary key,"
                            ._StrSql &= "Col2445 numeric(18,0) null,"
                        End With
                    ' Send swaps the roles: Col2445 becomes the bigint identity key and Col2433 a
                    ' plain bigint. Col2433 values are therefore stored as given rather than
                    ' generated.
                    Case _TypeDataBase.Send
                        With _Db
                            ._StrSql &= "Col2445 bigint identity(1,1) primary key,"
                            ._StrSql &= "Col2433 bigint,"
                        End With
                End Select
                ' These remaining columns are the same for all three kinds.
                With _Db
                    ._StrSql &= "Col2434 numeric(18,0) null,"
                    ._StrSql &= "Col2436 nvarchar(100) null,"
                    ._StrSql &= "Col2441 numeric(18,0) null,"
                    ._StrSql &= "Col2437 nvarchar(100) null,"
                    ._StrSql &= "Col2435 numeric(18,0) null,"
                    ._StrSql &= "Col2438 nvarchar(100) null,"
                    ._StrSql &= "Col2439 nvarchar(100) null,"
                    ._StrSql &= "Col2440 numeric(18,0) null,"
                    ._StrSql &= "Col2442 nvarchar(100) null,"
                    ._StrSql &= "Col2443 numeric(18,0) null,"
                    ._StrSql &= "Col2444 numeric(18,0) null,"
                    ._StrSql &= "Col2446 numeric(18,0) null,"
                    ._StrSql &= "Col2447 nvarchar(100) null,"
                    ._StrSql &= "Col2448 numeric(18,0) null,"
                    ._StrSql &= "Col2455 nvarchar(4000) null,"
                    ._StrSql &= "Col2456 numeric(18,0) null,"
                    ._StrSql &= "Col2457 nvarchar(4000) null,"
                    ._StrSql &= "Col2463 nvarchar(4000) null,"
                    ._StrSql &= "Col2450 nvarchar(4000) null,"
                    ._StrSql &= "Col2458 numeric(18,0) null,"
                    ._StrSql &= "Col2459 nvarchar(4000) null,"
                    ._StrSql &= "Col2461 numeric(18,0) null,"
                    ._StrSql &= "Col2462 numeric(18,0) null,"
                    ._StrSql &= "Col2464 nvarchar(4000) null,"
                    ._StrSql &= "Col2465 nvarchar(4000) null,"
                    ._StrSql &= "Col2466 numeric(18,0) null,"
                    ._StrSql &= "Col2467 nvarchar(4000) null,"
                    ._StrSql &= "Col2468 numeric(18,0) null,"
                    ._StrSql &= "Col2469 nvarchar(4000) null,"
                    ._StrSql &= "Col2470 numeric(18,0) null,"
                    ._StrSql &= "Col2471 numeric(18,0) null,"
                    ._StrSql &= "Col2472 numeric(18,0) null,"
                    ._StrSql &= "Col2460 numeric(18,0) null,"
                    ._StrSql &= "Col2449 nvarchar(4000) null,"
                    ._StrSql &= "Col2451 nvarchar(4000) null,"
                    ._StrSql &= "Col2452 nvarchar(4000) null,"
                    ._StrSql &= "Col2454 numeric(18,0) null,"
                    ._StrSql &= "Col2453 numeric(18,0) null)"
                End With
                _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                Dim _Index As Integer
                _Index = 0
                ' This is the same loop as in the SQL Server branch, but each column gets a type
                ' by its name instead of varbinary(max).
                Do While _Index < _Tb.Columns.Count And _Rs = True
                    _Db._StrSql = "Select " & ClsTbHFormAzKarOftadegiData._AddColumns(_Tb.Columns(_Index).ColumnName) & " From Tb122"
                    _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ' Missing columns here get " Add Column " because the kind is never Network or
                    ' Local_SqlExperss in this branch. For example, a missing
                    ' Family_TbHFormAzKarOftadegi on Local yields " Alter Table Tb122 Add Column
                    ' <name> nvarchar(100) null ".
                    _Db._StrSql = " Alter Table Tb122" + IIf(_Rs = True, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHFormAzKarOftadegiData._AddColumns(_Tb.Columns(_Index).ColumnName)
                    Select Case _Tb.Columns(_Index).ColumnName
                        Case "ID_TbHFormAzKarOftadegi"
                            ' The key column's type follows the swap made at table creation: a
                            ' bigint identity key on Local and Transfer, and a plain bigint on
                            ' Send.
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _Db._StrSql &= " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _Db._StrSql &= " bigint "
                            End Select
                        Case "ID_TbHFormAzKarOftadegi_Transfer"
                            ' The _Transfer column is the identity key only on Send. On every
                            ' other kind it is a nullable numeric.
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Db._StrSql &= " numeric(18,0) null "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _Db._StrSql &= " numeric(18,0) null "
                                Case _TypeDataBase.Send
                                    _Db._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "ID_Log_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "DtRegister_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(4000) null "
                        Case "Status_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "DtEjra_TbHFormAzKarOftadegi", "Name_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(4000) null "
                        Case "TedadOlad_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "ID_TbPrs"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "Sn_Form_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(4000) null "
                        Case "Dt_Form_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(4000) null "
                        Case "ID_Mantaghe_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "TimeRegister_TbHFormAzKarOftadegi", "NamePost_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(4000) null "
                        Case "Serial_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        ' Names are grouped here only by the type they receive.
                        Case "ID_TbUser_TbHFormAzKarOftadegi", "StatusTaahol_TbHFormAzKarOftadegi", "ID_TbPost", "TypeMade_TbHFormAzKarOftadegi", "TypeBimari_TbHFormAzKarOftadegi", "TypeNazarShoraieOstan_TbHFormAzKarOftadegi", "TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", "Estehghaghi_TbHFormAzKarOftadegi", "Estelagi_TbHFormAzKarOftadegi", "BedonHoghogh_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "DtBorn_TbHFormAzKarOftadegi", "Address_TbHFormAzKarOftadegi", "Cmeli_TbHFormAzKarOftadegi", "Code_TbHFormAzKarOftadegi", "Name_TypeBimari_TbHFormAzKarOftadegi", "DtBimari_TbHFormAzKarOftadegi", "Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", "Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(4000) null"
                        Case "SumHokm_TbHFormAzKarOftadegi", "YearKhedmat_TbHFormAzKarOftadegi", "MonthKhedmat_TbHFormAzKarOftadegi", "DayKhedmat_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " numeric(18,0) null "
                        Case "Family_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(100) null "
                        Case "NFather_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(100) null "
                        Case "ShSh_TbHFormAzKarOftadegi"
                            _Db._StrSql &= " nvarchar(100) null "
                    End Select
                    ' As in the SQL Server branch, an existing key column (and, for Send, the
                    ' existing _Transfer identity key) is left untouched and only a missing one is added.
                    If _Tb.Columns(_Index).ColumnName.ToLower <> "ID_TbHFormAzKarOftadegi".ToLower And Not (_Var_Type_DaTabase = _TypeDataBase.Send And _Tb.Columns(_Index).ColumnName.ToLower = "ID_TbHFormAzKarOftadegi_Transfer".ToLower) Then
                        ' This runs for every other column: it adds the column when the probe
                        ' missed it, or re-types it when it is present.
                        _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf _Rs = False Then
                        ' Key columns reach this only when the probe found them missing, so the
                        ' statement is an Add Column.
                        _Rs = _Db._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' As in the SQL Server loop, a failed statement shows the message and ends the
                    ' loop.
                    If _Rs = False Then
                        MsgBox("خطا در به روزرسانی سربرگ ازکارافتادگی")
                    End If
                    _Index += 1
                Loop
            End If
        End If
        ' Every path except the Temp_Tb122 conversion ends here. _Rs holds the create result or
        ' the result of a column loop, and it is False whenever a loop stopped at a failed
        ' statement.
        Return _Rs
    End Function

End Class
