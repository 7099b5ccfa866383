' Brings table Tb123 in line with the columns of ClsTbItemHokmFormAzKarOftadegiData by creating,
' rebuilding or altering it. The one function sends test and DDL statements through a ClsDataBase
' instance. The boolean each statement returns both picks the next branch and becomes the return
' value. A table that still has Col2161 is dropped first so it is built again. Network and
' Local_SqlExperss databases get varbinary(max) data columns, other types get numeric, nvarchar
' and bit columns, and a failed column step shows a message box and stops the update.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the success flag of the last statement run. A None type falls back to
    ''' ClsGlobal._Current_DataBase, and _strPath is passed unchanged to every database call.
    ''' </summary>
    Public Function _Alter_ClsTbItemHokmFormAzKarOftadegiData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Only its Columns collection is used, as the list of columns the table must end up with.
        Dim _Var_Cls As New ClsTbItemHokmFormAzKarOftadegiData
        Dim _Var_ClsDB As ClsDataBase
        _Var_ClsDB = New ClsDataBase
        ' A successful select here means the table still has Col2161, so the code drops the whole
        ' table and lets the steps below recreate it.
        _Var_ClsDB._StrSql = "Select Col2161 From Tb123"
        _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        If _Alter_ClsTbItemHokmFormAzKarOftadegiData Then
            _Var_ClsDB._StrSql = "Drop Table Tb123"
            _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If
        ' Whether this select succeeds is the test for whether Tb123 exists. Every branch below
        ' reads it from the return variable.
        _Var_ClsDB._StrSql = "Select * From Tb123"
        _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        ' From here on a None type has been replaced, so the type comparisons below see the real
        ' database kind. The calls above needed IIf because this replacement had not yet happened.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' On the two server types every data column is stored as varbinary(max). Any other type
        ' takes the typed layout in the ElseIf and Else branches further down.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not _Alter_ClsTbItemHokmFormAzKarOftadegiData Then
                ' Runs only when the select above failed, meaning there is no table yet. The key
                ' column Col2478 is an identity primary key.
                _Var_ClsDB._StrSql = "Create Table Tb123("
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Var_ClsDB._StrSql += "Col2478 numeric(18,0) identity(1,1) primary key,"
                        _Var_ClsDB._StrSql += "Col2479 varbinary(max) null,"

                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Var_ClsDB._StrSql += "Col2478 Bigint identity(1,1) primary key,"
                        _Var_ClsDB._StrSql += "Col2479 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Var_ClsDB._StrSql += "Col2479 bigint identity(1,1) primary key,"
                        _Var_ClsDB._StrSql += "Col2478 bigint,"
                End Select
                ' These data columns match the set typed one by one in the later branch, but here
                ' they are all varbinary(max) and nullable.
                _Var_ClsDB._StrSql += "Col2473 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2475 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2476 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2481 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2482 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2474 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2480 varbinary(max) Null,"
                _Var_ClsDB._StrSql += "Col2477 varbinary(max) Null ,"
                _Var_ClsDB._StrSql += "Col2483 varbinary(max) Null ,"
                _Var_ClsDB._StrSql += "Col2484 varbinary(max) Null ,"
                _Var_ClsDB._StrSql += "Col2485 varbinary(max) Null ,"
                _Var_ClsDB._StrSql += "Col2486 varbinary(max) Null )"
                _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' Column metadata is read from the database named "misarele" plus the current
                ' region. The key column Col2478 is excluded, so only data columns are compared.
                _Var_ClsDB._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Var_ClsDB._StrSql += " where TABLE_NAME ='Tb123'"
                _Var_ClsDB._StrSql += " and COLUMN_NAME <>'Col2478'"
                ' Gets one row per column of Tb123 with its COLUMN_NAME and DATA_TYPE, filled by
                ' _ReadData for the given database type and path.
                Dim tblRaise As New DataTable("Tb123")
                _Var_ClsDB._ReadData(tblRaise, _Var_Type_DataBase, _strPath)

                Dim dvRaiseB As New DataView
                dvRaiseB.Table = tblRaise
                ' Keeps only the data columns that are not yet varbinary, which shows the server
                ' table still has the typed layout.
                dvRaiseB.RowFilter = "DATA_TYPE<>'varbinary'"
                ' One such column is enough to take the conversion path. For example, if Col2481
                ' is still numeric, Count is 1 and this branch runs.
                If dvRaiseB.Count <> 0 Then
                    ' Temp_Tb123 copies the typed layout, and Col2478 is a plain numeric with no
                    ' identity or key.
                    _Var_ClsDB._StrSql = " create Table Temp_Tb123 ( "
                    _Var_ClsDB._StrSql += "Col2478 numeric(18,0) ,"
                    _Var_ClsDB._StrSql += "Col2479 numeric(18,0) null,"
                    _Var_ClsDB._StrSql += "Col2473 Numeric(18,0) null,"
                    _Var_ClsDB._StrSql += "Col2475 Numeric(18,0) null,"
                    _Var_ClsDB._StrSql += "Col2476 numeric(18,0) null,"
                    _Var_ClsDB._StrSql += "Col2481 numeric(18,11) Null,"
                    _Var_ClsDB._StrSql += "Col2482 numeric(18,11) Null,"
                    _Var_ClsDB._StrSql += "Col2474 nvarchar(4000) null,"
                    _Var_ClsDB._StrSql += "Col2480 nvarchar(4000) null,"
                    _Var_ClsDB._StrSql += "Col2483 bit null,"
                    _Var_ClsDB._StrSql += "Col2484 bit null,"
                    _Var_ClsDB._StrSql += "Col2485 bit null,"
                    _Var_ClsDB._StrSql += "Col2477 Numeric(18,0) null,"
                    _Var_ClsDB._StrSql += "Col2486 Numeric(18,0) null)"
                    ' _Modify_Table is called only when the temporary table was created. Otherwise
                    ' the function returns False right after.
                    _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(_Var_Type_DataBase, _strPath)
                    If _Alter_ClsTbItemHokmFormAzKarOftadegiData Then
                        ' Passes the table name, the key column name, the column metadata read
                        ' above, and the database type and path.
                        _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Modify_Table("Tb123", "Col2478", dvRaiseB.Table, Nothing, _Var_Type_DataBase, _strPath)
                    End If
                    ' Returning here skips the final message box, so a failure on this path is
                    ' shown only by the False result.
                    Exit Function

                Else

                    ' When every data column is already varbinary, each expected column is checked
                    ' one at a time.
                    Dim I As Integer = 0
                    ' The loop also ends as soon as a step fails. The message box check below
                    ' leaves the function first in that case anyway.
                    Do While I < _Var_Cls.Columns.Count And _Alter_ClsTbItemHokmFormAzKarOftadegiData
                        ' The column name used in SQL comes from
                        ' ClsTbItemHokmFormAzKarOftadegiData._ColumnName. A successful select
                        ' means that column already exists.
                        _Var_ClsDB._StrSql = "Select " & ClsTbItemHokmFormAzKarOftadegiData._ColumnName(_Var_Cls.Columns(I).ColumnName) & " From Tb123"
                        _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        ' An existing column is altered, a missing one is added. For example, a
                        ' missing column on a Network database gives " Alter Table Tb123 Add "
                        ' plus the mapped name plus " varbinary(max) NULL  ".
                        _Var_ClsDB._StrSql = " Alter Table Tb123" + IIf(_Alter_ClsTbItemHokmFormAzKarOftadegiData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbItemHokmFormAzKarOftadegiData._ColumnName(_Var_Cls.Columns(I).ColumnName)
                        ' Only the ID column gets a key definition. Every other expected column is
                        ' made varbinary(max) NULL.
                        Select Case _Var_Cls.Columns(I).ColumnName
                            Case "ID_TbItemHokmFormAzKarOftadegi"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _Var_ClsDB._StrSql += " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _Var_ClsDB._StrSql += " Bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _Var_ClsDB._StrSql += " bigint "
                                End Select
                            Case Else
                                _Var_ClsDB._StrSql += " varbinary(max) NULL  "
                        End Select

                        ' A non-ID column is always run, because on these two server types the
                        ' Receive test is always true. The ID column goes to the ElseIf instead.
                        If _Var_Cls.Columns(I).ColumnName.ToLower <> "ID_TbItemHokmFormAzKarOftadegi".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Var_Cls.Columns(I).ColumnName.ToLower <> "ID_TbItemHokmFormAzKarOftadegi_Transfer".ToLower) Then
                            _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        ElseIf Not _Alter_ClsTbItemHokmFormAzKarOftadegiData And _Var_Cls.Columns(I).ColumnName.ToLower = "ID_TbItemHokmFormAzKarOftadegi".ToLower Then
                            ' The ID column is added only when the probe found it missing. An
                            ' existing key column is never altered.
                            _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        End If
                        ' The warning is shown for the failed column, and the function returns.
                        If Not _Alter_ClsTbItemHokmFormAzKarOftadegiData Then MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی") : Exit Function
                        ' Advances only after the current column's statement succeeded, since a
                        ' failure has already left the function.
                        I += 1
                    Loop
                End If
            End If
        ElseIf Not _Alter_ClsTbItemHokmFormAzKarOftadegiData Then
            ' Used on non-server types when Tb123 does not exist. Send makes Col2479 the identity
            ' key and keeps Col2478 as a plain bigint, while Local and Transfer make Col2478 the
            ' key.
            _Var_ClsDB._StrSql = "Create Table Tb123("
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _Var_ClsDB._StrSql += "Col2478 numeric(18,0) identity(1,1) primary key,"
                    _Var_ClsDB._StrSql += "Col2479 varbinary(max) null,"

                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    _Var_ClsDB._StrSql += "Col2478 Bigint identity(1,1) primary key,"
                    _Var_ClsDB._StrSql += "Col2479 Numeric(18,0) null,"
                Case ClsGlobal._TypeDataBase.Send
                    _Var_ClsDB._StrSql += "Col2479 bigint identity(1,1) primary key,"
                    _Var_ClsDB._StrSql += "Col2478 bigint,"
            End Select
            ' This typed layout is the same one used for Temp_Tb123 on the server path, apart from
            ' the key definition.
            _Var_ClsDB._StrSql += "Col2473 Numeric(18,0) null,"
            _Var_ClsDB._StrSql += "Col2475 Numeric(18,0) null,"
            _Var_ClsDB._StrSql += "Col2476 numeric(18,0) null,"
            _Var_ClsDB._StrSql += "Col2481 numeric(18,11) Null,"
            _Var_ClsDB._StrSql += "Col2482 numeric(18,11) Null,"
            _Var_ClsDB._StrSql += "Col2474 nvarchar(4000) null,"
            _Var_ClsDB._StrSql += "Col2480 nvarchar(4000) null,"
            _Var_ClsDB._StrSql += "Col2483 bit null,"
            _Var_ClsDB._StrSql += "Col2484 bit null,"
            _Var_ClsDB._StrSql += "Col2485 bit null,"
            _Var_ClsDB._StrSql += "Col2477 Numeric(18,0) null,"
            _Var_ClsDB._StrSql += "Col2486 Numeric(18,0) null)"
            _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            ' The table exists on a non-server type, so each expected column is probed, then
            ' altered or added with its own SQL type.
            Dim I As Integer = 0
            Do While I < _Var_Cls.Columns.Count And _Alter_ClsTbItemHokmFormAzKarOftadegiData
                _Var_ClsDB._StrSql = "Select " & ClsTbItemHokmFormAzKarOftadegiData._ColumnName(_Var_Cls.Columns(I).ColumnName) & " From Tb123"
                _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                ' For example, if ScoreNew_TbItemHokmFormAzKarOftadegi is missing on a Local
                ' database, this builds " Alter Table Tb123 Add Column " plus the mapped name, and
                ' the Select below adds " numeric(18,11) NULL ".
                _Var_ClsDB._StrSql = " Alter Table Tb123" + IIf(_Alter_ClsTbItemHokmFormAzKarOftadegiData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbItemHokmFormAzKarOftadegiData._ColumnName(_Var_Cls.Columns(I).ColumnName)
                ' Chooses the SQL type by the column's name in the data class. These types mirror
                ' the create statement above.
                Select Case _Var_Cls.Columns(I).ColumnName
                    Case "CodePardakht_TbItemHokmFormAzKarOftadegi", "Id_TbUser_TbItemHokmFormAzKarOftadegi"
                        _Var_ClsDB._StrSql += " Numeric(18,0) null "
                    Case "IsGhanon_TbItemHokmFormAzKarOftadegi", "IsOptions_TbItemHokmFormAzKarOftadegi", "IsMisarel_TbItemHokmFormAzKarOftadegi"
                        _Var_ClsDB._StrSql += " bit null "
                    Case "FiNew_TbItemHokmFormAzKarOftadegi", "FiOld_TbItemHokmFormAzKarOftadegi"
                        _Var_ClsDB._StrSql += " Numeric(18,0) null "
                    Case "ScoreNew_TbItemHokmFormAzKarOftadegi", "ScoreOld_TbItemHokmFormAzKarOftadegi"
                        _Var_ClsDB._StrSql += " numeric(18,11) NULL "
                    Case "ID_TbHFormAzKarOftadegi"
                        _Var_ClsDB._StrSql += " Numeric(18,0) null "
                    Case "ID_TbItemHokmFormAzKarOftadegi_Transfer"
                        _Var_ClsDB._StrSql += " Numeric(18,0) null "
                    ' Only Send leaves the ID column without identity and primary key.
                    Case "ID_TbItemHokmFormAzKarOftadegi"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _Var_ClsDB._StrSql += " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _Var_ClsDB._StrSql += " Bigint identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Send
                                _Var_ClsDB._StrSql += " bigint "
                        End Select
                    Case "SharhePardakht_TbItemHokmFormAzKarOftadegi", "Sharh_TbItemHokmFormAzKarOftadegi"
                        _Var_ClsDB._StrSql += " nvarchar(4000) null "
                End Select


                ' On a Receive database the _Transfer column is neither altered nor added. The
                ' probe's result stays in place, so that column must already exist for the loop to
                ' go on.
                If _Var_Cls.Columns(I).ColumnName.ToLower <> "ID_TbItemHokmFormAzKarOftadegi".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Var_Cls.Columns(I).ColumnName.ToLower <> "ID_TbItemHokmFormAzKarOftadegi_Transfer".ToLower) Then
                    _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                ElseIf Not _Alter_ClsTbItemHokmFormAzKarOftadegiData And _Var_Cls.Columns(I).ColumnName.ToLower = "ID_TbItemHokmFormAzKarOftadegi".ToLower Then
                    ' As on the server path, the key column is only ever added and never altered.
                    _Alter_ClsTbItemHokmFormAzKarOftadegiData = _Var_ClsDB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                End If
                ' Exit Function returns the False value just set, and skips the closing check
                ' after the branches.
                If Not _Alter_ClsTbItemHokmFormAzKarOftadegiData Then MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی") : Exit Function
                I += 1
            Loop
        End If

        ' This covers the create path and the column paths that finish; it tells the user when the
        ' last step reported failure.
        If Not _Alter_ClsTbItemHokmFormAzKarOftadegiData Then MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی")

    End Function
End Class
