' Makes sure table Tb81 exists with the column layout that fits the target database kind, either
' creating it or bringing its columns up to date. The single shared function probes the table with
' a query, then takes the server path (Network or Local_SqlExperss) or the other path (Local,
' Transfer, Send). Each path either issues one CREATE TABLE or walks the columns of a
' ClsTbHeaderHistoryModiriatData instance, probing and then altering or adding each one. The
' function's own return variable doubles as the running success flag that every step overwrites
' and that stops the column loop on the first failure.
Partial Public Class FrmUpdateDataBase
    Inherits Form

    ''' <summary>
    ''' Both parameters are optional: a type of None means ClsGlobal._Current_DataBase, and _strPath
    ''' is passed unchanged to every database call. Returns True when the table was created or every
    ''' column step succeeded, and False after the first failed statement.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHeaderHistoryModiriatData(Optional ByVal _Var_Type_DaTabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim klsTbHeaderHistoryModiriatData As New ClsTbHeaderHistoryModiriatData
        Dim _Obj_Database As New ClsDataBase
        _Obj_Database._StrSql = "Select * From Tb81"

        'For Test , Check Table Tb81 is Exist in Database
        _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)

        ' Resolving None here lets the branch tests below compare a concrete database kind; from
        ' this point on, the IIf wrappers in the execute calls yield _Var_Type_DaTabase itself.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.None Then _Var_Type_DaTabase = ClsGlobal._Current_DataBase
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' A failed probe means Tb81 is missing, so it is created with every non-key column as
            ' nullable or required varbinary(max). The column loop is then skipped, and the CREATE
            ' result becomes the return value.
            If _Alter_ClsTbHeaderHistoryModiriatData = False Then
                _Obj_Database._StrSql = " create Table Tb81 ( "
                _Obj_Database._StrSql += "Col1096 numeric(18,0) identity(1,1) primary key,"
                _Obj_Database._StrSql += "Col1104 Varbinary(max) null,"
                _Obj_Database._StrSql += "Col1102 Varbinary(max) not Null,"
                _Obj_Database._StrSql += "Col1098 Varbinary(max) not Null,"
                _Obj_Database._StrSql += "Col1097 Varbinary(max) Null,"
                _Obj_Database._StrSql += "Col1099 Varbinary(max) not Null,"
                _Obj_Database._StrSql += "Col1103 Varbinary(max) not Null,"
                _Obj_Database._StrSql += "Col1101 Varbinary(max) not Null,"
                _Obj_Database._StrSql += "Col1100 Varbinary(max) not Null ) "
                _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' _Result holds the outcome of the conversion path only, which returns early and
                ' never reaches the column loop.
                Dim _Result As Boolean

                ' The schema view is read from the database named "misarele" plus
                ' _CurrentMantaghe. For example, a value of 3 reads [misarele3].
                _Obj_Database._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                ' The key column Col1096 is excluded, so only the data columns decide whether the
                ' table still has its plain-typed layout.
                _Obj_Database._StrSql += " where TABLE_NAME ='Tb81'"
                _Obj_Database._StrSql += " and COLUMN_NAME <>'Col1096'"
                Dim table_check As New DataTable("Tb81")
                ' table_check receives one row per column, holding its COLUMN_NAME and DATA_TYPE.
                _Obj_Database._ReadData(table_check, _Var_Type_DaTabase, _strPath, False)
                Dim View_Table As New DataView
                View_Table.Table = table_check
                ' Any remaining row is a data column that is not varbinary, meaning the server
                ' table has not yet been converted to the varbinary layout.
                View_Table.RowFilter = "DATA_TYPE<>'varbinary'"
                If View_Table.Count <> 0 Then
                    ' Temp_Tb81 mirrors the plain-typed layout used for Local and Transfer below:
                    ' the key is a nullable numeric with no identity, Col1102 is nvarchar(10), and
                    ' the rest are numeric(18,0).
                    _Obj_Database._StrSql = " create Table Temp_Tb81 ( "
                    _Obj_Database._StrSql += "Col1096 numeric(18,0) null,"
                    _Obj_Database._StrSql += "Col1104 numeric(18,0)  null,"
                    _Obj_Database._StrSql += "Col1102 nvarchar(10) not Null,"
                    _Obj_Database._StrSql += "Col1098 numeric(18,0) not Null,"
                    _Obj_Database._StrSql += "Col1097 numeric(18,0) null,"
                    _Obj_Database._StrSql += "Col1099 numeric(18,0) not Null,"
                    _Obj_Database._StrSql += "Col1103 numeric(18,0) not Null,"
                    _Obj_Database._StrSql += "Col1101 numeric(18,0) not Null,"
                    _Obj_Database._StrSql += "Col1100 numeric(18,0) not Null ) "
                    _Result = _Obj_Database._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False)
                    If _Result Then
                        ' _Modify_Table runs only if the temporary table was created.
                        ' View_Table.Table is the underlying table_check, so it receives every
                        ' schema row, not just the filtered ones.
                        _Result = _Modify_Table("Tb81", "Col1096", View_Table.Table, Nothing, _Var_Type_DaTabase, _strPath)
                    End If
                    ' Returning here skips both the per-column loop and the final Return, so the
                    ' function's own flag is not used on this path.
                    Return _Result
                Else
                    Dim i As Integer = 0
                    ' The loop runs once per column of ClsTbHeaderHistoryModiriatData and stops
                    ' after the first iteration that leaves the flag False.
                    While i < klsTbHeaderHistoryModiriatData.Columns.Count And _Alter_ClsTbHeaderHistoryModiriatData
                        _Obj_Database._StrSql = "Select " & _
                                                ClsTbHeaderHistoryModiriatData.Get_ColumnName(klsTbHeaderHistoryModiriatData.Columns(i).ColumnName) & " From Tb81"
                        ' Selecting only this column tells whether it already exists: True leads
                        ' to ALTER COLUMN, False to ADD.
                        _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)

                        ' In this server branch the type is always Network or Local_SqlExperss, so
                        ' a missing column gets " Add " rather than " Add Column ".
                        _Obj_Database._StrSql = " Alter Table Tb81" & IIf(_Alter_ClsTbHeaderHistoryModiriatData, " alter Column ", _
                                                                          IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network _
                                                                          Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                                          " Add ", " Add Column ")) & _
                                                ClsTbHeaderHistoryModiriatData.Get_ColumnName(klsTbHeaderHistoryModiriatData.Columns(i).ColumnName)

                        ' On the server, only the key is numeric identity; every other column is
                        ' set to nullable varbinary(max).
                        Select Case klsTbHeaderHistoryModiriatData.Columns(i).ColumnName
                            Case "ID_TbHeaderHistoryModiriat"
                                _Obj_Database._StrSql += " numeric(18,0) identity(1,1) primary key "
                            Case Else
                                _Obj_Database._StrSql += " varbinary(max) Null "
                        End Select
                        If klsTbHeaderHistoryModiriatData.Columns(i).ColumnName.ToLower <> "ID_TbHeaderHistoryModiriat".ToLower Then
                            _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        Else
                            ' For the key column, a successful probe leaves the flag True and no
                            ' ALTER runs, so an existing identity key is never redefined.
                            If _Alter_ClsTbHeaderHistoryModiriatData = False And klsTbHeaderHistoryModiriatData.Columns(i).ColumnName.ToLower = "ID_TbHeaderHistoryModiriat".ToLower Then
                                _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                            End If
                        End If
                        ' Because the loop condition then fails, at most one message box appears
                        ' per call.
                        If _Alter_ClsTbHeaderHistoryModiriatData = False Then
                            MsgBox("خطا در به روزرسانی سربرگ سوابق مدیریتی")
                        End If
                        i += 1
                    End While
                End If

            End If

        Else
            ' This branch serves Local, Transfer and Send.
            If _Alter_ClsTbHeaderHistoryModiriatData = False Then
                ' The key layout depends on the database kind, while the data columns after the
                ' Select are the same for all kinds.
                _Obj_Database._StrSql = " create Table Tb81 ( "
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Obj_Database._StrSql += "Col1096 numeric(18,0) identity(1,1) primary key,"
                        _Obj_Database._StrSql += "Col1104 Varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Obj_Database._StrSql += "Col1096 bigint identity(1,1) primary key,"
                        _Obj_Database._StrSql += "Col1104 numeric(18,0) null,"
                    ' For Send, Col1104 becomes the identity key and Col1096 becomes a plain
                    ' bigint, reversing the roles these two columns have for Local and Transfer.
                    Case ClsGlobal._TypeDataBase.Send
                        _Obj_Database._StrSql += "Col1104 bigint identity(1,1) primary key,"
                        _Obj_Database._StrSql += "Col1096 bigint,"
                End Select
                ' These data columns keep plain types here, whereas the server layout uses
                ' varbinary(max).
                _Obj_Database._StrSql += "Col1102 nvarchar(10) not Null,"
                _Obj_Database._StrSql += "Col1098 numeric(18,0) not Null,"
                _Obj_Database._StrSql += "Col1097 numeric(18,0) null,"
                _Obj_Database._StrSql += "Col1099 numeric(18,0) not Null,"
                _Obj_Database._StrSql += "Col1103 numeric(18,0) not Null,"
                _Obj_Database._StrSql += "Col1101 numeric(18,0) not Null,"
                _Obj_Database._StrSql += "Col1100 numeric(18,0) not Null ) "
                _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                Dim i As Integer = 0
                ' This loop works like the server loop but picks a type per column name and per
                ' database kind.
                While i < klsTbHeaderHistoryModiriatData.Columns.Count And _Alter_ClsTbHeaderHistoryModiriatData
                    _Obj_Database._StrSql = "Select " & _
                                            ClsTbHeaderHistoryModiriatData.Get_ColumnName(klsTbHeaderHistoryModiriatData.Columns(i).ColumnName) & " From Tb81"
                    _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ' Outside the server kinds, a missing column is added with " Add Column ". For
                    ' example, when a Send table lacks ID_TbPrs, the probe fails and this builds "
                    ' Alter Table Tb81 Add Column " plus the mapped name plus " numeric(18,0) null
                    ' ".
                    _Obj_Database._StrSql = " Alter Table Tb81" & IIf(_Alter_ClsTbHeaderHistoryModiriatData, " alter Column ", _
                                                                      IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network _
                                                                      Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                                      " Add ", " Add Column ")) & _
                                            ClsTbHeaderHistoryModiriatData.Get_ColumnName(klsTbHeaderHistoryModiriatData.Columns(i).ColumnName)
                    Select Case klsTbHeaderHistoryModiriatData.Columns(i).ColumnName
                        Case "ID_TbHeaderHistoryModiriat"
                            ' Send keeps this column as a plain bigint, because its identity key
                            ' is the _Transfer column.
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Obj_Database._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Obj_Database._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Obj_Database._StrSql += " bigint "
                            End Select
                        Case "ID_TbHeaderHistoryModiriat_Transfer"
                            ' Network and Local_SqlExperss give the same nullable numeric as Local
                            ' and Transfer, and only Send makes this the identity primary key.
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Obj_Database._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Obj_Database._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Obj_Database._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        Case "ID_Log_TbHeaderHistoryModiriat", "ID_TbHeaderHistoryModiriat_Transfer", "ID_TbPrs", "ID_TbUser_TbHeaderHistoryModiriat", "Serial_TbHeaderHistoryModiriat", "Status_TbHeaderHistoryModiriat", "Type_TbHeaderHistoryModiriat"
                            _Obj_Database._StrSql += " numeric(18,0) null "
                        ' The date column is stored as nvarchar(10) text, matching Col1102 in the
                        ' CREATE above.
                        Case "DateModified_TbHeaderHistoryModiriat"
                            _Obj_Database._StrSql += " nvarchar(10) null "
                    End Select
                    ' As above, an existing key column (and, for Send, the existing _Transfer
                    ' identity key) is left unaltered and is added only when missing.
                    If klsTbHeaderHistoryModiriatData.Columns(i).ColumnName.ToLower <> "ID_TbHeaderHistoryModiriat".ToLower And Not (_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Send And klsTbHeaderHistoryModiriatData.Columns(i).ColumnName.ToLower = "ID_TbHeaderHistoryModiriat_Transfer".ToLower) Then
                        ' Ordinary columns always run their statement, whether it alters an
                        ' existing column or adds a missing one, and its result replaces the flag.
                        _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    Else
                        ' For the protected key columns, the statement only runs when the probe
                        ' found the column missing, which means it is an ADD.
                        If _Alter_ClsTbHeaderHistoryModiriatData = False Then
                            _Alter_ClsTbHeaderHistoryModiriatData = _Obj_Database._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        End If
                    End If
                    ' The failure message matches the server branch, and the loop ends at the next
                    ' condition check.
                    If _Alter_ClsTbHeaderHistoryModiriatData = False Then
                        MsgBox("خطا در به روزرسانی سربرگ سوابق مدیریتی")
                    End If
                    i += 1
                End While
            End If

        End If

        ' This is reached by every path except the server conversion path, and it reports the flag
        ' left by the last CREATE, probe or ALTER.
        Return _Alter_ClsTbHeaderHistoryModiriatData
    End Function

End Class
