' Brings three tables, Tb109, Tb110 and Tb111, into line with the column sets of ClsTbXSortData,
' ClsTbXStateData and ClsTbXUNITSData on the chosen database type. Each method takes the same
' path. For Calrorio_Send it first drops the table, then it probes the table with a Select. A
' failed probe leads to a CREATE TABLE, and a successful one leads to a loop that probes each
' column and issues ALTER COLUMN or ADD. Network and Local_SqlExperss store non-key columns as
' varbinary(max) with a numeric key, while the other types use typed columns with a bigint key.
' All SQL goes through one ClsDataBase instance per call, whose _StrSql is set before each
' _ExecuteDatabase, and the Boolean result of the last statement run is returned.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Build tbxSort Data"

    ''' <summary>
    ''' Returns True when Tb109 was created, or when every column step that ran succeeded. An
    ''' omitted type falls back to _Current_DataBase, and _strPath is passed unchanged to every
    ''' _ExecuteDatabase call.
    ''' </summary>
    Public Function _Alter_ClsTbXSortData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Status As Boolean
        Dim _clsData As ClsDataBase
        ' Used only for its Columns collection, which sets which columns the update loop checks;
        ' Get_ColumnName and GetMaxLength are called on the class itself.
        Dim _ClsTbXSortData As New ClsTbXSortData
        _clsData = New ClsDataBase

        ' For Calrorio_Send the table is always rebuilt. After the drop, the probe below fails and the
        ' create path runs. The drop's own result is overwritten, so dropping a missing table does
        ' not stop the method.
        If (_Var_Type_DataBase = _TypeDataBase.Calrorio_Send) Then

            _clsData._StrSql = "Drop Table Tb109"
            ' The IIf here resolves to Calrorio_Send, because that is the only type that enters
            ' this block.
            _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

        End If


        ' The None default is resolved only here, after the drop block. From this point the IIf
        ' repeated in each call matters only if _Current_DataBase is itself None.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' This is the existence probe. A False result is read as the table being absent and sends
        ' control to the create branch, while True leads to the column-by-column update.
        _clsData._StrSql = "Select * From Tb109"
        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

        If (_Status = False) Then

            _clsData._StrSql = " create Table Tb109 ( "

            ' Network and Local_SqlExperss get a numeric(18,0) key; Local, Transfer and the Calrorio
            ' types get bigint.
            Select Case (_Var_Type_DataBase)
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    _clsData._StrSql &= "Col2100 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive
                    _clsData._StrSql &= "Col2100 bigint identity(1,1) primary key,"
            End Select

            ' For these two types the non-key columns are varbinary(max). For example, Network
            ' builds "create Table Tb109 ( Col2100 numeric(18,0) identity(1,1) primary key,Col2101
            ' varbinary(max) not Null,Col2102 varbinary(max) not Null )".
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _clsData._StrSql &= "Col2101 varbinary(max) not Null,"
                _clsData._StrSql &= "Col2102 varbinary(max) not Null ) "
            Else
                ' The other types get typed columns: a numeric(18,0) column followed by an
                ' nvarchar(4000) column, both not null.
                _clsData._StrSql &= "Col2101 numeric(18,0) not Null,"
                _clsData._StrSql &= "Col2102 nvarchar(4000) not Null)"
            End If

            ' The create result becomes the return value directly. The column loop does not run
            ' after a create, and a failed create shows no message.
            _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

        Else

            ' Inx walks the Columns collection by position. The loop starts with _Status True,
            ' because reaching this branch means the table probe succeeded.
            Dim Inx As Integer = 0

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' _Status is part of the While condition, so the first failing step ends the loop
                ' and later columns are left untouched.
                While (Inx < _ClsTbXSortData.Columns.Count And _Status = True)

                    ' This is the column probe. Selecting just this column fails when it is
                    ' missing, and that failure switches the next statement from ALTER COLUMN to
                    ' ADD.
                    _clsData._StrSql = "Select " & ClsTbXSortData.Get_ColumnName(_ClsTbXSortData.Columns.Item(Inx).ColumnName) & " From Tb109"
                    _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' This branch is entered only for Network and Local_SqlExperss, so the inner
                    ' IIf always yields " Add ". For a missing column X the result is " Alter
                    ' Table Tb109 Add X varbinary(max)  Null ".
                    _clsData._StrSql = " Alter Table Tb109" + IIf(_Status = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXSortData.Get_ColumnName(_ClsTbXSortData.Columns.Item(Inx).ColumnName)

                    Select Case (_ClsTbXSortData.Columns.Item(Inx).ColumnName)

                        Case "ID_TbXSort"
                            ' The key column's precision comes from GetMaxLength; for example, a
                            ' value of 18 gives numeric(18,0). This text is built but never
                            ' executed, because the key column is skipped below.
                            _clsData._StrSql &= " numeric(" & ClsTbXSortData.GetMaxLength(_ClsTbXSortData.Columns.Item(Inx).ColumnName) & ",0) identity(1,1) primary key "

                        Case Else
                            _clsData._StrSql &= " varbinary(max)  Null "

                    End Select

                    ' The key column is never altered or added, so its probe result stays in
                    ' _Status. If that probe fails, the message below appears and the loop ends.
                    If _ClsTbXSortData.Columns.Item(Inx).ColumnName.ToLower() <> "ID_TbXSort".ToLower() Then
                        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    ' A failed step shows this message once. Because the While condition checks
                    ' _Status, the same failure also ends the loop and is returned to the caller.
                    If _Status = False Then
                        MsgBox("خطا در به روزرسانی مرتب سازی صندوق بازنشستگی کشوری")
                    End If

                    Inx += 1

                End While

            Else

                ' This loop does the same work for Local, Transfer and the Calrorio types, using
                ' typed nullable columns instead of varbinary(max).
                While (Inx < _ClsTbXSortData.Columns.Count And _Status = True)

                    _clsData._StrSql = "Select " & ClsTbXSortData.Get_ColumnName(_ClsTbXSortData.Columns.Item(Inx).ColumnName) & " From Tb109"
                    _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Network and Local_SqlExperss never reach this branch, so a missing column is
                    ' added with " Add Column ". For example: " Alter Table Tb109 Add Column X
                    ' nvarchar(4000)  Null ".
                    _clsData._StrSql = " Alter Table Tb109" + IIf(_Status = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXSortData.Get_ColumnName(_ClsTbXSortData.Columns.Item(Inx).ColumnName)

                    ' Text columns map to nvarchar(4000) and code columns to numeric(18,0), the
                    ' same two data types the create branch uses for these database types.
                    Select Case (_ClsTbXSortData.Columns.Item(Inx).ColumnName)

                        Case "ID_TbXSort"
                            _clsData._StrSql &= " bigint identity(1,1) primary key "

                        Case "Text_TbXSort"
                            _clsData._StrSql &= " nvarchar(4000)  Null "

                        Case "Code_TbXSort"
                            _clsData._StrSql &= " numeric(18,0)  Null "


                    End Select

                    ' As in the branch above, the key column is skipped, so only its probe result
                    ' affects _Status.
                    If _ClsTbXSortData.Columns.Item(Inx).ColumnName.ToLower() <> "ID_TbXSort".ToLower() Then
                        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If _Status = False Then
                        MsgBox("خطا در به روزرسانی مرتب سازی صندوق بازنشستگی کشوری")
                    End If

                    Inx += 1

                End While

            End If
        End If

        ' Returns the result of the last statement executed: the create, the last column step, or
        ' the table probe when the column list is empty.
        Return _Status

    End Function
#End Region

#Region "Build TbXState Data"

    ''' <summary>
    ''' Uses the same pattern as _Alter_ClsTbXSortData, applied to Tb110 and the columns of
    ''' ClsTbXStateData. The created table has three non-key columns.
    ''' </summary>
    Public Function _Alter_ClsTbXStateData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Status As Boolean
        Dim _clsData As ClsDataBase
        Dim _ClsTbXStateData As New ClsTbXStateData
        _clsData = New ClsDataBase


        ' As for Tb109, Calrorio_Send always drops and recreates the table, and the drop's result is
        ' overwritten by the probe.
        If (_Var_Type_DataBase = _TypeDataBase.Calrorio_Send) Then

            _clsData._StrSql = "Drop Table Tb110"
            ' Only Calrorio_Send reaches this line, so passing it directly matches the IIf form used
            ' elsewhere.
            _Status = _clsData._ExecuteDatabase(_TypeDataBase.Calrorio_Send, _strPath, False)

        End If

        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        _clsData._StrSql = "Select * From Tb110"
        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

        If (_Status = False) Then

            _clsData._StrSql = " create Table Tb110 ( "

            Select Case (_Var_Type_DataBase)
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    _clsData._StrSql &= "Col2103 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive
                    _clsData._StrSql &= "Col2103 bigint identity(1,1) primary key,"
            End Select

            ' Network and Local_SqlExperss get three varbinary(max) columns, Col2104 to Col2106.
            ' The other types get one numeric(18,0) column and then two nvarchar(4000) columns.
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _clsData._StrSql &= "Col2104 varbinary(max) not Null,"
                _clsData._StrSql &= "Col2105 varbinary(max) not Null,"
                _clsData._StrSql &= "Col2106 varbinary(max) not Null) "
            Else
                _clsData._StrSql &= "Col2104 numeric(18,0) not Null,"
                _clsData._StrSql &= "Col2105 nvarchar(4000) not Null,"
                _clsData._StrSql &= "Col2106 nvarchar(4000) not Null)"
            End If

            ' As for Tb109, the create result is returned as is, and a failure here shows no
            ' message.
            _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)


        Else

            Dim Inx As Integer = 0

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' Existing Tb110 columns are altered to varbinary(max) Null and missing ones are
                ' added with that type. The loop ends at the first failure.
                While (Inx < _ClsTbXStateData.Columns.Count And _Status = True)

                    _clsData._StrSql = "Select " & ClsTbXStateData.Get_ColumnName(_ClsTbXStateData.Columns.Item(Inx).ColumnName) & " From Tb110"
                    _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _clsData._StrSql = " Alter Table Tb110" + IIf(_Status = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXStateData.Get_ColumnName(_ClsTbXStateData.Columns.Item(Inx).ColumnName)

                    Select Case (_ClsTbXStateData.Columns.Item(Inx).ColumnName)

                        Case "ID_TbXState"
                            _clsData._StrSql &= " numeric(" & ClsTbXStateData.GetMaxLength(_ClsTbXStateData.Columns.Item(Inx).ColumnName) & ",0) identity(1,1) primary key "

                        Case Else
                            _clsData._StrSql &= " varbinary(max)  Null "

                    End Select

                    ' Only non-key columns are sent to the database; for ID_TbXState, only its
                    ' probe result counts.
                    If _ClsTbXStateData.Columns.Item(Inx).ColumnName.ToLower() <> "ID_TbXState".ToLower() Then
                        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If _Status = False Then
                        MsgBox("خطا در به روزرسانی وضعیت استخدامی صندوق بازنشستگی کشوری")
                    End If

                    Inx += 1

                End While


            Else

                While (Inx < _ClsTbXStateData.Columns.Count And _Status = True)

                    _clsData._StrSql = "Select " & ClsTbXStateData.Get_ColumnName(_ClsTbXStateData.Columns.Item(Inx).ColumnName) & " From Tb110"
                    _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _clsData._StrSql = " Alter Table Tb110" + IIf(_Status = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXStateData.Get_ColumnName(_ClsTbXStateData.Columns.Item(Inx).ColumnName)

                    Select Case (_ClsTbXStateData.Columns.Item(Inx).ColumnName)

                        Case "ID_TbXState"
                            _clsData._StrSql &= " bigint identity(1,1) primary key "

                        ' Text_TbXState and Index_TbXState share nvarchar(4000). For example, a
                        ' missing index column gives " Alter Table Tb110 Add Column <name>
                        ' nvarchar(4000)  Null ".
                        Case "Text_TbXState", "Index_TbXState"
                            _clsData._StrSql &= " nvarchar(4000)  Null "

                        Case "Code_TbXState"
                            _clsData._StrSql &= " numeric(18,0)  Null "

                    End Select

                    If _ClsTbXStateData.Columns.Item(Inx).ColumnName.ToLower() <> "ID_TbXState".ToLower() Then
                        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If _Status = False Then
                        MsgBox("خطا در به روزرسانی وضعیت استخدامی صندوق بازنشستگی کشوری")
                    End If

                    Inx += 1

                End While

            End If
        End If


        ' True means either the create succeeded or every column step that ran succeeded.
        Return _Status

    End Function
#End Region

#Region "Build TbXUNITS Data"

    ''' <summary>
    ''' Uses the same pattern again, for Tb111 and the columns of ClsTbXUNITSData. On the typed
    ''' database types, the created table has a text column between two numeric columns.
    ''' </summary>
    Public Function _Alter_ClsTbXUNITSData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Status As Boolean
        Dim _clsData As ClsDataBase
        Dim _ClsTbXUNITSData As New ClsTbXUNITSData
        _clsData = New ClsDataBase


        ' Calrorio_Send always drops and recreates Tb111; the drop's result is overwritten by the
        ' probe.
        If (_Var_Type_DataBase = _TypeDataBase.Calrorio_Send) Then

            _clsData._StrSql = "Drop Table Tb111"
            _Status = _clsData._ExecuteDatabase(_TypeDataBase.Calrorio_Send, _strPath, False)

        End If

        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        _clsData._StrSql = "Select * From Tb111"
        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

        If (_Status = False) Then

            _clsData._StrSql = " create Table Tb111 ( "

            Select Case (_Var_Type_DataBase)
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    _clsData._StrSql &= "Col2107 numeric(18,0) identity(1,1) primary key,"
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive
                    _clsData._StrSql &= "Col2107 bigint identity(1,1) primary key,"
            End Select

            ' The non-key columns are Col2108 to Col2110. They are varbinary(max) for Network and
            ' Local_SqlExperss, and otherwise numeric(18,0), nvarchar(4000) and numeric(18,0).
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _clsData._StrSql &= "Col2108 varbinary(max) not Null,"
                _clsData._StrSql &= "Col2109 varbinary(max) not Null,"
                _clsData._StrSql &= "Col2110 varbinary(max) not Null) "
            Else
                _clsData._StrSql &= "Col2108 numeric(18,0) not Null,"
                _clsData._StrSql &= "Col2109 nvarchar(4000) not Null,"
                _clsData._StrSql &= "Col2110 numeric(18,0) not Null)"
            End If

            _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)


        Else

            Dim Inx As Integer = 0

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' Each Tb111 column is probed, then altered if it exists or added if it is
                ' missing, with varbinary(max) Null for every non-key column.
                While (Inx < _ClsTbXUNITSData.Columns.Count And _Status = True)

                    _clsData._StrSql = "Select " & ClsTbXUNITSData.Get_ColumnName(_ClsTbXUNITSData.Columns.Item(Inx).ColumnName) & " From Tb111"
                    _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _clsData._StrSql = " Alter Table Tb111" + IIf(_Status = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXUNITSData.Get_ColumnName(_ClsTbXUNITSData.Columns.Item(Inx).ColumnName)

                    Select Case (_ClsTbXUNITSData.Columns.Item(Inx).ColumnName)

                        Case "ID_TbXUNITS"
                            _clsData._StrSql &= " numeric(" & ClsTbXUNITSData.GetMaxLength(_ClsTbXUNITSData.Columns.Item(Inx).ColumnName) & ",0) identity(1,1) primary key "

                        Case Else
                            _clsData._StrSql &= " varbinary(max)  Null "

                    End Select

                    If _ClsTbXUNITSData.Columns.Item(Inx).ColumnName.ToLower() <> "ID_TbXUNITS".ToLower() Then
                        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If _Status = False Then
                        MsgBox("خطا در به روزرسانی سازمان های بیمه پرداز صندوق بازنشستگی کشوری")
                    End If

                    Inx += 1

                End While

            Else

                While (Inx < _ClsTbXUNITSData.Columns.Count And _Status = True)

                    _clsData._StrSql = "Select " & ClsTbXUNITSData.Get_ColumnName(_ClsTbXUNITSData.Columns.Item(Inx).ColumnName) & " From Tb111"
                    _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _clsData._StrSql = " Alter Table Tb111" + IIf(_Status = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbXUNITSData.Get_ColumnName(_ClsTbXUNITSData.Columns.Item(Inx).ColumnName)

                    Select Case (_ClsTbXUNITSData.Columns.Item(Inx).ColumnName)

                        Case "ID_TbXUNITS"
                            _clsData._StrSql &= " bigint identity(1,1) primary key "

                        Case "Text_TbXUNITS"
                            _clsData._StrSql &= " nvarchar(4000)  Null "

                        ' Code_TbXUNITS and Prov_TbXUNITS both become numeric(18,0) Null. For
                        ' example, a missing Prov column gives " Alter Table Tb111 Add Column
                        ' <name> numeric(18,0)  Null ".
                        Case "Code_TbXUNITS", "Prov_TbXUNITS"
                            _clsData._StrSql &= " numeric(18,0)  Null "

                    End Select

                    If _ClsTbXUNITSData.Columns.Item(Inx).ColumnName.ToLower() <> "ID_TbXUNITS".ToLower() Then
                        _Status = _clsData._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If _Status = False Then
                        MsgBox("خطا در به روزرسانی سازمان های بیمه پرداز صندوق بازنشستگی کشوری")
                    End If

                    Inx += 1

                End While

            End If
        End If


        ' The last executed statement decides the result. A failed create returns False with no
        ' message, while a failed column step has already shown its message.
        Return _Status

    End Function
#End Region

End Class
