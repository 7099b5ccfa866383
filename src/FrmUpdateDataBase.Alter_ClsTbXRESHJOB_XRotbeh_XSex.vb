' Creates or updates three tables, Tb106, Tb107 and Tb108, so that each matches the column list of
' ClsTbXRESHJOBData, ClsTbXRotbehData or ClsTbXSexData respectively, with one method per table and
' the same steps in each. A method first runs a select on the whole table through
' ClsDataBase._ExecuteDatabase. If that select fails, the method sends one create statement.
' Otherwise it walks the data class's columns, probing each one and then sending an alter or add
' statement for it. Network and Local_SqlExperss get a numeric identity key and varbinary(max)
' data columns, while the other kinds get a bigint key with numeric and nvarchar columns. When the
' caller passes None, _Current_DataBase supplies the kind.
Imports misarel.ClsGlobal
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings Tb106 in line with ClsTbXRESHJOBData. _strPath is passed unchanged to every
    ''' _ExecuteDatabase call, and the Boolean returned is the result of the last statement that was
    ''' run or probed.
    ''' </summary>
    Public Function _Alter_ClsTbXRESHJOBData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, _
    Optional ByVal _strPath As String = "") As Boolean

        Dim _ChkAlter As Boolean
        ' _Table serves only as a column list: its Columns give the logical names, and
        ' Get_ColumnName maps each one to the column name used in the SQL.
        Dim _Table As New ClsTbXRESHJOBData
        ' One ClsDataBase is reused for every statement, and _StrSql is overwritten before each
        ' call, so each statement must be fully built before _ExecuteDatabase runs.
        Dim _ClsDataBase As New ClsDataBase
        ' For Calrorio_Send the table is dropped first, so the probe below fails and a fresh table is
        ' built. The drop's own result is overwritten by that probe.
        If _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb106"
            ' Inside this branch the kind is Calrorio_Send, so the IIf passes Calrorio_Send
            ' itself.
            _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        End If
        ' A None argument is resolved to _Current_DataBase before the kind is chosen.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' Any False result from this select is treated as an absent table and leads to the create
        ' branch, whatever the cause of the failure.
        _ClsDataBase._StrSql = "Select * From Tb106"
        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        If _ChkAlter = False Then
            ' The create statement is built in pieces: the key column from the Select Case, then
            ' three data columns, with the closing parenthesis on the last one. For Local the
            ' result is " create Table Tb106 ( Col2088 bigint identity(1,1) primary key,Col2089
            ' numeric(18,0) not Null,Col2090 nvarchar(4000) not Null,Col2091 nvarchar(4000) not
            ' Null)".
            _ClsDataBase._StrSql = " create Table Tb106 ( "
            Select Case _Var_Type_DataBase
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql += "Col2088 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2088 bigint identity(1,1) primary key,"
            End Select

            ' Network and Local_SqlExperss store all three data columns as varbinary(max). The
            ' other kinds use one numeric(18,0) column and two nvarchar(4000) columns.
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2089 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2090 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2091 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2089 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2090 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2091 nvarchar(4000) not Null)"
            End If

            ' The result of the create becomes the return value, and no column walk follows a
            ' fresh create.
            _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            ' _ChkAlter is True here because the table probe succeeded, so the walk starts at
            ' column 0. If _Table has no columns, the method returns True.
            Dim CntColumn As Integer = 0
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' The loop stops after the first column whose statement fails, and that False
                ' becomes the return value.
                While CntColumn < _Table.Columns.Count And _ChkAlter = True
                    ' Probing the single column decides the verb: success means the column exists
                    ' and is altered, and failure means it is added.
                    _ClsDataBase._StrSql = "Select " & _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName) & " From Tb106"
                    _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' In this branch the inner IIf always yields " Add ". For example, a missing
                    ' column becomes " Alter Table Tb106 Add <name> varbinary(max)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb106" & IIf(_ChkAlter = True, " alter Column ", _
                            IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                            _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName)
                    Select Case _Table.Columns(CntColumn).ColumnName
                        Case "ID_TbXRESHJOB"
                            ' This statement is built with a width from GetMaxLength, but it is
                            ' never run, because the key column is skipped below.
                            _ClsDataBase._StrSql += " numeric(" & _Table.GetMaxLength(_Table.Columns(CntColumn).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select

                    ' The key column is never altered or added, so _ChkAlter keeps that column's
                    ' probe result. If the key cannot be selected, the loop ends with False. The
                    ' comparison ignores case.
                    If _Table.Columns(CntColumn).ColumnName.ToLower <> "ID_TbXRESHJOB".ToLower Then
                        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    ' Because the loop stops after a failure, this message appears at most once
                    ' per call.
                    If Not _ChkAlter Then MsgBox("خطا در به روزرسانی رشته شغلی صندوق بازنشستگی کشوری")
                    CntColumn += 1
                End While
            Else
                ' This is the same walk for Local, Transfer and the Calrorio kinds, but with typed
                ' columns instead of varbinary.
                While CntColumn < _Table.Columns.Count And _ChkAlter = True
                    _ClsDataBase._StrSql = "Select " & _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName) & " From Tb106"
                    _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' Here the inner IIf always yields " Add Column ". A missing code column gives
                    ' " Alter Table Tb106 Add Column <name> numeric(18,0)  Null ", and an existing
                    ' one gives " Alter Table Tb106 alter Column <name> numeric(18,0)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb106" & IIf(_ChkAlter = True, " alter Column ", _
                           IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                           _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName)
                    ' The types match the create statement's numeric and nvarchar columns, but
                    ' these allow Null.
                    Select Case _Table.Columns(CntColumn).ColumnName

                        Case "ID_TbXRESHJOB"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "

                        Case "Text_TbXRESHJOB", "Index_TbXRESHJOB"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "

                        Case "Code_TbXRESHJOB"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select

                    If _Table.Columns(CntColumn).ColumnName.ToLower <> "ID_TbXRESHJOB".ToLower Then
                        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _ChkAlter Then MsgBox("خطا در به روزرسانی رشته شغلی صندوق بازنشستگی کشوری")
                    CntColumn += 1
                End While
            End If

        End If

        ' After the walk, True means every non-key column statement succeeded and the key column's
        ' probe succeeded. A failed probe on a non-key column is overwritten by its add statement.
        Return _ChkAlter
    End Function
    ''' <summary>
    ''' Follows the same steps as _Alter_ClsTbXRESHJOBData, applied to Tb107 with the columns of
    ''' ClsTbXRotbehData; Col2091 is the key and Col2093 to Col2095 are the data columns.
    ''' </summary>
    Public Function _Alter_ClsTbXRotbehData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, _
    Optional ByVal _strPath As String = "") As Boolean

        Dim _ChkAlter As Boolean
        Dim _Table As New ClsTbXRotbehData
        Dim _ClsDataBase As New ClsDataBase
        ' The drop is only for Calrorio_Send, so the table is always rebuilt empty for that kind.
        If _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb107"
            ' The kind here is Calrorio_Send, and this result is overwritten by the probe that
            ' follows.
            _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        End If
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb107"
        ' A False result sends the method to the create branch.
        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        If _ChkAlter = False Then
            _ClsDataBase._StrSql = " create Table Tb107 ( "
            Select Case _Var_Type_DataBase
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    ' The key type differs by kind: numeric(18,0) for Network and
                    ' Local_SqlExperss, and bigint for the four other kinds listed.
                    _ClsDataBase._StrSql += "Col2091 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2091 bigint identity(1,1) primary key,"
            End Select

            ' The data columns are varbinary(max) for the server kinds and typed numeric and
            ' nvarchar for the rest, all not Null on creation.
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2093 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2094 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2095 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2093 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2094 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2095 nvarchar(4000) not Null)"
            End If

            ' The create result is returned directly.
            _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            Dim CntColumn As Integer = 0
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' _ChkAlter starts True from the table probe, and the first failing column
                ' statement ends the walk.
                While CntColumn < _Table.Columns.Count And _ChkAlter = True
                    _ClsDataBase._StrSql = "Select " & _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName) & " From Tb107"
                    _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' The inner IIf always gives " Add " here, so a missing column becomes " Alter
                    ' Table Tb107 Add <name> varbinary(max)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb107" & IIf(_ChkAlter = True, " alter Column ", _
                     IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                     _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName)
                    Select Case _Table.Columns(CntColumn).ColumnName
                        Case "ID_TbXRotbeh"
                            _ClsDataBase._StrSql += " numeric(" & _Table.GetMaxLength(_Table.Columns(CntColumn).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select

                    ' The key column's statement is never run, so its probe result is what stays
                    ' in _ChkAlter.
                    If _Table.Columns(CntColumn).ColumnName.ToLower <> "ID_TbXRotbeh".ToLower Then
                        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _ChkAlter Then MsgBox("خطا در به روزرسانی رتبه شغلی صندوق بازنشستگی کشوری")
                    CntColumn += 1
                End While
            Else
                ' This walk is for the non-server kinds, where a missing column gets " Add Column
                ' " and a typed, nullable definition.
                While CntColumn < _Table.Columns.Count And _ChkAlter = True
                    _ClsDataBase._StrSql = "Select " & _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName) & " From Tb107"
                    _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    _ClsDataBase._StrSql = " Alter Table Tb107" & IIf(_ChkAlter = True, " alter Column ", _
                    IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                    _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName)
                    Select Case _Table.Columns(CntColumn).ColumnName

                        Case "ID_TbXRotbeh"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "

                        ' Text and index columns get nvarchar(4000) Null, and the code column gets
                        ' numeric(18,0) Null.
                        Case "Text_TbXRotbeh", "Index_TbXRotbeh"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "

                        Case "Code_TbXRotbeh"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select

                    If _Table.Columns(CntColumn).ColumnName.ToLower <> "ID_TbXRotbeh".ToLower Then
                        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _ChkAlter Then MsgBox("خطا در به روزرسانی رتبه شغلی صندوق بازنشستگی کشوری")
                    CntColumn += 1
                End While
            End If

        End If

        ' Returns False if the create, the key column's probe or any column statement failed.
        Return _ChkAlter
    End Function
    ''' <summary>
    ''' Follows the same steps for Tb108 and ClsTbXSexData, with key Col2096 and data columns
    ''' Col2097 to Col2099.
    ''' </summary>
    Public Function _Alter_ClsTbXSexData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, _
    Optional ByVal _strPath As String = "") As Boolean

        Dim _ChkAlter As Boolean
        Dim _Table As New ClsTbXSexData
        Dim _ClsDataBase As New ClsDataBase
        ' The drop is only for Calrorio_Send, so the table is always rebuilt empty for that kind.
        If _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb108"
            ' Here the kind is Calrorio_Send, and this result is replaced by the probe on Tb108.
            _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        End If
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb108"
        ' A failing select on Tb108 leads to the create statement.
        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        If _ChkAlter = False Then
            _ClsDataBase._StrSql = " create Table Tb108 ( "
            Select Case _Var_Type_DataBase
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    ' The key column is numeric(18,0) identity on Network and Local_SqlExperss,
                    ' and bigint identity on the other listed kinds.
                    _ClsDataBase._StrSql += "Col2096 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2096 bigint identity(1,1) primary key,"
            End Select

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2097 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2098 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2099 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2097 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2098 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2099 nvarchar(4000) not Null)"
            End If

            ' The create result is returned directly, and the columns are not walked.
            _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            Dim CntColumn As Integer = 0
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' The walk stops at the first failing column, because _ChkAlter is part of the
                ' loop condition.
                While CntColumn < _Table.Columns.Count And _ChkAlter = True
                    _ClsDataBase._StrSql = "Select " & _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName) & " From Tb108"
                    _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' With a server kind the inner IIf always yields " Add ". For example, an
                    ' existing column gives " Alter Table Tb108 alter Column <name> varbinary(max)
                    ' Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb108" & IIf(_ChkAlter = True, " alter Column ", _
                                    IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                    _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName)
                    Select Case _Table.Columns(CntColumn).ColumnName
                        Case "ID_TbXSex"
                            _ClsDataBase._StrSql += " numeric(" & _Table.GetMaxLength(_Table.Columns(CntColumn).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select

                    ' The key column is skipped, so its probe result decides whether the walk
                    ' continues.
                    If _Table.Columns(CntColumn).ColumnName.ToLower <> "ID_TbXSex".ToLower Then
                        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _ChkAlter Then MsgBox("خطا در به روزرسانی جنسیت صندوق بازنشستگی کشوری")
                    CntColumn += 1
                End While
            Else
                ' This is the typed walk for Local, Transfer and the Calrorio kinds.
                While CntColumn < _Table.Columns.Count And _ChkAlter = True
                    _ClsDataBase._StrSql = "Select " & _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName) & " From Tb108"
                    _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' A missing column gets " Add Column " here, for example " Alter Table Tb108
                    ' Add Column <name> nvarchar(4000)  Null " for the text column.
                    _ClsDataBase._StrSql = " Alter Table Tb108" & IIf(_ChkAlter = True, " alter Column ", _
                   IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                   _Table.Get_ColumnName(_Table.Columns(CntColumn).ColumnName)
                    Select Case _Table.Columns(CntColumn).ColumnName

                        Case "ID_TbXSex"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "

                        Case "Text_TbXSex", "Index_TbXSex"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "

                        Case "Code_TbXSex"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select

                    ' The key column is only probed and never changed, so a failed key probe ends
                    ' the walk with False.
                    If _Table.Columns(CntColumn).ColumnName.ToLower <> "ID_TbXSex".ToLower Then
                        _ChkAlter = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _ChkAlter Then MsgBox("خطا در به روزرسانی جنسیت صندوق بازنشستگی کشوری")
                    CntColumn += 1
                End While
            End If

        End If

        ' Returns True only if the last statement run or probed succeeded.
        Return _ChkAlter
    End Function
End Class
