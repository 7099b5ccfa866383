' Brings three tables, Tb95, Tb96 and Tb113, into line with the column lists of ClsTbXIsarData,
' ClsTbXIsarRelData and ClsTbXJOBHAMSData, with one function per table. Every function drives a
' fresh ClsDataBase the same way: it sets _StrSql, calls _ExecuteDatabase, and uses the Boolean
' result to choose the next statement. A failed "Select *" probe is taken to mean the table is
' absent, so a create statement is built; a successful probe leads to a walk over the data
' object's columns that alters existing columns and adds missing ones. Column types depend on the
' database kind: Network and Local_SqlExperss get varbinary(max) data columns and numeric keys,
' while the other kinds get nvarchar, numeric and bigint.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates or updates Tb95 for the given database kind and path, and passing None targets
    ''' ClsGlobal._Current_DataBase. When the table was missing, it returns the result of the create
    ''' statement. Otherwise it returns the result of the last statement run in the column walk, so
    ''' False means the walk stopped at the first column that failed.
    ''' </summary>
    Function _Alter_ClsTbXIsarData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _ClsTbXIsarData As New ClsTbXIsarData
        Dim _ClsDataBase As New ClsDataBase
        ' _Blnoutput carries each step's outcome into the next one: the table probe decides create
        ' versus alter, and inside the loops the same value picks alter versus add and also ends
        ' the loop.
        Dim _Blnoutput As Boolean

        ' For Calrorio_Send the table is dropped first, so the probe below fails and the table is
        ' rebuilt empty. The drop's own result is overwritten, so a drop on a missing table does
        ' no harm.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb95"
            _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

        ' None is resolved here, after the Calrorio_Send check, so every later IIf passes the
        ' resolved kind through unchanged.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb95"
        ' Any failure of this probe, not only a missing table, sends control to the create branch.
        _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Blnoutput = False Then
            ' The create statement is built in pieces: the key column first, then the data
            ' columns, with the closing parenthesis attached to the last one.
            _ClsDataBase._StrSql = " create Table Tb95 ( "

            ' The column types are picked from the database kind. None has already been resolved
            ' to the current database above.
            Select Case _Var_Type_DataBase
                ' For example, Network yields "Col2039 numeric(18,0) identity(1,1) primary key,"
                ' and Local yields the same text with bigint; a kind in neither list adds no key
                ' column text.
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql += "Col2039 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2039 bigint identity(1,1) primary key,"
            End Select
            ' Data columns of a newly created table are declared not Null here, while columns
            ' added later by the column walk are declared Null.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2040 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2041 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2042 varbinary(max) not Null ) "
            Else
                _ClsDataBase._StrSql += "Col2040 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2041 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2042 nvarchar(4000) not Null)"
            End If
            ' This result becomes the return value, and the column walk does not run for a freshly
            ' created table.
            _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' i indexes the data object's Columns, and _Blnoutput is True on entry because the
            ' table probe succeeded, so the walk starts at the first column.
            Dim i As Integer = 0

            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The walk continues while columns remain and the previous column succeeded. The
                ' first failure shows the message and stops the walk with False.
                While (i < _ClsTbXIsarData.Columns.Count And _Blnoutput)
                    ' Probing one column tells whether it exists: success leads to alter Column,
                    ' and failure leads to adding it.
                    _ClsDataBase._StrSql = "Select " & ClsTbXIsarData.Get_ColumnName(_ClsTbXIsarData.Columns(i).ColumnName) & " From Tb95"
                    _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Inside this branch the inner IIf always picks " Add ", so a missing column
                    ' gives " Alter Table Tb95 Add " plus the name from Get_ColumnName, followed
                    ' by its type.
                    _ClsDataBase._StrSql = " Alter Table Tb95" & IIf(_Blnoutput, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIsarData.Get_ColumnName(_ClsTbXIsarData.Columns(i).ColumnName)
                    Select Case _ClsTbXIsarData.Columns(i).ColumnName
                        Case "ID_TbXIsar"
                            ' The key column's precision comes from GetMaxLength, but this
                            ' statement is not executed, because the step below skips the key
                            ' column.
                            _ClsDataBase._StrSql += " numeric(" & ClsTbXIsarData.GetMaxLength(_ClsTbXIsarData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "

                        Case Else
                            ' On these kinds every non-key column is typed varbinary(max) Null,
                            ' whatever its name.
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select
                    ' The key column is only probed, never altered or added, so its probe result
                    ' stays in _Blnoutput; if the key column is missing, the walk reports failure
                    ' and stops at that column.
                    If (_ClsTbXIsarData.Columns(i).ColumnName.ToLower <> "ID_TbXIsar".ToLower) Then _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' The message shows once, for the column that failed, because the loop
                    ' condition then ends the walk.
                    If _Blnoutput = False Then MsgBox("خطا در به روزرسانی نوع ایثارگری صندوق بازنشستگی کشوری")
                    i += 1
                End While
            Else
                ' This walk serves Local, Transfer and the Calrorio kinds, and here the type
                ' depends on the column name.
                While (i < _ClsTbXIsarData.Columns.Count And _Blnoutput)
                    _ClsDataBase._StrSql = "Select " & ClsTbXIsarData.Get_ColumnName(_ClsTbXIsarData.Columns(i).ColumnName) & " From Tb95"
                    _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' The kind here is never Network or Local_SqlExperss, so a missing column is
                    ' added with " Add Column ".
                    _ClsDataBase._StrSql = " Alter Table Tb95" & IIf(_Blnoutput, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIsarData.Get_ColumnName(_ClsTbXIsarData.Columns(i).ColumnName)
                    Select Case _ClsTbXIsarData.Columns(i).ColumnName
                        Case "ID_TbXIsar"
                            ' bigint matches the key type that the create branch uses for these
                            ' kinds; as in the other walk, this text is not executed.
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "

                        ' Column names outside the listed cases append no type, so the statement
                        ' ends at the column name.
                        Case "Text_TbXIsar", "Index_TbXIsar"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "

                        Case "Code_TbXIsar"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select
                    ' As in the Network walk, the key column keeps its probe result instead of
                    ' being altered.
                    If (_ClsTbXIsarData.Columns(i).ColumnName.ToLower <> "ID_TbXIsar".ToLower) Then _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If _Blnoutput = False Then MsgBox("خطا در به روزرسانی نوع ایثارگری صندوق بازنشستگی کشوری")
                    i += 1
                End While
            End If
        End If
        ' Returns True only if the last statement that ran succeeded.
        Return _Blnoutput

    End Function

    ''' <summary>
    ''' Follows the same steps as the Tb95 routine, applied to Tb96 with the columns of
    ''' ClsTbXIsarRelData and the key name ID_TbXIsarRel. The return value follows the same rule.
    ''' </summary>
    Function _Alter_ClsTbXIsarRelData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _ClsTbXIsarRelData As New ClsTbXIsarRelData
        Dim _ClsDataBase As New ClsDataBase
        Dim _Blnoutput As Boolean

        ' As for Tb95, Calrorio_Send forces a fresh, empty Tb96.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb96"
            _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb96"
        ' Failure of this probe, for any reason, leads to creating Tb96.
        _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Blnoutput = False Then
            _ClsDataBase._StrSql = " create Table Tb96 ( "

            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    ' The key column Col2043 uses numeric(18,0) on Network and Local_SqlExperss
                    ' and bigint on the other listed kinds.
                    _ClsDataBase._StrSql += "Col2043 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2043 bigint identity(1,1) primary key,"
            End Select
            ' Tb96 has three data columns, Col2044 to Col2046, typed varbinary(max) on the server
            ' kinds and numeric or nvarchar otherwise.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2044 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2045 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2046 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql += "Col2044 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2045 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql += "Col2046 nvarchar(4000) not Null)"
            End If
            ' A successful create ends the routine with True and skips the column walk.
            _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim i As Integer = 0

            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Each pass needs the previous column to have succeeded, so the first failure ends
                ' the walk.
                While (i < _ClsTbXIsarRelData.Columns.Count And _Blnoutput)
                    _ClsDataBase._StrSql = "Select " & ClsTbXIsarRelData.Get_ColumnName(_ClsTbXIsarRelData.Columns(i).ColumnName) & " From Tb96"
                    _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' A column that probes successfully is altered, and one that fails the probe
                    ' is added with " Add ".
                    _ClsDataBase._StrSql = " Alter Table Tb96" & IIf(_Blnoutput, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIsarRelData.Get_ColumnName(_ClsTbXIsarRelData.Columns(i).ColumnName)
                    Select Case _ClsTbXIsarRelData.Columns(i).ColumnName
                        Case "ID_TbXIsarRel"
                            _ClsDataBase._StrSql += " numeric(" & ClsTbXIsarRelData.GetMaxLength(_ClsTbXIsarRelData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "

                        Case Else
                            ' Every non-key column becomes varbinary(max) Null here.
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select
                    ' Only non-key columns are executed, so a failed probe of ID_TbXIsarRel ends
                    ' the walk with False.
                    If (_ClsTbXIsarRelData.Columns(i).ColumnName.ToLower <> "ID_TbXIsarRel".ToLower) Then _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If _Blnoutput = False Then MsgBox("خطا در به روزرسانی نوع رابطه با  ایثارگر صندوق بازنشستگی کشوری")
                    i += 1
                End While
            Else
                While (i < _ClsTbXIsarRelData.Columns.Count And _Blnoutput)
                    _ClsDataBase._StrSql = "Select " & ClsTbXIsarRelData.Get_ColumnName(_ClsTbXIsarRelData.Columns(i).ColumnName) & " From Tb96"
                    _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Outside the server kinds, a missing column is added with " Add Column ".
                    _ClsDataBase._StrSql = " Alter Table Tb96" & IIf(_Blnoutput, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIsarRelData.Get_ColumnName(_ClsTbXIsarRelData.Columns(i).ColumnName)
                    Select Case _ClsTbXIsarRelData.Columns(i).ColumnName
                        Case "ID_TbXIsarRel"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "

                        ' Text and Index columns get nvarchar(4000), Code gets numeric(18,0), and
                        ' any other name appends no type.
                        Case "Text_TbXIsarRel", "Index_TbXIsarRel"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "

                        Case "Code_TbXIsarRel"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select
                    ' The key column is again left as probed, and its probe result stands as the
                    ' outcome of that pass.
                    If (_ClsTbXIsarRelData.Columns(i).ColumnName.ToLower <> "ID_TbXIsarRel".ToLower) Then _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If _Blnoutput = False Then MsgBox("خطا در به روزرسانی نوع رابطه با  ایثارگر صندوق بازنشستگی کشوری")
                    i += 1
                End While
            End If
        End If
        ' Returns the create result, or the outcome of the last column handled.
        Return _Blnoutput

    End Function

    ''' <summary>
    ''' Follows the same steps for Tb113 and the columns of ClsTbXJOBHAMSData, with the key name
    ''' ID_TbXJOBHAMS and only two data columns.
    ''' </summary>
    Function _Alter_ClsTbXJOBHAMSData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _ClsTbXJOBHAMSData As New ClsTbXJOBHAMSData
        Dim _ClsDataBase As New ClsDataBase
        Dim _Blnoutput As Boolean

        ' Calrorio_Send forces a fresh, empty Tb113.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb113"
            _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _ClsDataBase._StrSql = "Select * From Tb113"
        ' A failed probe of Tb113 leads to the create branch.
        _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Blnoutput = False Then
            _ClsDataBase._StrSql = " create Table Tb113 ( "

            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql += "Col2047 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql += "Col2047 bigint identity(1,1) primary key,"
            End Select
            ' With only Col2048 and Col2049 as data columns, the closing parenthesis follows
            ' Col2049.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql += "Col2048 varbinary(max) not Null,"
                _ClsDataBase._StrSql += "Col2049 varbinary(max) not Null ) "
            Else
                _ClsDataBase._StrSql += "Col2048 numeric(18,0) not Null,"
                _ClsDataBase._StrSql += "Col2049 nvarchar(4000) not Null)"
            End If
            ' The create result is returned, and no column walk follows it.
            _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim i As Integer = 0

            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The walk stops at the first column whose probe, or whose alter or add, fails.
                While (i < _ClsTbXJOBHAMSData.Columns.Count And _Blnoutput)
                    _ClsDataBase._StrSql = "Select " & ClsTbXJOBHAMSData.Get_ColumnName(_ClsTbXJOBHAMSData.Columns(i).ColumnName) & " From Tb113"
                    _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' An existing column gets " alter Column ", and a missing one gets " Add " on
                    ' these server kinds.
                    _ClsDataBase._StrSql = " Alter Table Tb113" & IIf(_Blnoutput, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXJOBHAMSData.Get_ColumnName(_ClsTbXJOBHAMSData.Columns(i).ColumnName)
                    Select Case _ClsTbXJOBHAMSData.Columns(i).ColumnName
                        Case "ID_TbXJOBHAMS"
                            _ClsDataBase._StrSql += " numeric(" & ClsTbXJOBHAMSData.GetMaxLength(_ClsTbXJOBHAMSData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "

                        Case Else
                            ' Both Job columns become varbinary(max) Null here, whatever their
                            ' names.
                            _ClsDataBase._StrSql += " varbinary(max)  Null "
                    End Select
                    ' The key column is skipped, so a missing ID_TbXJOBHAMS leaves False and ends
                    ' the walk.
                    If (_ClsTbXJOBHAMSData.Columns(i).ColumnName.ToLower <> "ID_TbXJOBHAMS".ToLower) Then _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If _Blnoutput = False Then MsgBox("خطا در به روزرسانی وضعیت اشتغال صندوق بازنشستگی کشوری")
                    i += 1
                End While
            Else
                While (i < _ClsTbXJOBHAMSData.Columns.Count And _Blnoutput)
                    _ClsDataBase._StrSql = "Select " & ClsTbXJOBHAMSData.Get_ColumnName(_ClsTbXJOBHAMSData.Columns(i).ColumnName) & " From Tb113"
                    _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' On the remaining kinds, a missing column is added with " Add Column ".
                    _ClsDataBase._StrSql = " Alter Table Tb113" & IIf(_Blnoutput, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXJOBHAMSData.Get_ColumnName(_ClsTbXJOBHAMSData.Columns(i).ColumnName)
                    Select Case _ClsTbXJOBHAMSData.Columns(i).ColumnName
                        Case "ID_TbXJOBHAMS"
                            _ClsDataBase._StrSql += " bigint identity(1,1) primary key "

                        ' Job_Desc gets nvarchar(4000) and Job_Code gets numeric(18,0); any other
                        ' name appends no type.
                        Case "Job_Desc_TbXJOBHAMS"
                            _ClsDataBase._StrSql += " nvarchar(4000)  Null "

                        Case "Job_Code_TbXJOBHAMS"
                            _ClsDataBase._StrSql += " numeric(18,0)  Null "
                    End Select
                    ' As in the other walks, only non-key columns are executed.
                    If (_ClsTbXJOBHAMSData.Columns(i).ColumnName.ToLower <> "ID_TbXJOBHAMS".ToLower) Then _Blnoutput = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If _Blnoutput = False Then MsgBox("خطا در به روزرسانی وضعیت اشتغال صندوق بازنشستگی کشوری")
                    i += 1
                End While
            End If
        End If
        ' Returns True only if the last statement that ran for Tb113 succeeded.
        Return _Blnoutput

    End Function

End Class
