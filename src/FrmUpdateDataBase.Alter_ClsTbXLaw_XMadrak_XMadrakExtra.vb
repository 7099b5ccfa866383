' Creates or reshapes tables Tb97, Tb98 and Tb99 so they hold the columns of ClsTbXLawData,
' ClsTbXMadrakData and ClsTbXMadrakExtraData, on whichever database type the caller passes, with
' None meaning ClsGlobal._Current_DataBase. Each function probes its table with a Select. If the
' probe fails, it creates the table with fixed column names. Otherwise it walks the data class's
' Columns, probes each mapped column and alters or adds it. Network and Local_SqlExperss store
' every data column as varbinary(max); the other types use numeric and nvarchar. All SQL passes
' through one ClsDataBase per call, whose _StrSql must be set just before each _ExecuteDatabase.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the result of the last statement run: the create statement when Tb97 failed the
    ''' probe, otherwise the last column probe or alter before the loop ended. The loop stops at the
    ''' first failing column.
    ''' </summary>
    Public Function _Alter_ClsTbXLawData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _blnOK As Boolean
        Dim _ClsTbXLawData As New ClsTbXLawData()
        Dim _ClsDataBase As New ClsDataBase()

        '--IF Calrorio_Send Drop
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            ' Dropping the table makes the check below fail, so Calrorio_Send always gets a freshly
            ' created, empty Tb97. The check overwrites the drop result, so an absent table does
            ' not count as a failure.
            _ClsDataBase._StrSql = "Drop Table Tb97"
            ' This branch runs only for Calrorio_Send, so the IIf simply passes Calrorio_Send
            ' through.
            _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        ' Resolving None here means every later IIf passes _Var_Type_DataBase through unchanged,
        ' unless ClsGlobal._Current_DataBase is itself None.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        '---------------CHACK TABLE
        _ClsDataBase._StrSql = "Select * From Tb97"
        ' Any False from this probe, not just a missing table, sends control to the create branch
        ' below.
        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        If _blnOK = False Then
            '---------------CREATE TABLE 
            _ClsDataBase._StrSql = " create Table Tb97 ( "

            ' Column types follow the database type; None has already been turned into
            ' ClsGlobal._Current_DataBase above.
            Select Case _Var_Type_DataBase
                ' A type that matches neither Case appends no key column, so the statement would
                ' begin directly with Col2051.
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col2050 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql &= "Col2050 bigint identity(1,1) primary key,"
            End Select

            ' Network and Local_SqlExperss get two varbinary(max) data columns. Other types get
            ' Col2051 as numeric(18,0) and Col2052 as nvarchar(4000). Both branches close the
            ' parenthesis and mark the columns not Null.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql &= "Col2051 varbinary(max) not Null,"
                _ClsDataBase._StrSql &= "Col2052 varbinary(max) not Null ) "
            Else
                _ClsDataBase._StrSql &= "Col2051 numeric(18,0) not Null,"
                _ClsDataBase._StrSql &= "Col2052 nvarchar(4000) not Null)"
            End If

            ' The create result becomes the return value. The column loop is not entered, so a new
            ' table gets exactly the three columns written above.
            _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            Dim I As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The loop continues only while columns remain and every step so far has returned
                ' True.
                While I < _ClsTbXLawData.Columns.Count And _blnOK

                    '---------------check column
                    _ClsDataBase._StrSql = "Select " & ClsTbXLawData.Get_ColumnName(_ClsTbXLawData.Columns(I).ColumnName) & " From Tb97"
                    ' This probe decides, on the next line, between altering an existing column
                    ' and adding a missing one. Its result is then replaced by the alter's own
                    ' result.
                    _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' Inside this branch the type is always Network or Local_SqlExperss, so the
                    ' inner IIf yields " Add ". A missing column therefore produces " Alter Table
                    ' Tb97 Add " plus the mapped name plus " varbinary(max)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb97" + IIf(_blnOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXLawData.Get_ColumnName(_ClsTbXLawData.Columns(I).ColumnName)

                    Select Case _ClsTbXLawData.Columns(I).ColumnName
                        Case "ID_TbXLaw"
                            _ClsDataBase._StrSql &= " numeric(" & ClsTbXLawData.GetMaxLength(_ClsTbXLawData.Columns(I).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            ' The data class column's DataType is never consulted. Every non-key
                            ' column, existing or new, becomes nullable varbinary(max).
                            _ClsDataBase._StrSql &= " varbinary(max)  Null "
                    End Select

                    ' The lowercased comparison skips the key column whatever its case, so it is
                    ' never altered or added. _blnOK then keeps the probe result, and a key column
                    ' missing from Tb97 ends the loop with False.
                    If _ClsTbXLawData.Columns(I).ColumnName.ToLower <> "ID_TbXLaw".ToLower Then
                        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' A failure shows one message box, and the loop condition stops processing
                    ' before the next column.
                    If _blnOK = False Then MsgBox("خطا در به روزرسانی نوع قانون صندوق بازنشستگی کشوری") '---------------ERROR 
                    I += 1
                End While
            Else
                ' Local, Transfer, Calrorio_Send and Calrorio_Receive take this branch, with typed
                ' columns instead of varbinary(max).
                While I < _ClsTbXLawData.Columns.Count And _blnOK
                    '---------------check column
                    _ClsDataBase._StrSql = "Select " & ClsTbXLawData.Get_ColumnName(_ClsTbXLawData.Columns(I).ColumnName) & " From Tb97"
                    _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' The outer If already excluded Network and Local_SqlExperss, so the inner IIf
                    ' always yields " Add Column ". For example, a missing Text_TbXLaw on a Local
                    ' database gives " Alter Table Tb97 Add Column " plus its mapped name plus "
                    ' nvarchar(4000)  Null ".
                    _ClsDataBase._StrSql = " Alter Table Tb97" + IIf(_blnOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXLawData.Get_ColumnName(_ClsTbXLawData.Columns(I).ColumnName)

                    ' Columns here are made nullable, unlike the not Null data columns of the
                    ' create statement. An existing column that is re-altered therefore loses its
                    ' not Null constraint.
                    Select Case _ClsTbXLawData.Columns(I).ColumnName
                        Case "ID_TbXLaw"
                            _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        Case "Text_TbXLaw"
                            _ClsDataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXLaw"
                            _ClsDataBase._StrSql &= " numeric(18,0)  Null "
                    End Select

                    ' The key column is skipped as in the varbinary branch. Its identity clause is
                    ' never sent.
                    If _ClsTbXLawData.Columns(I).ColumnName.ToLower <> "ID_TbXLaw".ToLower Then
                        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    If _blnOK = False Then MsgBox("خطا در به روزرسانی نوع قانون صندوق بازنشستگی کشوری") '---------------ERROR 
                    I += 1
                End While
            End If
        End If

        ' With Calrorio_Send, after a successful drop the probe fails, so this is normally the
        ' create statement's result.
        Return _blnOK
    End Function

    ''' <summary>
    ''' Follows the same steps as _Alter_ClsTbXLawData, applied to Tb98 and ClsTbXMadrakData, whose
    ''' table has four data columns after the key.
    ''' </summary>
    Public Function _Alter_ClsTbXMadrakData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _blnOK As Boolean
        Dim _ClsTbXMadrakData As New ClsTbXMadrakData()
        Dim _ClsDataBase As New ClsDataBase()


        '--IF Calrorio_Send Drop
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            ' As with Tb97, Calrorio_Send always rebuilds Tb98 empty, and the drop result is
            ' discarded.
            _ClsDataBase._StrSql = "Drop Table Tb98"
            _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        '---------------CHACK TABLE
        _ClsDataBase._StrSql = "Select * From Tb98"
        ' The type was resolved just above, so the IIf passes _Var_Type_DataBase through.
        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        If _blnOK = False Then
            '---------------CREATE TABLE 
            _ClsDataBase._StrSql = " create Table Tb98 ( "

            ' Network and Local_SqlExperss use numeric(18,0) for the identity key; Local, Transfer
            ' and both Calrorio types use bigint.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col2053 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql &= "Col2053 bigint identity(1,1) primary key,"
            End Select

            ' Elsewhere the data columns are Col2054 and Col2057 as numeric(18,0) and Col2055 and
            ' Col2056 as nvarchar(4000), all not Null.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql &= "Col2054 varbinary(max) not Null,"
                _ClsDataBase._StrSql &= "Col2055 varbinary(max) not Null,"
                _ClsDataBase._StrSql &= "Col2056 varbinary(max) not Null,"
                _ClsDataBase._StrSql &= "Col2057 varbinary(max) not NULL ) "
            Else
                _ClsDataBase._StrSql &= "Col2054 numeric(18,0) not Null,"
                _ClsDataBase._StrSql &= "Col2055 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql &= "Col2056 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql &= "Col2057 numeric(18,0) not NULL)"
            End If

            ' A failed create returns False without any message box, unlike a failure inside the
            ' column loops.
            _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            Dim I As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Columns are handled in the order of ClsTbXMadrakData.Columns. A later column is
                ' touched only if every earlier one succeeded.
                While I < _ClsTbXMadrakData.Columns.Count And _blnOK

                    '---------------check column
                    _ClsDataBase._StrSql = "Select " & ClsTbXMadrakData.Get_ColumnName(_ClsTbXMadrakData.Columns(I).ColumnName) & " From Tb98"
                    ' A probe that fails here turns the statement built next into an Add rather
                    ' than an Alter Column.
                    _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' An existing column gets Alter Column, which converts it to nullable
                    ' varbinary(max) regardless of its current type.
                    _ClsDataBase._StrSql = " Alter Table Tb98" + IIf(_blnOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXMadrakData.Get_ColumnName(_ClsTbXMadrakData.Columns(I).ColumnName)

                    Select Case _ClsTbXMadrakData.Columns(I).ColumnName
                        Case "ID_TbXMadrak"
                            _ClsDataBase._StrSql &= " numeric(" & ClsTbXMadrakData.GetMaxLength(_ClsTbXMadrakData.Columns(I).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max)  Null "
                    End Select

                    ' Only non-key columns execute their statement. For the key column, _blnOK
                    ' stays as its probe result.
                    If _ClsTbXMadrakData.Columns(I).ColumnName.ToLower <> "ID_TbXMadrak".ToLower Then
                        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' Network and Local_SqlExperss failures reach this message box, which shows
                    ' once before the loop exits.
                    If _blnOK = False Then MsgBox("خطا در به روزرسانی نوع مدرک تحصیلی صندوق بازنشستگی کشوری") '---------------ERROR 
                    I += 1
                End While
            Else
                ' This branch covers the non-varbinary types; its statements use " Add Column "
                ' for missing columns.
                While I < _ClsTbXMadrakData.Columns.Count And _blnOK

                    '---------------check column
                    _ClsDataBase._StrSql = "Select " & ClsTbXMadrakData.Get_ColumnName(_ClsTbXMadrakData.Columns(I).ColumnName) & " From Tb98"
                    _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    _ClsDataBase._StrSql = " Alter Table Tb98" + IIf(_blnOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXMadrakData.Get_ColumnName(_ClsTbXMadrakData.Columns(I).ColumnName)

                    ' Text and Index become nvarchar(4000), while Code and Need become
                    ' numeric(18,0), all nullable.
                    Select Case _ClsTbXMadrakData.Columns(I).ColumnName
                        Case "ID_TbXMadrak"
                            _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        Case "Text_TbXMadrak", "Index_TbXMadrak"
                            _ClsDataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXMadrak", "Need_TbXMadrak"
                            _ClsDataBase._StrSql &= " numeric(18,0)  Null "
                    End Select

                    If _ClsTbXMadrakData.Columns(I).ColumnName.ToLower <> "ID_TbXMadrak".ToLower Then
                        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' As in the branch above, the message shows once and the loop condition ends
                    ' processing.
                    If _blnOK = False Then MsgBox("خطا در به روزرسانی نوع مدرک تحصیلی صندوق بازنشستگی کشوری") '---------------ERROR 
                    I += 1
                End While
            End If
        End If

        ' Returns True only if the create succeeded or every visited column step returned True.
        Return _blnOK
    End Function

    ''' <summary>
    ''' Follows the same steps for Tb99 and ClsTbXMadrakExtraData, whose table has three data
    ''' columns after the key.
    ''' </summary>
    Public Function _Alter_ClsTbXMadrakExtraData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _blnOK As Boolean
        Dim _ClsTbXMadrakExtraData As New ClsTbXMadrakExtraData()
        Dim _ClsDataBase As New ClsDataBase()


        '--IF Calrorio_Send Drop
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            ' Calrorio_Send always rebuilds Tb99 empty, and the drop result is discarded.
            _ClsDataBase._StrSql = "Drop Table Tb99"
            _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        ' After this, the IIf arguments in the calls below always pass _Var_Type_DataBase unless
        ' the current database type is None.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        '---------------CHACK TABLE
        _ClsDataBase._StrSql = "Select * From Tb99"
        ' A False probe leads to creating Tb99 from scratch, without touching individual columns.
        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        If _blnOK = False Then
            '---------------CREATE TABLE 
            _ClsDataBase._StrSql = " create Table Tb99 ( "

            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col2058 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                    _ClsDataBase._StrSql &= "Col2058 bigint identity(1,1) primary key,"
            End Select

            ' Network and Local_SqlExperss make Col2059 to Col2061 varbinary(max). Other types use
            ' numeric(18,0) for Col2059 and nvarchar(4000) for Col2060 and Col2061.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _ClsDataBase._StrSql &= "Col2059 varbinary(max) not Null,"
                _ClsDataBase._StrSql &= "Col2060 varbinary(max) not Null,"
                _ClsDataBase._StrSql &= "Col2061 varbinary(max) not Null) "
            Else
                _ClsDataBase._StrSql &= "Col2059 numeric(18,0) not Null,"
                _ClsDataBase._StrSql &= "Col2060 nvarchar(4000) not Null,"
                _ClsDataBase._StrSql &= "Col2061 nvarchar(4000) not Null)"
            End If

            ' This create result is returned directly. The column loop is skipped.
            _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            Dim I As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The loop starts with _blnOK True from the table probe and ends at the first
                ' False.
                While I < _ClsTbXMadrakExtraData.Columns.Count And _blnOK

                    '---------------check column
                    _ClsDataBase._StrSql = "Select " & ClsTbXMadrakExtraData.Get_ColumnName(_ClsTbXMadrakExtraData.Columns(I).ColumnName) & " From Tb99"
                    _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' Inside this branch the inner IIf always yields " Add ", the form used for
                    ' Network and Local_SqlExperss.
                    _ClsDataBase._StrSql = " Alter Table Tb99" + IIf(_blnOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXMadrakExtraData.Get_ColumnName(_ClsTbXMadrakExtraData.Columns(I).ColumnName)

                    Select Case _ClsTbXMadrakExtraData.Columns(I).ColumnName
                        Case "ID_TbXMadrakExtra"
                            ' The key column's clause is assembled but is filtered out before
                            ' execution by the name check below.
                            _ClsDataBase._StrSql &= " numeric(" & ClsTbXMadrakExtraData.GetMaxLength(_ClsTbXMadrakExtraData.Columns(I).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max)  Null "
                    End Select

                    ' Comparing lowercased names means a key column named in any case is still
                    ' skipped.
                    If _ClsTbXMadrakExtraData.Columns(I).ColumnName.ToLower <> "ID_TbXMadrakExtra".ToLower Then
                        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' Failure text differs per table so the user can tell which of the three steps
                    ' failed.
                    If _blnOK = False Then MsgBox("خطا در به روزرسانی سطح مدرک تحصیلی صندوق بازنشستگی کشوری") '---------------ERROR 
                    I += 1
                End While
            Else
                ' Local, Transfer and the Calrorio types use typed nullable columns here.
                While I < _ClsTbXMadrakExtraData.Columns.Count And _blnOK
                    '---------------check column
                    _ClsDataBase._StrSql = "Select " & ClsTbXMadrakExtraData.Get_ColumnName(_ClsTbXMadrakExtraData.Columns(I).ColumnName) & " From Tb99"
                    _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' The inner IIf cannot pick " Add " in this branch, because Network and
                    ' Local_SqlExperss were excluded above.
                    _ClsDataBase._StrSql = " Alter Table Tb99" + IIf(_blnOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXMadrakExtraData.Get_ColumnName(_ClsTbXMadrakExtraData.Columns(I).ColumnName)

                    Select Case _ClsTbXMadrakExtraData.Columns(I).ColumnName
                        Case "ID_TbXMadrakExtra"
                            _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        ' Text and Index become nvarchar(4000), and Code becomes numeric(18,0),
                        ' all nullable.
                        Case "Text_TbXMadrakExtra", "Index_TbXMadrakExtra"
                            _ClsDataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXMadrakExtra"
                            _ClsDataBase._StrSql &= " numeric(18,0)  Null "
                    End Select


                    If _ClsTbXMadrakExtraData.Columns(I).ColumnName.ToLower <> "ID_TbXMadrakExtra".ToLower Then
                        _blnOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If

                    ' A failed alter or add ends the loop after this message. Columns later in the
                    ' list are left as they were.
                    If _blnOK = False Then MsgBox("خطا در به روزرسانی سطح مدرک تحصیلی صندوق بازنشستگی کشوری") '---------------ERROR 
                    I += 1
                End While
            End If
        End If

        ' The caller gets True only when the table was created, or when every visited column step
        ' succeeded.
        Return _blnOK
    End Function

End Class
