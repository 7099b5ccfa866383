' Brings table Tb02 to the layout expected for a database kind: it creates the table when a probe
' query fails, and otherwise reconciles it column by column. Every statement goes through one
' ClsDataBase object whose _StrSql is overwritten before each _ExecuteDatabase or _ReadData call,
' and each Boolean result decides the next step. Network and Local_SqlExperss store data columns
' as varbinary(max); when such a table still holds other types, a typed Temp_Tb02 is created and
' _Modify_Table is called. Other kinds get nvarchar and numeric columns. The column loops walk the
' Columns of a ClsTbTakafolData instance, and each name goes through ClsTbTakafolData._AddColumns.
Partial Public Class FrmUpdateDataBase
    Inherits Form

    ''' <summary>
    ''' Checks Tb02 and creates it, adds or alters its columns, or rebuilds it, and returns True
    ''' only if the last step run succeeded. When the parameter is None the statements run against
    ''' _Current_DataBase. None is resolved to the kind of _Current_DataBase before the branch
    ''' below, so a server kind takes the server path.
    ''' </summary>
    Public Function _Alter_ClsTbTakafolData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' The instance is used only for its Columns collection, which sets the order and the set
        ' of columns that the reconcile loops below visit.
        Dim ClsTbTakafolData_ = New ClsTbTakafolData
        ' The one command object is reused for the whole method, and its _StrSql is replaced
        ' before every execute. The first statement only probes whether Tb02 can be queried at
        ' all.
        Dim _ClsDataBase = New ClsDataBase With
                        {._StrSql = "Select * From Tb02"}
        Dim _ResulDatabase As Boolean
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' A False result is read as "Tb02 does not exist" and leads to a create statement; True
        ' leads to the column reconcile or migration path.
        _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Only the two server kinds enter this branch, where the stored columns are varbinary.
        ' Every other kind, Receive included, takes the Else branch with typed columns.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not _ResulDatabase Then
                _ClsDataBase._StrSql = " create Table Tb02 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        ' On server kinds Col025 is the identity key and Col028 is a plain data
                        ' column.
                        _ClsDataBase._StrSql += "Col025 numeric(18,0) identity(1,1) primary key,"
                        _ClsDataBase._StrSql += "Col028 varbinary(MAX) NULL,"
                    Case ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local
                        _ClsDataBase._StrSql += "Col025 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql += "Col028 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _ClsDataBase._StrSql += "Col028 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql += "Col025 bigint,"
                End Select
                ' After the key pair, the thirteen remaining columns are all varbinary(max). The
                ' last one closes the parenthesis, so no trailing comma is left.
                _ClsDataBase._StrSql += "Col018  varbinary(max) null,"

                _ClsDataBase._StrSql += "Col019  varbinary(MAX) NULL,"

                _ClsDataBase._StrSql += "Col016  varbinary(MAX) NULL,"

                _ClsDataBase._StrSql += "Col026  varbinary(MAX) NULL,"

                _ClsDataBase._StrSql += "Col024  varbinary(max) null,"

                _ClsDataBase._StrSql += "Col027  varbinary(max) null,"

                _ClsDataBase._StrSql += "Col021  varbinary(max) null,"

                _ClsDataBase._StrSql += "Col030  varbinary(MAX) NULL,"

                _ClsDataBase._StrSql += "Col020  varbinary(MAX) NULL,"

                _ClsDataBase._StrSql += "Col017  varbinary(MAX) NULL,"

                _ClsDataBase._StrSql += "Col029  varbinary(max) null,"

                _ClsDataBase._StrSql += "Col023  varbinary(max) null,"

                _ClsDataBase._StrSql += "Col022  varbinary(MAX) ) "
                ' The create result becomes the return value, because nothing else runs in this
                ' sub-branch.
                _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Reads column types from INFORMATION_SCHEMA in the database named "misarele"
                ' plus _CurrentMantaghe. The key Col025 is excluded because it stays numeric.
                _ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql += " where TABLE_NAME ='Tb02'"
                _ClsDataBase._StrSql += " and COLUMN_NAME <>'Col025'"

                ' This holds one row per non-key column, with COLUMN_NAME and DATA_TYPE, filled by
                ' _ReadData from the query above.
                Dim ClsTable As New DataTable("Tb02")

                _ClsDataBase._ReadData(ClsTable, _Var_Type_DataBase, _strPath, False)
                Dim ClsDataview = New DataView()
                ClsDataview.Table = ClsTable
                ' The filter keeps only columns whose type is not varbinary. A nonzero Count means
                ' the table still has an unconverted, typed layout.
                ClsDataview.RowFilter = "DATA_TYPE<>'varbinary'"
                If ClsDataview.Count <> 0 Then
                    ' Temp_Tb02 repeats the typed layout used for non-server kinds, but Col025 is
                    ' a plain numeric(18,0) here and not an identity key.
                    _ClsDataBase._StrSql = " create Table Temp_Tb02 ( "

                    _ClsDataBase._StrSql += "Col025 numeric(18,0) ,"
                    _ClsDataBase._StrSql += "Col028 Numeric(18,0) null,"

                    _ClsDataBase._StrSql += "Col018 nvarchar(10) null,"

                    _ClsDataBase._StrSql += "Col019 nvarchar(10) null,"

                    _ClsDataBase._StrSql += "Col016 nvarchar(50) null,"

                    _ClsDataBase._StrSql += "Col026 Numeric(18,0) null,"

                    _ClsDataBase._StrSql += "Col024 Numeric(18,0) null,"

                    _ClsDataBase._StrSql += "Col027 Numeric(18,0) null,"

                    _ClsDataBase._StrSql += "Col021 Numeric(18,0) null,"

                    _ClsDataBase._StrSql += "Col030 Nvarchar(50) null,"

                    _ClsDataBase._StrSql += "Col020 Numeric(3,0) null,"

                    _ClsDataBase._StrSql += "Col017 Nvarchar(50) null,"

                    _ClsDataBase._StrSql += "Col029 Nvarchar(10) null,"

                    _ClsDataBase._StrSql += "Col023 Numeric(3,0) null,"

                    _ClsDataBase._StrSql += "Col022 Numeric(3,0) ) "

                    ' AndAlso skips _Modify_Table when the Temp_Tb02 create fails. The method
                    ' returns at once, so the per-column loop below does not run on this path.
                    ' _Modify_Table receives the DataTable read above, with every non-key column
                    ' and its type.
                    Return _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb02", "Col025", ClsDataview.Table, Nothing, _Var_Type_DataBase, _strPath)

                End If
                ' Reaching here means every non-key column is already varbinary, so each expected
                ' column is only checked and then added or altered.
                Dim i As Integer = 0
                ' The loop stops at the first failed step, so columns after a failure are left
                ' untouched.
                Do While i < ClsTbTakafolData_.Columns.Count And _ResulDatabase
                    ' Probes for a single column. Success means the column exists and gets "alter
                    ' Column"; failure means it is missing and gets "Add", or "Add Column" for
                    ' non-server kinds.
                    _ClsDataBase._StrSql = "Select " & ClsTbTakafolData._AddColumns(ClsTbTakafolData_.Columns(i).ColumnName) & " From Tb02"
                    _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _ClsDataBase._StrSql = " Alter Table Tb02" & IIf(_ResulDatabase, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTakafolData._AddColumns(ClsTbTakafolData_.Columns(i).ColumnName)
                    ' The type is chosen from the unmapped column name. Anything other than the
                    ' key and the transfer id becomes varbinary(max).
                    Select Case ClsTbTakafolData_.Columns(i).ColumnName
                        Case "ID_TbTakafol"
                            _ClsDataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                        Case "ID_TbTakafol_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql += " varbinary(max) NULL "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql += " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max) null "
                    End Select
                    ' The key ID_TbTakafol is never re-altered, and on Receive
                    ' ID_TbTakafol_Transfer is skipped. Trace for Receive with
                    ' ID_TbTakafol_Transfer: the first test is True, Receive <> Receive is False,
                    ' and (True And False) is False, so the If fails. The ElseIf also fails
                    ' because the name is not the key, so nothing runs.
                    If ClsTbTakafolData_.Columns(i).ColumnName.ToLower <> "ID_TbTakafol".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And ClsTbTakafolData_.Columns(i).ColumnName.ToLower <> "ID_TbTakafol_Transfer".ToLower)) Then
                        _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not _ResulDatabase And ClsTbTakafolData_.Columns(i).ColumnName.ToLower = "ID_TbTakafol".ToLower Then
                        _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' When no statement ran, _ResulDatabase still holds the probe result. A failed
                    ' probe then shows the message and ends the loop.
                    If Not _ResulDatabase Then
                        MsgBox("خطا در به روزرسانی تحت تکفل")
                    End If
                    i += 1
                Loop
            End If

        Else
            If Not _ResulDatabase Then
                ' The non-server create uses real types. Send and Receive make Col028 the identity
                ' key and keep Col025 as a plain bigint, the reverse of the other kinds.
                _ClsDataBase._StrSql = " create Table Tb02 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql += "Col025 numeric(18,0) identity(1,1) primary key,"
                        _ClsDataBase._StrSql += "Col028 varbinary(MAX) NULL,"
                    Case ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local
                        _ClsDataBase._StrSql += "Col025 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql += "Col028 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _ClsDataBase._StrSql += "Col028 bigint identity(1,1) primary key,"
                        _ClsDataBase._StrSql += "Col025 bigint,"
                End Select

                _ClsDataBase._StrSql += "Col018 nvarchar(10) null,"

                _ClsDataBase._StrSql += "Col019 nvarchar(10) null,"

                _ClsDataBase._StrSql += "Col016 nvarchar(50) null,"

                _ClsDataBase._StrSql += "Col026 Numeric(18,0) null,"

                _ClsDataBase._StrSql += "Col024 Numeric(18,0) null,"

                _ClsDataBase._StrSql += "Col027 Numeric(18,0) null,"

                _ClsDataBase._StrSql += "Col021 Numeric(18,0) null,"

                _ClsDataBase._StrSql += "Col030 Nvarchar(50) null,"

                _ClsDataBase._StrSql += "Col020 Numeric(3,0) null,"

                _ClsDataBase._StrSql += "Col017 Nvarchar(50) null,"

                _ClsDataBase._StrSql += "Col029 Nvarchar(10) null,"

                _ClsDataBase._StrSql += "Col023 Numeric(3,0) null,"

                _ClsDataBase._StrSql += "Col022 Numeric(3,0) ) "
                ' As on the server path, this create result is what the method returns.
                _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' The table exists, so each expected column is probed and then added or altered to
                ' its typed definition.
                Dim i As Integer = 0
                Do While i < ClsTbTakafolData_.Columns.Count And _ResulDatabase
                    _ClsDataBase._StrSql = "Select " & ClsTbTakafolData._AddColumns(ClsTbTakafolData_.Columns(i).ColumnName) & " From Tb02"
                    _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' "alter Column" is used when the probe succeeded. For a missing column it is
                    ' "Add" on server kinds and "Add Column" otherwise, though only non-server
                    ' kinds reach this branch.
                    _ClsDataBase._StrSql = " Alter Table Tb02" & IIf(_ResulDatabase, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTakafolData._AddColumns(ClsTbTakafolData_.Columns(i).ColumnName)
                    ' The key's definition depends on the kind. Local and Transfer use a bigint
                    ' identity, while Send uses a plain bigint because on that kind the identity
                    ' sits on the transfer column.
                    Select Case ClsTbTakafolData_.Columns(i).ColumnName
                        Case "ID_TbTakafol"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql += " bigint identity(1,1) primary key"
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql += " bigint "
                            End Select

                        Case "ID_TbTakafol_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql += " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDataBase._StrSql += " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        ' Code, birth date and modified date are kept as 10-character strings.
                        Case "Code_TbTakafol", "DtBorn_TbTakafol", "DateModified_TbTakafol"
                            _ClsDataBase._StrSql += " nvarchar(10) null "

                        Case "Family_TbTakafol", "Name_TbTakafol", "NFather_TbTakafol"
                            _ClsDataBase._StrSql += " nvarchar(50) null "

                        Case "ID_Log_TbTakafol", "ID_TbPrs", "ID_TbTakafol_Transfer", "ID_TbUser"
                            _ClsDataBase._StrSql += " numeric(18,0) null "
                        ' These small coded values fit numeric(3,0), so at most three digits.
                        Case "Nesbat_TbTakafol", "OccupationState_TbTakafol", "Nesbat_TbTakafol", "Status_Taahol_TbTakafol", "Jensiat_TbTakafol"
                            _ClsDataBase._StrSql += " numeric(3,0) null "
                    End Select
                    ' This adds one rule to the server version. On Send, an existing
                    ' ID_TbTakafol_Transfer is not altered again, because it is already the
                    ' identity primary key. A missing one is still added.
                    If ClsTbTakafolData_.Columns(i).ColumnName.ToLower <> "ID_TbTakafol".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And ClsTbTakafolData_.Columns(i).ColumnName.ToLower <> "ID_TbTakafol_Transfer".ToLower)) And Not (_ResulDatabase And _Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And ClsTbTakafolData_.Columns(i).ColumnName.ToLower = "ID_TbTakafol_Transfer".ToLower) Then
                        _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not _ResulDatabase And ClsTbTakafolData_.Columns(i).ColumnName.ToLower = "ID_TbTakafol".ToLower Then
                        ' As on the server path, the key column is only ever added, never altered.
                        _ResulDatabase = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _ResulDatabase Then
                        MsgBox("خطا در به روزرسانی تحت تکفل")
                    End If
                    i += 1
                Loop
            End If
        End If
        ' Returns the result of the last create, probe or alter that ran. After a full loop this
        ' is the last column's outcome.
        Return _ResulDatabase
    End Function

End Class
