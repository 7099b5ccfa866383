' Keeps tables Tb104, Tb103 and Tb105 in step with the column sets of ClsTbXProvData,
' ClsTbXProv2Data and ClsTbXRastehData through three functions built to the same pattern. Each
' function probes its table with a SELECT, creates the table when the probe fails, and otherwise
' probes each column in turn and issues an ALTER TABLE that alters or adds it. Column types depend
' on the database kind: Network and Local_SqlExperss use varbinary(max) for every non-key column,
' while the other kinds mix numeric and nvarchar. For Calrorio_Send the table is dropped first, so
' it is rebuilt from scratch. The SQL text travels in ClsDataBase._StrSql, which must be set
' before each _ExecuteDatabase call, and the Boolean that call returns decides every branch.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form


#Region " Alter_DataBase "


    ''' <summary>
    ''' Creates table Tb104 when it is missing. Otherwise it brings each column of ClsTbXProvData
    ''' into line with the table, and returns whether the last statement succeeded. With None,
    ''' statements and the column types below follow ClsGlobal._Current_DataBase.
    ''' </summary>
    Public Function _Alter_ClsTbXProvData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                          Optional ByVal _strPath As String = "") As Boolean

        ' The instance is used only for its column list and its Get_ColumnName and GetMaxLength
        ' lookups, which drive the per-column ALTER loop.
        Dim _ClsTbXProvData As New ClsTbXProvData
        ' One ClsDataBase is reused for every statement; _StrSql is overwritten before each
        ' _ExecuteDatabase call, so each call runs only the text set just before it.
        Dim _ClsDataBase As New ClsDataBase
        Dim i As Integer, Result As Boolean

        ' Calrorio_Send drops Tb104 before the existence probe, so the probe below normally fails
        ' and the table is recreated with the create-time schema. The drop's own outcome is
        ' overwritten by the probe and never checked.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb104"
            Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        ' After this substitution the IIf guards in the later calls pick _Var_Type_DataBase,
        ' unless ClsGlobal._Current_DataBase is itself None.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then
            _Var_Type_DataBase = ClsGlobal._Current_DataBase
        End If


        ' The probe's success is the only test of whether the table exists; any failure, whatever
        ' its cause, leads to the CREATE branch.
        _ClsDataBase._StrSql = "Select * From Tb104"
        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        ' Example for Network: the text becomes " create Table Tb104 ( Col2079 numeric(18,0)
        ' identity(1,1) primary key,Col2080 varbinary(max) not Null,Col2081 varbinary(max) not
        ' Null,Col2082 varbinary(max) not Null,Col2083 varbinary(max) not Null) ".
        If Not Result Then
            _ClsDataBase._StrSql = " create Table Tb104 ( "

            ' Only the six listed kinds add a key column; any other value leaves the opening
            ' parenthesis followed directly by Col2080.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col2079 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, _
                    ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql &= "Col2079 bigint identity(1,1) primary key,"
            End Select

            ' The four data columns are fixed here by stored name, so the create-time schema does
            ' not follow the ClsTbXProvData column list the way the ALTER loop does.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                _ClsDataBase._StrSql &= "Col2080 varbinary(max) not Null," & _
                "Col2081 varbinary(max) not Null," & _
                "Col2082 varbinary(max) not Null," & _
                "Col2083 varbinary(max) not Null) "
            Else
                ' For Local, Transfer and both Calrorio kinds, Col2080 and Col2083 are numeric and
                ' the other two are nvarchar(4000), all not Null.
                _ClsDataBase._StrSql &= "Col2080 numeric(18,0) not Null," & _
                "Col2081 nvarchar(4000) not Null," & _
                "Col2082 nvarchar(4000) not Null," & _
                "Col2083 numeric(18,0) not Null)"
            End If

            ' On this path the function returns the CREATE statement's outcome.
            Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            ' The table exists here, so Result is True on entry and the loop runs at least once
            ' when the column list is not empty.
            i = 0
            ' Both loops differ only in the column types they append: this one stores every
            ' non-key column as varbinary(max).
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' The loop stops at the first failed statement, so later columns are left
                ' untouched; with five columns and a failure at the third, the message appears
                ' once and the function returns False.
                While i < _ClsTbXProvData.Columns.Count And Result
                    ' Probing one column decides between changing its type and adding it; the
                    ' stored name from Get_ColumnName is what appears in the SQL.
                    _ClsDataBase._StrSql = "Select " & _ClsTbXProvData.Get_ColumnName(_ClsTbXProvData.Columns(i).ColumnName) & " From Tb104"
                    Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' An existing column gets " alter Column ". In this branch the inner IIf test
                    ' is always true, so a missing column gets " Add ", the form SQL Server takes;
                    ' " Add Column " is only reachable in the other branch. Example: " Alter Table
                    ' Tb104 Add <name> varbinary(max)  Null".
                    _ClsDataBase._StrSql = " Alter Table Tb104" + _
                    IIf(Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                      _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                      " Add ", " Add Column ")) + _
                    _ClsTbXProvData.Get_ColumnName(_ClsTbXProvData.Columns(i).ColumnName)

                    ' Matching is on the class's column name, case-sensitive, while the skip test
                    ' below lowercases both sides.
                    Select Case _ClsTbXProvData.Columns(i).ColumnName
                        Case "ID_TbXProv"
                            ' The identity clause is appended but never executed, because the key
                            ' column is skipped below; GetMaxLength only shapes text that is
                            ' thrown away.
                            _ClsDataBase._StrSql &= " numeric(" & _ClsTbXProvData.GetMaxLength(_ClsTbXProvData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max)  Null "
                    End Select

                    ' No ALTER runs for the key column, so for it Result holds the probe's outcome
                    ' and alone decides whether the loop continues.
                    If _ClsTbXProvData.Columns(i).ColumnName.ToLower <> "ID_TbXProv".ToLower Then
                        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' The message is shown for each failed statement, and because the loop
                    ' condition tests Result, at most one message appears per call.
                    If Not Result Then
                        MsgBox("خطا در به روزرسانی استان صندوق بازنشستگی کشوری")
                    End If

                    i += 1
                End While
            Else
                ' Same sequence as the branch above, with per-column types for Local, Transfer and
                ' the Calrorio kinds.
                While i < _ClsTbXProvData.Columns.Count And Result
                    _ClsDataBase._StrSql = "Select " & _ClsTbXProvData.Get_ColumnName(_ClsTbXProvData.Columns(i).ColumnName) & " From Tb104"
                    Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' Here the inner IIf test is always false, so a missing column gets " Add
                    ' Column ", e.g. " Alter Table Tb104 Add Column <name> nvarchar(4000)  Null".
                    _ClsDataBase._StrSql = " Alter Table Tb104" + _
                    IIf(Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                      _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                      " Add ", " Add Column ")) + _
                    _ClsTbXProvData.Get_ColumnName(_ClsTbXProvData.Columns(i).ColumnName)

                    ' A column not named in these cases gets no type appended, and the statement
                    ' is sent with only the column name.
                    Select Case _ClsTbXProvData.Columns(i).ColumnName
                        Case "ID_TbXProv"
                            _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        Case "Text_TbXProv", "Index_TbXProv"
                            _ClsDataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXProv", "Prov_TbXProv"
                            _ClsDataBase._StrSql &= " numeric(18,0)  Null "
                    End Select

                    ' As in the branch above, the key column's ALTER text is built but not run.
                    If _ClsTbXProvData.Columns(i).ColumnName.ToLower <> "ID_TbXProv".ToLower Then
                        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    If Not Result Then
                        MsgBox("خطا در به روزرسانی استان صندوق بازنشستگی کشوری")
                    End If

                    i += 1
                End While
            End If

        End If

        ' On the ALTER path this is the outcome of the last statement run, either the last ALTER
        ' or, for the key column, its probe.
        Return Result

    End Function

    ''' <summary>
    ''' Same steps as _Alter_ClsTbXProvData, applied to Tb103 with the ClsTbXProv2Data column list;
    ''' the created table has three data columns, Col2076 to Col2078.
    ''' </summary>
    Public Function _Alter_ClsTbXProv2Data(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                           Optional ByVal _strPath As String = "") As Boolean

        Dim _ClsTbXProv2Data As New ClsTbXProv2Data
        Dim _ClsDataBase As New ClsDataBase
        Dim i As Integer, Result As Boolean

        ' Calrorio_Send drops Tb103 so the probe below normally fails and the table is rebuilt
        ' with the create-time schema.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb103"
            Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then
            _Var_Type_DataBase = ClsGlobal._Current_DataBase
        End If

        ' Any probe failure is taken to mean the table is missing.
        _ClsDataBase._StrSql = "Select * From Tb103"
        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        ' Example for Local: " create Table Tb103 ( Col2075 bigint identity(1,1) primary
        ' key,Col2076 numeric(18,0) not Null,Col2077 nvarchar(4000) not Null,Col2078
        ' nvarchar(4000) not Null)".
        If Not Result Then
            _ClsDataBase._StrSql = " create Table Tb103 ( "

            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col2075 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, _
                    ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql &= "Col2075 bigint identity(1,1) primary key,"
            End Select

            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                _ClsDataBase._StrSql &= "Col2076 varbinary(max) not Null," & _
                "Col2077 varbinary(max) not Null," & _
                "Col2078 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql &= "Col2076 numeric(18,0) not Null," & _
                "Col2077 nvarchar(4000) not Null," & _
                "Col2078 nvarchar(4000) not Null)"
            End If

            Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            i = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' Stops at the first failed probe-and-ALTER pair; later columns are not processed.
                While i < _ClsTbXProv2Data.Columns.Count And Result
                    _ClsDataBase._StrSql = "Select " & _ClsTbXProv2Data.Get_ColumnName(_ClsTbXProv2Data.Columns(i).ColumnName) & " From Tb103"
                    Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    _ClsDataBase._StrSql = " Alter Table Tb103" + _
                    IIf(Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                      _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                      " Add ", " Add Column ")) + _
                    _ClsTbXProv2Data.Get_ColumnName(_ClsTbXProv2Data.Columns(i).ColumnName)

                    Select Case _ClsTbXProv2Data.Columns(i).ColumnName
                        Case "ID_TbXProv2"
                            ' The key column's statement is built but skipped below, so Result
                            ' keeps the probe outcome for this column.
                            _ClsDataBase._StrSql &= " numeric(" & _ClsTbXProv2Data.GetMaxLength(_ClsTbXProv2Data.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max)  Null "
                    End Select

                    If _ClsTbXProv2Data.Columns(i).ColumnName.ToLower <> "ID_TbXProv2".ToLower Then
                        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    If Not Result Then
                        MsgBox("خطا در به روزرسانی استان2 صندوق بازنشستگی کشوری")
                    End If

                    i += 1
                End While
            Else
                ' Unlike Tb104, only Code_TbXProv2 maps to numeric here; Text and Index map to
                ' nvarchar(4000).
                While i < _ClsTbXProv2Data.Columns.Count And Result
                    _ClsDataBase._StrSql = "Select " & _ClsTbXProv2Data.Get_ColumnName(_ClsTbXProv2Data.Columns(i).ColumnName) & " From Tb103"
                    Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    _ClsDataBase._StrSql = " Alter Table Tb103" + _
                    IIf(Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                      _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                      " Add ", " Add Column ")) + _
                    _ClsTbXProv2Data.Get_ColumnName(_ClsTbXProv2Data.Columns(i).ColumnName)

                    Select Case _ClsTbXProv2Data.Columns(i).ColumnName
                        Case "ID_TbXProv2"
                            _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        Case "Text_TbXProv2", "Index_TbXProv2"
                            _ClsDataBase._StrSql &= " nvarchar(4000)  Null "
                        ' A column outside these cases gets no type text, so its ALTER statement
                        ' ends at the column name.
                        Case "Code_TbXProv2"
                            _ClsDataBase._StrSql &= " numeric(18,0)  Null "
                    End Select

                    If _ClsTbXProv2Data.Columns(i).ColumnName.ToLower <> "ID_TbXProv2".ToLower Then
                        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    If Not Result Then
                        MsgBox("خطا در به روزرسانی استان2 صندوق بازنشستگی کشوری")
                    End If

                    i += 1
                End While
            End If

        End If

        ' Returns the CREATE result or the outcome of the last statement run in the loop.
        Return Result

    End Function
    ''' <summary>
    ''' Same steps again for Tb105 with the ClsTbXRastehData column list, key column Col2084 and
    ''' data columns Col2085 to Col2087.
    ''' </summary>
    Public Function _Alter_ClsTbxRastehData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                            Optional ByVal _strPath As String = "") As Boolean

        Dim _ClsTbXRastehData As New ClsTbXRastehData
        Dim _ClsDataBase As New ClsDataBase
        Dim i As Integer, Result As Boolean

        ' Calrorio_Send drops Tb105 first, so the table is rebuilt rather than altered.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb105"
            Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then
            _Var_Type_DataBase = ClsGlobal._Current_DataBase
        End If

        ' The probe's success is the only test of whether Tb105 exists.
        _ClsDataBase._StrSql = "Select * From Tb105"
        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        If Not Result Then
            _ClsDataBase._StrSql = " create Table Tb105 ( "

            ' Kinds outside this list get no key column in the CREATE text.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col2084 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, _
                    ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql &= "Col2084 bigint identity(1,1) primary key,"
            End Select

            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' On Network and Local_SqlExperss every data column is varbinary(max) not Null at
                ' creation, matching the varbinary(max) type the ALTER loop uses for them.
                _ClsDataBase._StrSql &= "Col2085 varbinary(max) not Null," & _
                "Col2086 varbinary(max) not Null," & _
                "Col2087 varbinary(max) not Null ) "
            Else
                _ClsDataBase._StrSql &= "Col2085 numeric(18,0) not Null," & _
                "Col2086 nvarchar(4000) not Null," & _
                "Col2087 nvarchar(4000) not Null)"
            End If

            Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            i = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' Each column is probed, then altered if present or added if absent, until a
                ' statement fails.
                While i < _ClsTbXRastehData.Columns.Count And Result
                    _ClsDataBase._StrSql = "Select " & _ClsTbXRastehData.Get_ColumnName(_ClsTbXRastehData.Columns(i).ColumnName) & " From Tb105"
                    Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' This branch always yields " Add " for a missing column; the " Add Column "
                    ' form is reached only in the branch below.
                    _ClsDataBase._StrSql = " Alter Table Tb105" + _
                    IIf(Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                      _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                      " Add ", " Add Column ")) + _
                    _ClsTbXRastehData.Get_ColumnName(_ClsTbXRastehData.Columns(i).ColumnName)

                    Select Case _ClsTbXRastehData.Columns(i).ColumnName
                        Case "ID_TbXRasteh"
                            _ClsDataBase._StrSql &= " numeric(" & _ClsTbXRastehData.GetMaxLength(_ClsTbXRastehData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max)  Null "
                    End Select

                    ' The key column's ALTER is never executed, so its loop step depends only on
                    ' its probe.
                    If _ClsTbXRastehData.Columns(i).ColumnName.ToLower <> "ID_TbXRasteh".ToLower Then
                        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    If Not Result Then
                        MsgBox("خطا در به روزرسانی رسته صندوق بازنشستگی کشوری")
                    End If

                    i += 1
                End While
            Else
                ' Types here are nvarchar(4000) for Text and Index and numeric(18,0) for Code, all
                ' nullable, unlike the not Null columns created above.
                While i < _ClsTbXRastehData.Columns.Count And Result
                    _ClsDataBase._StrSql = "Select " & _ClsTbXRastehData.Get_ColumnName(_ClsTbXRastehData.Columns(i).ColumnName) & " From Tb105"
                    Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    _ClsDataBase._StrSql = " Alter Table Tb105" + _
                    IIf(Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                                      _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                      " Add ", " Add Column ")) + _
                    _ClsTbXRastehData.Get_ColumnName(_ClsTbXRastehData.Columns(i).ColumnName)

                    Select Case _ClsTbXRastehData.Columns(i).ColumnName
                        Case "ID_TbXRasteh"
                            _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        Case "Text_TbXRasteh", "Index_TbXRasteh"
                            _ClsDataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXRasteh"
                            _ClsDataBase._StrSql &= " numeric(18,0)  Null "
                    End Select

                    ' As in the other loops, the identity clause for ID_TbXRasteh is built but not
                    ' sent.
                    If _ClsTbXRastehData.Columns(i).ColumnName.ToLower <> "ID_TbXRasteh".ToLower Then
                        Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' At most one error message appears per call, since a failure also ends the
                    ' loop.
                    If Not Result Then
                        MsgBox("خطا در به روزرسانی رسته صندوق بازنشستگی کشوری")
                    End If

                    i += 1
                End While
            End If

        End If

        ' Returns the CREATE result or the outcome of the last statement run in the loop.
        Return Result

    End Function



#End Region



End Class
