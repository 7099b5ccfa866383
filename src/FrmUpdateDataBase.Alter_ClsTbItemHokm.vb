' Brings table Tb35 into line with the columns of ClsTbItemHokm on a chosen database type and
' path. It creates the table when a probe query on it fails, and otherwise adds or alters each
' column in turn. On Network and Local_SqlExperss the non-key columns are kept as varbinary(max).
' If their schema still shows other types, a Temp_Tb35 with numeric and text types is created and
' the rebuild is handed to _Modify_Table. Other database types use numeric and nvarchar columns
' directly. Every statement goes through one ClsDataBase instance: _StrSql is set before each
' _ExecuteDatabase or _ReadData call, and the Boolean result decides the next step.
Imports misarel.ClsGlobal

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Initilaize"
#Region "Varible"

#End Region

#End Region

#Region "Update DataBase"

    ''' <summary>
    ''' Returns True when Tb35 ends up in the expected layout. Both parameters are optional: None
    ''' falls back to _Current_DataBase, and the path is passed unchanged to every ClsDataBase call.
    ''' </summary>
    Public Function _Alter_ClsTbItemHokm(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' _Objhokm is used only for its Columns collection, which sets the names and the order of
        ' the columns checked in both update loops.
        Dim _Objhokm As New ClsTbItemHokm
        Dim Cnt As New ClsDataBase
        ' A select over the whole table serves as an existence test. A failed query is read as a
        ' missing table and leads to a Create Table attempt below.
        Cnt._StrSql = "Select * From Tb35"
        Dim _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Tests the parameter, with None already resolved to _Current_DataBase above.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            If Not _Mysucsess Then
                Cnt._StrSql = "Create Table Tb35("
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        Cnt._StrSql &= "Col372 numeric(18,0) identity(1,1) primary key,"
                        Cnt._StrSql &= "Col038 varbinary(max) null,"

                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        Cnt._StrSql &= "Col372 Bigint identity(1,1) primary key,"
                        Cnt._StrSql &= "Col038 Numeric(18,0) null,"

                    Case _TypeDataBase.Send
                        Cnt._StrSql &= "Col038 bigint identity(1,1) primary key,"
                        Cnt._StrSql &= "Col372 bigint,"


                End Select
                Cnt._StrSql &= "Col367 varbinary(max) Null,"
                Cnt._StrSql &= "Col369 varbinary(max) Null,"
                Cnt._StrSql &= "Col370 varbinary(max) Null,"
                Cnt._StrSql &= "Col973 varbinary(max) Null,"
                Cnt._StrSql &= "Col974 varbinary(max) Null,"
                Cnt._StrSql &= "Col368 varbinary(max) Null,"
                Cnt._StrSql &= "Col972 varbinary(max) Null,"
                Cnt._StrSql &= "Col371 varbinary(max) Null )"
                ' The Create Table result replaces the probe result and becomes the return value;
                ' no column loop runs after a fresh create.
                _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Reads the schema of the database named misarele plus _CurrentMantaghe through
                ' the type and path passed. The key Col372 is left out of the check.
                Cnt._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                Cnt._StrSql &= " where TABLE_NAME ='Tb35'"
                Cnt._StrSql &= " and COLUMN_NAME <>'Col372'"
                Dim _TblSchem As New DataTable("Tb35")
                Cnt._ReadData(_TblSchem, _Var_Type_DataBase, _strPath, False)
                ' The filter keeps only columns whose DATA_TYPE is not varbinary. For example, if
                ' Col367 were still numeric, Count would be 1 and the table would be rebuilt
                ' instead of altered column by column.
                Dim dv_Schem = New DataView
                dv_Schem.Table = _TblSchem
                dv_Schem.RowFilter = "DATA_TYPE<>'varbinary'"
                If dv_Schem.Count <> 0 Then
                    Cnt._StrSql = " create Table Temp_Tb35 ( "
                    Cnt._StrSql &= "Col372 numeric(18,0) ,"
                    Cnt._StrSql &= "Col038 numeric(18,0) null,"
                    Cnt._StrSql &= "Col367 Numeric(18,0) null,"
                    Cnt._StrSql &= "Col369 Numeric(18,0) null,"
                    Cnt._StrSql &= "Col370 numeric(18,0) null,"
                    Cnt._StrSql &= "Col973 numeric(18,11) Null,"
                    Cnt._StrSql &= "Col974 numeric(18,11) Null,"
                    Cnt._StrSql &= "Col368 nvarchar(4000) null,"
                    Cnt._StrSql &= "Col972 nvarchar(4000) null,"
                    Cnt._StrSql &= "Col371 Numeric(18,0) null   )"
                    ' AndAlso runs _Modify_Table only after Temp_Tb35 was created. Returning here
                    ' skips the message box at the end, so a failure on this path is not reported
                    ' by this method. dv_Schem.Table is the whole schema read above, not only the
                    ' filtered rows.
                    Return Cnt._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb35", "Col372", dv_Schem.Table, Nothing, _Var_Type_DataBase, _strPath)
                Else
                    Dim j As Integer = 0
                    ' Walks the columns in order and stops at the first failure: both the And in
                    ' the condition and the Exit While below end the loop once _Mysucsess is
                    ' False.
                    While j < _Objhokm.Columns.Count And _Mysucsess

                        ' Probing one column, under the name given by ClsTbItemHokm._ColumnName,
                        ' tells whether it already exists. That result picks between alter Column
                        ' and Add on the next line.
                        Cnt._StrSql = "Select " & ClsTbItemHokm._ColumnName(_Objhokm.Columns(j).ColumnName) & " From Tb35"
                        _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' SQL Server types use Add, other types use Add Column. For example, a
                        ' missing column on Network gives " Alter Table Tb35 Add " followed by the
                        ' mapped name.
                        Cnt._StrSql = " Alter Table Tb35" + IIf(_Mysucsess, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbItemHokm._ColumnName(_Objhokm.Columns(j).ColumnName)
                        Select Case _Objhokm.Columns(j).ColumnName
                            Case "ID_TbItemHokm"
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        Cnt._StrSql &= " numeric(18,0) identity(1,1) primary key "

                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        Cnt._StrSql &= " Bigint identity(1,1) primary key "

                                    Case _TypeDataBase.Send
                                        Cnt._StrSql &= " bigint "

                                End Select
                            Case Else
                                ' On this path every column except the key is stored as nullable
                                ' varbinary(max), matching the varbinary check made above.
                                Cnt._StrSql &= " varbinary(max) NULL  "
                        End Select
                        ' The key column ID_TbItemHokm is never altered here. It is only added,
                        ' through the ElseIf, when its probe failed. When its probe succeeded
                        ' nothing runs and _Mysucsess stays True.
                        If _Objhokm.Columns(j).ColumnName.ToLower <> "ID_TbItemHokm".ToLower And
                        (_Var_Type_DataBase <> _TypeDataBase.Receive Or (_Var_Type_DataBase = _TypeDataBase.Receive And _Objhokm.Columns(j).ColumnName.ToLower <> "ID_TbItemHokm_Transfer".ToLower)) Then
                            _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ElseIf Not _Mysucsess And _Objhokm.Columns(j).ColumnName.ToLower = "ID_TbItemHokm".ToLower Then
                            _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                        ' A failed add or alter stops the loop, so later columns keep their
                        ' current definition.
                        If Not _Mysucsess Then
                            Exit While
                        End If

                        j += 1
                    End While
                End If
            End If

        Else
            ' Covers Local, Transfer, Send, Receive and any other type. A missing table is created
            ' with numeric and nvarchar columns, the same types Temp_Tb35 uses above.
            If Not _Mysucsess Then
                Cnt._StrSql = "Create Table Tb35("
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        Cnt._StrSql &= "Col372 numeric(18,0) identity(1,1) primary key,"
                        Cnt._StrSql &= "Col038 varbinary(max) null,"

                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        Cnt._StrSql &= "Col372 Bigint identity(1,1) primary key,"
                        Cnt._StrSql &= "Col038 Numeric(18,0) null,"

                    Case _TypeDataBase.Send, _TypeDataBase.Receive
                        ' For Send and Receive, Col038 is the identity key and Col372 a plain
                        ' bigint, the reverse of the other types.
                        Cnt._StrSql &= "Col038 bigint identity(1,1) primary key,"
                        Cnt._StrSql &= "Col372 bigint,"


                End Select
                Cnt._StrSql &= "Col367 Numeric(18,0) null,"
                Cnt._StrSql &= "Col369 Numeric(18,0) null,"
                Cnt._StrSql &= "Col370 numeric(18,0) null,"
                Cnt._StrSql &= "Col973 numeric(18,11) Null,"
                Cnt._StrSql &= "Col974 numeric(18,11) Null,"
                Cnt._StrSql &= "Col368 nvarchar(4000) null,"
                Cnt._StrSql &= "Col972 nvarchar(4000) null,"
                Cnt._StrSql &= "Col371 Numeric(18,0) null   )"
                _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim j As Integer = 0
                ' Same probe, then add-or-alter loop as in the SQL Server branch, but each column
                ' gets its own numeric or text type instead of varbinary(max).
                While j < _Objhokm.Columns.Count And _Mysucsess

                    Cnt._StrSql = "Select " & ClsTbItemHokm._ColumnName(_Objhokm.Columns(j).ColumnName) & " From Tb35"
                    _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    Cnt._StrSql = " Alter Table Tb35" + IIf(_Mysucsess, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbItemHokm._ColumnName(_Objhokm.Columns(j).ColumnName)
                    ' Each property name of ClsTbItemHokm is matched to its SQL type. The key is
                    ' an identity primary key on Network, Local_SqlExperss, Local and Transfer,
                    ' and a plain bigint on Send and Receive.
                    Select Case _Objhokm.Columns(j).ColumnName
                        Case "CodePardakht"
                            Cnt._StrSql &= " Numeric(18,0) null "
                        Case "FiNew", "FiOld"
                            Cnt._StrSql &= " Numeric(18,0) null "
                        Case "ScoreNew", "ScoreOld"
                            Cnt._StrSql &= " numeric(18,11) NULL "
                        Case "Id_TbHokm"
                            Cnt._StrSql &= " Numeric(18,0) null "
                        Case "ID_TbItemHokm_Transfer"
                            Cnt._StrSql &= " Numeric(18,0) null "
                        Case "ID_TbItemHokm"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    Cnt._StrSql &= " numeric(18,0) identity(1,1) primary key "

                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    Cnt._StrSql &= " Bigint identity(1,1) primary key "

                                Case _TypeDataBase.Send, _TypeDataBase.Receive
                                    Cnt._StrSql &= " bigint "

                            End Select
                        Case "SharhePardakht", "Sharh_TbItemHokm"
                            Cnt._StrSql &= " nvarchar(4000) null "
                    End Select
                    ' Besides the key, Receive also skips ID_TbItemHokm_Transfer. If that column
                    ' is missing on Receive, its failed probe leaves _Mysucsess False with nothing
                    ' executed, so the loop ends and the message below is shown. If it exists, the
                    ' loop simply moves on.
                    If _Objhokm.Columns(j).ColumnName.ToLower <> "ID_TbItemHokm".ToLower And
                       (_Var_Type_DataBase <> _TypeDataBase.Receive Or (_Var_Type_DataBase = _TypeDataBase.Receive And _Objhokm.Columns(j).ColumnName.ToLower <> "ID_TbItemHokm_Transfer".ToLower)) Then
                        _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not _Mysucsess And _Objhokm.Columns(j).ColumnName.ToLower = "ID_TbItemHokm".ToLower Then
                        _Mysucsess = Cnt._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _Mysucsess Then
                        Exit While
                    End If

                    j += 1
                End While
            End If
        End If
        ' Also reports a failed Create Table, and a failure inside a loop, once.
        If Not _Mysucsess Then
            ' The message box appears once per call, whichever create, probe or statement left
            ' _Mysucsess False.
            MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی")
        End If
        ' True only when the last create, probe, add or alter that ran in the chosen branch
        ' succeeded.
        Return _Mysucsess
    End Function

#End Region
End Class
