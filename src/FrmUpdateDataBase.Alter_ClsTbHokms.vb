' Brings table Tb34 in the chosen database up to the layout this code expects. It creates the
' table when a probe read fails, and otherwise alters or adds each column listed by ClsTbHokms.
' For Network and Local_SqlExperss every data column is varbinary(max), and the backfill there
' goes through EncryptByPassPhrase with ClsDataBase._Keys; the other database kinds use plain
' nvarchar and numeric types. On the varbinary path, a table that still has non-varbinary columns
' gets a Temp_Tb34 table in the plain layout, and then the call moves on to _Modify_Table. Every
' statement runs through one ClsDataBase instance whose _StrSql is set just before each call, and
' each Boolean result decides the next step.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Alter Table Tb34_Hokms"
    ''' <summary>
    ''' Returns True only when the last statement that ran succeeded. Both parameters are optional:
    ''' a None type falls back to ClsGlobal._Current_DataBase, and _strPath is passed unchanged to
    ''' every ClsDataBase call. Failures are shown with message boxes here rather than raised, so
    ''' callers learn of them only through the return value.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHokms(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        ' Serves only as the source of the column list. Its Columns collection drives the
        ' per-column loops, and ClsTbHokms._ColumnName turns each entry into the name used in the
        ' SQL.
        Dim _Cls_TbHokms As New ClsTbHokms
        ' One instance carries every statement. _StrSql is overwritten or appended before each
        ' call, so two statements must never be built at the same time.
        Dim _DataBase As New ClsDataBase
        Dim _Loop As Integer
        Dim _Str_Col_Name_DataBase As String
        Dim _Table As DataTable
        ' Holds the catalog rows read on the varbinary path, filtered to the columns that are not
        ' yet varbinary.
        Dim _Dv_Col_Name As DataView
        ' After this line the type is never None, so each IIf below that tests for None always
        ' yields _Var_Type_DataBase itself.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' This probe read decides between creating and altering. The code treats a failed select
        ' as a missing table.
        _DataBase._StrSql = "Select * From Tb34"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        ' The branch is chosen from the resolved database. A call with None runs against the
        ' current database and takes the path that matches its kind.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' A failed probe means the table is created here in the varbinary layout. The function
            ' then skips the alter loop but still runs the encrypted backfill.
            If Not _Result Then
                _DataBase._StrSql = " create Table Tb34 ( "
                ' Within this branch the type is Network or Local_SqlExperss, so the first case
                ' supplies the key columns. Col364 becomes the numeric identity key and Col851 a
                ' varbinary column.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col364 numeric(18,0) identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col851 varbinary(max) NULL,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col364 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col851 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _DataBase._StrSql &= "Col851 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col364 bigint,"
                End Select
                ' Every remaining column is varbinary(max) NULL. Values are stored as encrypted
                ' bytes, which is why the backfill below compares through DecryptByPassPhrase.
                _DataBase._StrSql &= "Col332 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col990 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col333 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col334 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col366 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col335 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col336 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col337 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col338 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col339 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col340 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col341 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col342 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col343 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col344 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col345 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col346 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col347 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col348 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col349 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col350 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col351 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col352 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col353 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col354 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col355 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col356 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col357 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col358 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col359 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col360 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col361 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col362 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col827 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col363 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col365 varbinary(max) null,"
                _DataBase._StrSql &= "Col843 varbinary(max) null,"
                _DataBase._StrSql &= "Col845 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col978 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col979 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col980 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col981 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col982 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col983 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col984 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col985 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col986 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col987 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col988 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col2146 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col2286 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col2145 varbinary(max) NULL,"
                _DataBase._StrSql &= "Col627 varbinary(max) NULL,"
                ' The closing parenthesis goes on the last column, so a column appended after this
                ' line needs this line's trailing text moved to it.
                _DataBase._StrSql &= "Col989 varbinary(max) NULL ) "
                ' _Result now reflects only the CREATE. On success, the encrypted backfill below
                ' runs against the new, empty table.
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' The catalog read is qualified with a database name built from "misarele" and
                ' ClsGlobal._CurrentMantaghe, so it reads the database for the current value of
                ' that setting.
                _DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _DataBase._StrSql &= " where TABLE_NAME ='Tb34'"
                ' Col364 is left out of the catalog read, so the key column's type never counts
                ' toward the check below.
                _DataBase._StrSql &= " and COLUMN_NAME <>'Col364'"
                _Table = New DataTable("Tb34")
                ' _Table receives COLUMN_NAME and DATA_TYPE rows for Tb34. It is the same table
                ' the view wraps, so _Dv_Col_Name.Table later hands back every row, not just the
                ' filtered ones.
                _DataBase._ReadData(_Table, _Var_Type_DataBase, _strPath)
                _Dv_Col_Name = New DataView
                _Dv_Col_Name.Table = _Table
                ' Keeps only the columns whose type is not varbinary. For example, a table where
                ' Col332 is still nvarchar leaves one row visible and takes the conversion path.
                _Dv_Col_Name.RowFilter = "DATA_TYPE<>'varbinary'"
                ' Any non-varbinary column sends the call down the conversion path. Only a fully
                ' varbinary table reaches the per-column loop.
                If Not _Dv_Col_Name.Count = 0 Then
                    ' Temp_Tb34 is declared with the same plain types as the CREATE in the other
                    ' branch, except that Col364 is a plain numeric here with no identity or key.
                    _DataBase._StrSql = " create Table Temp_Tb34 ( "
                    ' Col364 is listed first without identity, so values can be written into it
                    ' explicitly.
                    _DataBase._StrSql &= "Col364 numeric(18,0) ,"
                    _DataBase._StrSql &= "Col851 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col332 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col990 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col333 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col334 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col366 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col335 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col336 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col337 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col338 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col339 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col340 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col341 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col342 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col343 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col344 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col345 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col346 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col347 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col348 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col349 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col350 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col351 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col352 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col353 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col354 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col355 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col356 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col357 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col358 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col359 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col360 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col361 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col362 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col827 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col363 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col365 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col843 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col845 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col978 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col979 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col980 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col981 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col982 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col983 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col984 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col985 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col986 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col987 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col988 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2146 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2286 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2145 Numeric(18,0) null,"
                    ' Col627 and Col989 keep one decimal place; all the other numeric columns keep
                    ' none.
                    _DataBase._StrSql &= "Col627 Numeric(18,1) NULL,"
                    _DataBase._StrSql &= "Col989 Numeric(18,1) NULL ) "
                    ' This returns straight away, so the encrypted backfill and the final error
                    ' message are both skipped on this path. AndAlso calls _Modify_Table only when
                    ' creating Temp_Tb34 succeeded. The arguments passed are the table name, its
                    ' key column and the full catalog table.
                    Return _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath) _
                        AndAlso _Modify_Table("Tb34", "Col364", _Dv_Col_Name.Table, Nothing, _Var_Type_DataBase, _strPath)

                Else
                    ' The loop runs only when every column is already varbinary. It re-applies the
                    ' varbinary type to each existing column and adds any missing one.
                    _Loop = 0
                    ' The plain And evaluates both sides. The loop stops after the first column
                    ' whose step leaves _Result False.
                    Do While _Loop < _Cls_TbHokms.Columns.Count And _Result
                        ' A probe select of one column: success is taken to mean the column
                        ' exists.
                        _DataBase._StrSql = "Select " & ClsTbHokms._ColumnName(_Cls_TbHokms.Columns(_Loop).ColumnName) & " From Tb34"
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        ' An existing column gets ALTER COLUMN; a missing one gets ADD. The choice
                        ' between " Add " and " Add Column " depends on the type, and this branch
                        ' takes " Add ".
                        _DataBase._StrSql = " Alter Table Tb34" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHokms._ColumnName(_Cls_TbHokms.Columns(_Loop).ColumnName)

                        _Str_Col_Name_DataBase = _Cls_TbHokms.Columns(_Loop).ColumnName
                        ' Only Id_TbHokms gets a key type; every other column becomes
                        ' varbinary(max) null.
                        Select Case _Str_Col_Name_DataBase
                            Case "Id_TbHokms"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "

                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _DataBase._StrSql &= " bigint identity(1,1) primary key"

                                    Case ClsGlobal._TypeDataBase.Send
                                        _DataBase._StrSql &= " bigint "
                                End Select

                            Case Else
                                _DataBase._StrSql &= " varbinary(max) null "
                        End Select

                        ' The key column is never altered or added here. Every other column runs
                        ' the statement just built, and that statement's result replaces the
                        ' probe's result.
                        If Not _Cls_TbHokms.Columns(_Loop).ColumnName.ToLower = "Id_TbHokms".ToLower And (Not _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And Not _Cls_TbHokms.Columns(_Loop).ColumnName.ToLower = "Id_TbHokms_Transfer".ToLower)) Then
                            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                        ElseIf Not _Result And _Cls_TbHokms.Columns(_Loop).ColumnName.ToLower = "Id_TbHokms".ToLower Then
                            ' The key column runs only when its probe failed, so an existing
                            ' identity key is never altered.
                            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        End If
                        _Loop += 1
                    Loop
                End If

                ' The value is put in a T-SQL variable so that EncryptByPassPhrase receives
                ' nvarchar text. The stored bytes therefore decrypt back through the nvarchar
                ' conversion used in the WHERE clause.
                _DataBase._StrSql = "Declare @str nvarchar(max);"
                ' The literal 1 is joined into the text, so @str holds the string '1'. The plain
                ' branch stores the number 1 instead.
                _DataBase._StrSql &= "set @str='" & 1 & "';"
                _DataBase._StrSql &= " Update Tb34 Set Col351=EncryptByPassPhrase('" + ClsDataBase._Keys + "',@str)"
                ' DecryptByPassPhrase gives NULL both for a NULL cell and for bytes that do not
                ' decrypt with this passphrase, so either kind of Col351 value is overwritten.
                _DataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col351)) is NULL "
                ' A row qualifies when Col845 decrypts to any value or Col345 decrypts to 999.
                ' Rows meeting neither condition keep their Col351.
                _DataBase._StrSql &= " and (convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col845)) is NOT NULL  "
                _DataBase._StrSql &= " OR convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col345)) = " & 999 & ")"
                ' This result replaces the loop's result, so a failed loop followed by a
                ' successful update still returns True.
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                If Not _Result Then
                    MsgBox("ٍError")
                End If
            End If
        Else
            ' This path covers Local, Transfer, Send and Receive, with plain, unencrypted
            ' column types.
            If Not _Result Then
                ' A failed probe on the other database kinds creates Tb34 with plain types, and
                ' the function then goes on to the two updates below.
                _DataBase._StrSql = " create Table Tb34 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col364 numeric(18,0) identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col851 varbinary(max) NULL,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col364 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col851 Numeric(18,0) null,"
                    ' For Send and Receive the key moves to Col851 as its own identity, and Col364
                    ' becomes an ordinary bigint.
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _DataBase._StrSql &= "Col851 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col364 bigint,"
                End Select
                ' Column types here match the Temp_Tb34 definition on the varbinary path.
                _DataBase._StrSql &= "Col332 nvarchar(100) null,"
                _DataBase._StrSql &= "Col990 nvarchar(10) null,"
                _DataBase._StrSql &= "Col333 nvarchar(100) null,"
                _DataBase._StrSql &= "Col334 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col366 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col335 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col336 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col337 nvarchar(100) null,"
                _DataBase._StrSql &= "Col338 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col339 nvarchar(100) null,"
                _DataBase._StrSql &= "Col340 nvarchar(100) null,"
                _DataBase._StrSql &= "Col341 nvarchar(100) null,"
                _DataBase._StrSql &= "Col342 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col343 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col344 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col345 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col346 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col347 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col348 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col349 nvarchar(100) null,"
                _DataBase._StrSql &= "Col350 nvarchar(100) null,"
                _DataBase._StrSql &= "Col351 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col352 nvarchar(100) null,"
                _DataBase._StrSql &= "Col353 nvarchar(100) null,"
                _DataBase._StrSql &= "Col354 nvarchar(100) null,"
                _DataBase._StrSql &= "Col355 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col356 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col357 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col358 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col359 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col360 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col361 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col362 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col827 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col363 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col365 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col843 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col845 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col978 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col979 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col980 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col981 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col982 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col983 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col984 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col985 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col986 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col987 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col988 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col2146 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col2286 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col2145 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col627 Numeric(18,1) NULL,"
                _DataBase._StrSql &= "Col989 Numeric(18,1) NULL ) "
                ' On success the table is new and empty, so the updates that follow match no rows.
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                _Loop = 0
                ' Same stop rule as the varbinary loop: the first step that leaves _Result False
                ' ends it.
                Do While _Loop < _Cls_TbHokms.Columns.Count And _Result
                    _DataBase._StrSql = "Select " & ClsTbHokms._ColumnName(_Cls_TbHokms.Columns(_Loop).ColumnName) & " From Tb34"
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' Local, Transfer, Send and Receive fall into the " Add Column " form for a
                    ' missing column; existing columns get ALTER COLUMN.
                    _DataBase._StrSql = " Alter Table Tb34" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHokms._ColumnName(_Cls_TbHokms.Columns(_Loop).ColumnName)

                    _Str_Col_Name_DataBase = _Cls_TbHokms.Columns(_Loop).ColumnName
                    ' The match is on the ClsTbHokms column name, case-sensitive as written, and
                    ' not on the database column name. A name that is not listed gets no type
                    ' appended.
                    Select Case _Str_Col_Name_DataBase
                        Case "DtEjra", "DtRegister"
                            _DataBase._StrSql &= " nvarchar(10) null "
                        Case "DtSodor"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Goroh", "Paye"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Goroh_Past"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "RotbeShoghli"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Post"
                            _DataBase._StrSql &= " nvarchar(4000) null "
                        Case "Madrak"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Reshte_Madrak"
                            _DataBase._StrSql &= " nvarchar(4000) null "
                        Case "Maghta"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "RASTEH"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Reshteh_Shoghli"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Sal"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Mah"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Roz"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "TypeHokm"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Serial"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "State"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Taahol"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "SnHokm"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "SnPost"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "TypeEstekhdam"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Vahed"
                            _DataBase._StrSql &= " nvarchar(4000) null "
                        Case "Mantagheh"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Ostan"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "TypeIsar"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "HozorJebhe"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "JanbAZI"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Azaadegi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "olad"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Sharh"
                            _DataBase._StrSql &= " nvarchar(4000) null "
                        Case "GorohTashvighi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "GorohErfaghi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "ID_Edit"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        ' The key's type depends on the database kind: numeric identity for the
                        ' SQL Server kinds, bigint identity for Local and Transfer, and plain
                        ' bigint for Send and Receive.
                        Case "Id_TbHokms"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "

                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key"

                                Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                                    _DataBase._StrSql &= " bigint "
                            End Select

                        ' On Send this column is the identity key. Receive has no case here, so
                        ' nothing is appended for it.
                        Case "Id_TbHokms_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " Numeric(18,0) null "

                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DataBase._StrSql &= " Numeric(18,0) null "

                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select

                        Case "Id_TbPrs"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        ' These two keep one decimal place, as Col627 and Col989 do in the CREATE.
                        Case "Zarib_Sanavati", "Zarib_Sanavati_Basij"
                            _DataBase._StrSql &= " Numeric(18,1) NULL "
                        Case "ID_TbUser"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "ID_TbHBedehiKosor"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Id_TbHokms_Transfer"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "SalExp"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "MahExp"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "RozExp"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "RotbeHerfei"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "TabagheTashvighi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "Grade"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "NesbatByIsargar"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "StatusIsargari"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "RotbePast"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "RotbeHerfeiPast"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "GradePast", "RankPast", "Rank", "For_TypeBedehi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                    End Select

                    ' On Receive, or on Send once it exists, Id_TbHokms_Transfer is not touched.
                    If Not _Cls_TbHokms.Columns(_Loop).ColumnName.ToLower = "Id_TbHokms".ToLower And (Not (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And _Result)) Or Not _Cls_TbHokms.Columns(_Loop).ColumnName.ToLower = "Id_TbHokms_Transfer".ToLower) Then
                        ' When neither branch runs, _Result keeps the probe's outcome. A skipped
                        ' column that the probe found missing therefore ends the loop with False.
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                    ElseIf Not _Result And _Cls_TbHokms.Columns(_Loop).ColumnName.ToLower = "Id_TbHokms".ToLower Then
                        ' As on the varbinary path, the key column is only ever added, never
                        ' altered.
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    _Loop += 1
                Loop
            End If
            ' Both updates run only if the create or every alter/add step succeeded.
            If _Result Then
                _DataBase._StrSql = " Update Tb34 Set Col366=0"
                _DataBase._StrSql &= " where Col366 is NULL "
                ' Only 10-character Col333 values are tested. Characters 1-4, 6-7 and 9-10 are
                ' read as digits, and the separators at positions 5 and 8 are skipped.
                _DataBase._StrSql &= " and len(Col333)=10 "
                ' The three parts are combined as a number. For example, "1400/05/12" gives
                ' 1400*10000 + 5*100 + 12 = 14000512. That is not above 14010704, so the row is
                ' updated; "1402/01/01" gives 14020101 and is left alone.
                _DataBase._StrSql &= "and convert(numeric(18,0),substring(Col333,1,4))*10000 "
                _DataBase._StrSql &= " + convert(numeric(18,0),substring(Col333,6,2))*100 "
                _DataBase._StrSql &= " + convert(numeric(18,0),substring(Col333,9,2))<=14010704"
                ' Rows with any Col845 value keep a NULL Col366.
                _DataBase._StrSql &= " and Col845 is NULL "
                ' A failure shows a message, but the next update still runs and its result
                ' replaces this one.
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                If Not _Result Then
                    MsgBox("ٍError")
                End If

                ' Plain counterpart of the encrypted backfill: Col351 becomes 1 where it is NULL
                ' and either Col845 is set or Col345 equals 999.
                _DataBase._StrSql = " Update Tb34 Set Col351=" & 1
                _DataBase._StrSql &= " where Col351 is NULL "
                _DataBase._StrSql &= " and (Col845 is NOT NULL  "
                _DataBase._StrSql &= " OR Col345 = " & 999 & ")"
                ' This result is the one returned from the plain path, whatever the Col366 update
                ' did.
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                If Not _Result Then
                    MsgBox("ٍError")
                End If
            End If
        End If
        ' _Result holds only the last statement that ran. An earlier failure later overwritten by
        ' a success shows its own message but not this one.
        If Not _Result Then
            MsgBox("خطا در به روزرسانی  احکام ")
        End If
        ' The conversion path never reaches this line, because it has already returned the
        ' combined result of the Temp_Tb34 create and _Modify_Table.
        Return _Result
    End Function
#End Region


End Class
