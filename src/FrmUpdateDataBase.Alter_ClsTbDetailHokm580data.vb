' Brings table Tb05 into line with the columns of ClsTbDetailHokm580Data for one database type by
' creating, rebuilding or altering it. It first probes Tb05 and its key Col1502 with plain selects
' and treats a False result from ClsDataBase as a missing object. A table that lacks the key is
' dropped so that it is created again. Network and Local_SqlExperss databases get varbinary(max)
' data columns, and they go through Temp_Tb05 and _Modify_Table while any existing column still
' has another type; other database types get numeric columns. Every statement goes through one
' ClsDataBase instance: _StrSql is set and then executed, so the SQL text must be complete before
' each call.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the outcome of the last probe or statement that ran. A _Var_Type_DataBase left as
    ''' None means the current database, and _strPath is passed unchanged to every ClsDataBase call.
    ''' </summary>
    Public Function _Alter_ClsTbDetailHokm580data(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        Dim _Bln As Boolean
        ' _Cls is used only for its Columns list and its _ColumnName mapping; both loops walk
        ' those columns in order and build one ALTER statement per column.
        Dim _Cls As New ClsTbDetailHokm580Data
        ' One ClsDataBase instance carries all statements, and each step overwrites _StrSql before
        ' the next execute.
        Dim _Cls_DataBase As New ClsDataBase

        Dim _Dtb As System.Data.DataTable
        Dim _Dtv As System.Data.DataView

        ' mCounter walks the columns in the Network/Local_SqlExperss branch, and mCounter1 walks
        ' them in the branch for the other types.
        Dim mCounter, mCounter1 As Integer
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        ' A True result means Tb05 exists. False leaves _Bln False, so the table is created below.
        _Cls_DataBase._StrSql = "Select * From Tb05"
        _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        If _Bln = True Then
            ' The second probe checks the key column Col1502. A table without it is dropped
            ' instead of being altered column by column.
            _Cls_DataBase._StrSql = "select Col1502 from Tb05"
            _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            If _Bln = False Then
                _Cls_DataBase._StrSql = " Drop Table Tb05"
                _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                ' _Bln is forced False whatever the drop returned, so the create branch below
                ' always runs after a drop.
                _Bln = False
            End If
        End If
        ' None was resolved to the current database above, so this tests the resolved type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' _Bln is False when Tb05 was missing or has just been dropped, and True when it
            ' exists with Col1502.
            If _Bln = False Then
                _Cls_DataBase._StrSql = "Create Table Tb05("
                ' Only Network and Local_SqlExperss reach this point, so the first case supplies
                ' the key: a numeric identity Col1502 and a varbinary(max) Col1503.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls_DataBase._StrSql += "Col1502 numeric(18,0) identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1503 varbinary(max) null,"

                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_DataBase._StrSql += "Col1502 Bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1503 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls_DataBase._StrSql += "Col1503 bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1502 bigint,"

                End Select
                ' On these two server types the remaining data columns are varbinary(max), unlike
                ' the numeric types used for the other database types further down.
                _Cls_DataBase._StrSql += "Col1496 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col1497 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col1498 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col1499 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col1500 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col1501 varbinary(max) null,"
                _Cls_DataBase._StrSql += "Col1505 varbinary(max) null,"
                _Cls_DataBase._StrSql += "Col1504 varbinary(max) )"

                ' _Bln now holds the create result and carries it to the message check at the end.
                _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

            Else

                ' This reads the column types from the catalog named "misarele" plus the current
                ' region. The key Col1502 is excluded because it stays numeric.
                _Cls_DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Cls_DataBase._StrSql += " where TABLE_NAME ='Tb05'"
                _Cls_DataBase._StrSql += " and COLUMN_NAME <>'Col1502'"
                ' _Dtb receives one row per Tb05 column other than Col1502, holding its name and
                ' its SQL type name.
                _Dtb = New System.Data.DataTable("Tb05")
                _Cls_DataBase._ReadData(_Dtb, _Var_Type_DataBase, _strPath)
                _Dtv = New System.Data.DataView
                _Dtv.Table = _Dtb
                ' The filter keeps columns whose type is not varbinary, and any such row marks the
                ' older numeric layout. Example: if only Col1496 is reported as numeric, Count is
                ' 1 and the Temp_Tb05 path runs.
                _Dtv.RowFilter = "DATA_TYPE<>'varbinary'"
                If _Dtv.Count <> 0 Then
                    ' Temp_Tb05 has the numeric layout, with Col1502 as a plain numeric column
                    ' without identity.
                    _Cls_DataBase._StrSql = " create Table Temp_Tb05 ( "
                    _Cls_DataBase._StrSql += "Col1502 numeric(18,0) ,"
                    _Cls_DataBase._StrSql += "Col1503 numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col1496 Numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col1497 Numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col1498 numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col1499 numeric(18,11) Null,"
                    _Cls_DataBase._StrSql += "Col1500 numeric(18,11) Null,"
                    _Cls_DataBase._StrSql += "Col1501 Numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col1505 Numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col1504 Numeric(18,0)null )"
                    ' Because of AndAlso, _Modify_Table runs only after Temp_Tb05 was created. The
                    ' DataView's Table property is the whole _Dtb, not just the filtered rows.
                    ' Returning here skips the column loop and the message box at the end.
                    Return _Cls_DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath) AndAlso _Modify_Table("Tb05", "Col1502", _Dtv.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                mCounter = 0
                ' The loop is reached only when every column read already reports varbinary, or
                ' when no columns were read.
                While mCounter < _Cls.Columns.Count And _Bln = True
                    ' This probes whether the physical column named by _ColumnName exists, and the
                    ' result chooses between altering and adding it.
                    _Cls_DataBase._StrSql = "Select " & _Cls._ColumnName(_Cls.Columns(mCounter).ColumnName) & " From Tb05"
                    _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' An existing column is altered. A missing one is added with Add, the form
                    ' used on Network and Local_SqlExperss.
                    _Cls_DataBase._StrSql = " Alter Table Tb05" + IIf(_Bln = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + _Cls._ColumnName(_Cls.Columns(mCounter).ColumnName)

                    ' The type text is chosen by the logical name in Columns, while the SQL uses
                    ' the name returned by _ColumnName.
                    Select Case _Cls.Columns(mCounter).ColumnName
                        Case "ID_TbDetailHokm580"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls_DataBase._StrSql += " Bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint "
                                Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.Network_Read, ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.FromTemp

                            End Select
                        Case "ID_TbDetailHokm580_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " varbinary(max) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls_DataBase._StrSql += " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.Network_Read, ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.FromTemp

                            End Select
                        Case Else
                            ' Every other column becomes varbinary(max) null, which matches the
                            ' layout created above.
                            _Cls_DataBase._StrSql += " varbinary(max) null "
                    End Select
                    ' A present key column is never altered, and on a Receive database
                    ' ID_TbDetailHokm580_Transfer is skipped. Example: on Network with Col1496
                    ' present, the statement alters that column to varbinary(max) null and runs.
                    If _Cls.Columns(mCounter).ColumnName.ToLower <> "ID_TbDetailHokm580".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Cls.Columns(mCounter).ColumnName.ToLower <> "ID_TbDetailHokm580_Transfer".ToLower)) Then
                        _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    ElseIf _Bln = False And _Cls.Columns(mCounter).ColumnName.ToLower = "ID_TbDetailHokm580".ToLower Then
                        ' This runs only when the key column was missing, so it is added together
                        ' with its identity primary key.
                        _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    ' A failing column ends the loop. The check after the branches shows the
                    ' message once.
                    If _Bln = False Then
                        Exit While
                    End If
                    mCounter += 1
                End While
            End If
        Else
            ' For all other database types, Tb05 is created when it is missing or was dropped,
            ' using numeric columns.
            If _Bln = False Then
                _Cls_DataBase._StrSql = "Create Table Tb05("
                ' Network and Local_SqlExperss never reach this point. For Key, Receive and the
                ' remaining types no case matches, so the statement starts directly with Col1496
                ' and neither Col1502 nor Col1503 is created.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls_DataBase._StrSql += "Col1502 numeric(18,0) identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1503 varbinary(max) null,"

                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_DataBase._StrSql += "Col1502 Bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1503 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls_DataBase._StrSql += "Col1503 bigint identity(1,1) primary key,"
                        _Cls_DataBase._StrSql += "Col1502 bigint,"
                End Select
                ' Numeric(18,0) is used throughout except for Col1499 and Col1500, which get 11
                ' decimal places, the same layout as Temp_Tb05.
                _Cls_DataBase._StrSql += "Col1496 Numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col1497 Numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col1498 numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col1499 numeric(18,11) Null,"
                _Cls_DataBase._StrSql += "Col1500 numeric(18,11) Null,"
                _Cls_DataBase._StrSql += "Col1501 Numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col1505 Numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col1504 Numeric(18,0)null )"
                _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                mCounter1 = 0
                ' This is the same probe-and-alter loop as in the server branch, but with numeric
                ' types, and it also stops at the first failure.
                While mCounter1 < _Cls.Columns.Count And _Bln = True
                    _Cls_DataBase._StrSql = "Select " & _Cls._ColumnName(_Cls.Columns(mCounter1).ColumnName) & " From Tb05"
                    _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ' For a missing column, Local, Transfer and Send use Add Column.
                    _Cls_DataBase._StrSql = " Alter Table Tb05" + IIf(_Bln = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + _Cls._ColumnName(_Cls.Columns(mCounter1).ColumnName)

                    Select Case _Cls.Columns(mCounter1).ColumnName
                        Case "ID_TbDetailHokm580"
                            ' The key keeps an identity primary key on Local and Transfer. Send
                            ' stores it as a plain bigint and gives the identity primary key to
                            ' ID_TbDetailHokm580_Transfer instead.
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls_DataBase._StrSql += " Bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint "
                                Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.Network_Read, ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.FromTemp

                            End Select
                        Case "ID_TbDetailHokm580_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls_DataBase._StrSql += " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls_DataBase._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.Network_Read, ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.FromTemp

                            End Select

                        ' The named data columns get numeric(18,0), except the two Score columns,
                        ' which get numeric(18,11) to match Col1499 and Col1500.
                        Case "CodePardakht"
                            _Cls_DataBase._StrSql += " numeric(18,0) null "
                        Case "Fi_Form580", "Fi_Hokm"
                            _Cls_DataBase._StrSql += " numeric(18,0) null  "
                        Case "Score_Form580", "Score_Hokm"
                            _Cls_DataBase._StrSql += " numeric(18,11) null"
                        Case "ID_TbHeaderHokm580", "ID_TbPrs"
                            _Cls_DataBase._StrSql += " numeric(18,0) null  "
                        Case "ID_TbDetailHokm580_Transfer"
                            _Cls_DataBase._StrSql += " numeric(18,0) null  "
                        Case "Sal_TbDetailHokm580"
                            _Cls_DataBase._StrSql += " numeric(18,0) null  "
                    End Select
                    ' The same rule as in the first loop applies: a present key column is left
                    ' alone, and Receive skips ID_TbDetailHokm580_Transfer.
                    If _Cls.Columns(mCounter1).ColumnName.ToLower <> "ID_TbDetailHokm580".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Cls.Columns(mCounter1).ColumnName.ToLower <> "ID_TbDetailHokm580_Transfer".ToLower)) Then
                        _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    ElseIf _Bln = False And _Cls.Columns(mCounter1).ColumnName.ToLower = "ID_TbDetailHokm580".ToLower Then
                        _Bln = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If _Bln = False Then
                        Exit While
                    End If
                    mCounter1 += 1
                End While
            End If
        End If
        ' A False left in _Bln from any path except the early Temp_Tb05 return shows one error
        ' message, and the same flag is then returned.
        If _Bln = False Then
            MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی")
        End If
        Return _Bln
    End Function

End Class
