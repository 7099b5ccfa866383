' Brings table Tb32 to its expected layout and then normalises its data, for the database kind
' passed in or, on None, the current one. A probe query decides between creating the table and
' migrating its columns. On encrypted kinds with a plain-typed column left, the method hands off
' to _Modify_Table and returns at once. Otherwise three passes read short values from Col941,
' Col307 and Col308, reshape them in VB into a padded three-part form or the default "1388/01/01",
' and write them back one row at a time. Col316 is then folded to 0 or 1 below 4, and an empty
' Col2287 is filled from ClsGlobal._CurrentMantaghe. One Cn instance carries every statement, and
' the shared flag _Bl both gates the later steps and becomes the result.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlServerCe
Partial Public Class FrmUpdateDataBase
    Inherits Form

    ''' <summary>
    ''' Every Cn call receives _strPath unchanged. The Boolean returned is whatever _Bl holds at the
    ''' end, which is the result of the last statement that ran, or on the Temp_Tb32 path the
    ''' combined result of the create and _Modify_Table.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHBedehiKosorData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Only the Columns collection of _TbSchema is used: its column names drive both migration
        ' loops and pick each column's SQL type.
        Dim _TbSchema As New ClsTbHBedehiKosorData
        Dim Cn As New ClsDataBase
        Dim _Bl As Boolean
        ' _Dt first receives catalog rows, and each later date pass replaces it with a new table.
        Dim _Dt As New DataTable("Tb32")
        Dim DS As DataView
        ' Probe: if reading the whole table succeeds, Tb32 exists and is migrated. Any failure
        ' sends the code to the create branch.
        Cn._StrSql = "Select * From Tb32"
        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        ' The test reads the database resolved from None, so a call with the default None
        ' follows the current database. Network and Local_SqlExperss store
        ' every value but the key encrypted in varbinary(max).
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then


            If Not _Bl Then
                ' The encrypted layout makes every data column varbinary(max), so each value is
                ' stored as ciphertext. Col941 is the only data column declared not null, so any
                ' insert into the new table must supply it.
                Cn._StrSql = " create Table Tb32 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        ' The key Col304 stays an unencrypted numeric identity, because the
                        ' per-row updates below locate rows with a plain "Col304 = id" comparison.
                        Cn._StrSql &= "Col304 numeric(18,0) identity(1,1) primary key,"
                        Cn._StrSql &= "Col855 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        Cn._StrSql &= "Col304 bigint identity(1,1) primary key,"
                        Cn._StrSql &= "Col855 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        Cn._StrSql &= "Col855 bigint identity(1,1) primary key,"
                        Cn._StrSql &= "Col304 bigint,"
                End Select
                Cn._StrSql &= "Col305 varbinary(max) Null,"
                Cn._StrSql &= "Col309 varbinary(max) Null,"
                Cn._StrSql &= "Col310 varbinary(max)  Null,"
                Cn._StrSql &= "Col311 varbinary(max)  Null,"
                Cn._StrSql &= "Col312 varbinary(max)  Null,"
                Cn._StrSql &= "Col313 varbinary(max)  Null,"
                Cn._StrSql &= "Col314 varbinary(max)  Null,"
                Cn._StrSql &= "Col315 varbinary(max)  Null,"
                Cn._StrSql &= "Col316 varbinary(max)  Null,"
                Cn._StrSql &= "Col2287 varbinary(max)  Null,"
                Cn._StrSql &= "Col306 varbinary(max)  Null,"
                Cn._StrSql &= "Col307 varbinary(max)  Null,"
                Cn._StrSql &= "Col308 varbinary(max)  Null,"
                Cn._StrSql &= "Col610 varbinary(max)  Null,"
                Cn._StrSql &= "Col611 varbinary(max)  Null,"
                Cn._StrSql &= "Col612 varbinary(max) null,"
                Cn._StrSql &= "Col829 varbinary(max) null,"
                Cn._StrSql &= "Col842 varbinary(max) null,"
                Cn._StrSql &= "Col941 varbinary(max)  not null,"
                Cn._StrSql &= "Col613 varbinary(max)  )"
                ' When the create succeeds, _Bl is True and the date passes still run, but on an
                ' empty table they select no rows.
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' Rows with -1 in Col309 are removed before any migration. Because its result
                ' becomes _Bl, a failed delete keeps the column loop and the date passes from
                ' running, though the catalog check below still runs.
                Cn._StrSql = "Delete from Tb32 Where Col309=-1"
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                ' Reads the catalog of the database named misarele followed by
                ' ClsGlobal._CurrentMantaghe, so a region value of 3 queries [misarele3].
                Cn._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                ' The catalog is limited to Tb32. The key Col304 is excluded because it stays
                ' numeric in the encrypted layout and must not count as an unconverted column.
                Cn._StrSql &= " where TABLE_NAME ='Tb32'"
                Cn._StrSql &= " and COLUMN_NAME <>'Col304'"
                Cn._ReadData(_Dt, _Var_Type_DataBase, _strPath)
                DS = New DataView()
                DS.Table = _Dt
                ' Any row left in the view is a column whose type is not varbinary, which means
                ' the table still has at least one column from the plain layout.
                DS.RowFilter = "DATA_TYPE<>'varbinary'"

                If DS.Count <> 0 Then
                    ' Temp_Tb32 repeats the plain column types of the create in the other branch.
                    ' Its key Col304 is an ordinary numeric(18,0) with no identity.
                    Cn._StrSql = " create Table Temp_Tb32 ( "
                    Cn._StrSql &= "Col304 numeric(18,0) ,"
                    Cn._StrSql &= "Col855 numeric(18,0) null,"
                    Cn._StrSql &= "Col305 Numeric(18,0) null,"
                    Cn._StrSql &= "Col309 Numeric(18,0) null,"
                    Cn._StrSql &= "Col310 Numeric(18,0) null,"
                    Cn._StrSql &= "Col311 Numeric(18,0) null,"
                    Cn._StrSql &= "Col312 Numeric(18,0) null,"
                    Cn._StrSql &= "Col313 Numeric(18,0) null,"
                    Cn._StrSql &= "Col314 Numeric(18,0) null,"
                    Cn._StrSql &= "Col315 Numeric(18,0) null,"
                    Cn._StrSql &= "Col316 Numeric(18,0) null,"
                    Cn._StrSql &= "Col2287 Numeric(18,0) null,"
                    Cn._StrSql &= "Col306 nvarchar(100) null,"
                    Cn._StrSql &= "Col307 nvarchar(100) null,"
                    Cn._StrSql &= "Col308 nvarchar(100) null,"
                    Cn._StrSql &= "Col610 Numeric(18,0) null,"
                    Cn._StrSql &= "Col611 Numeric(18,0) null,"
                    Cn._StrSql &= "Col612 Numeric(18,0) null,"
                    Cn._StrSql &= "Col829 Numeric(18,0) null,"
                    Cn._StrSql &= "Col842 Numeric(18,0) null ,"
                    Cn._StrSql &= "Col941 nvarchar(10) null,"
                    Cn._StrSql &= "Col613 nvarchar(100) null   )"

                    ' DS.Table is the whole _Dt, not the filtered view, so _Modify_Table receives
                    ' every column but Col304. With AndAlso, _Modify_Table runs only when
                    ' Temp_Tb32 was created; a leftover Temp_Tb32 makes the create fail and
                    ' nothing is modified. This path returns at once, so the column loop and the
                    ' date, type and region rewrites below do not run on this call.
                    Return Cn._ExecuteDatabase(_Var_Type_DataBase, _strPath) AndAlso _Modify_Table("Tb32", "Col304", DS.Table, Nothing, _Var_Type_DataBase, _strPath)
                Else
                    ' Every column is already varbinary, so each schema column is probed on its
                    ' own, then altered in place or added.
                    Dim cnt As Integer = 0
                    ' Both operands of And are evaluated, but the loop still stops after the first
                    ' failed statement because _Bl becomes False.
                    While _TbSchema.Columns.Count > cnt And _Bl = True
                        Cn._StrSql = "Select " & ClsTbHBedehiKosorData._ColumnName(_TbSchema.Columns(cnt).ColumnName) & " From Tb32"

                        ' The probe result chooses the verb used on the next line. For example, if
                        ' the column exists the statement becomes "Alter Table Tb32 alter Column
                        ' <name> varbinary(max) Null". If it is missing, the probe fails and the
                        ' statement uses Add instead.
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        Cn._StrSql = " Alter Table Tb32" & IIf(_Bl, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHBedehiKosorData._ColumnName(_TbSchema.Columns(cnt).ColumnName)

                        ' The key column gets only the identity primary key definition, and only
                        ' the Add form of it is ever executed. Every other column is made
                        ' varbinary(max) Null so it can hold ciphertext.
                        Select Case _TbSchema.Columns(cnt).ColumnName
                            Case "ID_TbHBedehiKosor"

                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        Cn._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        Cn._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        Cn._StrSql &= " bigint "
                                End Select
                            Case Else
                                Cn._StrSql &= " varbinary(max) Null "
                        End Select

                        ' Every non-key column is executed whether the verb is alter or add. The
                        ' key column falls through to the ElseIf instead.
                        If _TbSchema.Columns(cnt).ColumnName.ToLower <> "ID_TbHBedehiKosor".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _TbSchema.Columns(cnt).ColumnName.ToLower <> "ID_TbHBedehiKosor_Transfer".ToLower)) Then
                            _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        ElseIf Not _Bl And _TbSchema.Columns(cnt).ColumnName.ToLower = "ID_TbHBedehiKosor".ToLower Then
                            ' The key column runs only when the probe failed. It is then added as
                            ' an identity primary key, and an existing key is never altered.
                            _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        End If
                        ' The message appears once for a failure, and the loop ends on the next
                        ' check because _Bl is now False.
                        If Not _Bl Then MsgBox("خطا در به روزرسانی سربرگ بدهی کسور")
                        cnt = cnt + 1

                    End While

                End If
            End If
            Dim _Str As String
            ' Each date pass fills a fresh DataTable, so columns from the catalog read or from an
            ' earlier pass cannot mix into its rows.
            _Dt = New DataTable("new")

            ' The date passes run only when the schema step left _Bl True.
            If _Bl Then
                _Str = "1388/01/01"


                ' First step for Col941: rows that decrypt to the default, or do not decrypt at
                ' all, or are NULL, are re-encrypted with the default under ClsDataBase._Keys.
                ' After this every row decrypts to text.
                Cn._StrSql = "Declare @strDate nvarchar(max);"
                Cn._StrSql &= "set @strDate='" & _Str & "';"
                Cn._StrSql &= " Update Tb32 Set Col941 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@StrDate)"
                Cn._StrSql &= " where "
                Cn._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col941))='" & _Str & "'"
                Cn._StrSql &= " or "
                Cn._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col941)) is NULL "
                Cn._StrSql &= " or "
                Cn._StrSql &= "Col941 is NULL "

                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)


                ' Only rows whose decrypted Col941 is shorter than ten characters are read. The
                ' coalesce turns NULL into '0' (length 1) so such rows also qualify. The default
                ' itself is exactly ten characters long, so the step above keeps those rows out of
                ' this pass.
                Cn._StrSql = " Select Col304 as ID_TbHBedehiKosor"
                Cn._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col941)) as DtEjra_TbHBedehiKosor"
                Cn._StrSql &= ",(select 1 where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col941))='" & _Str & "') as Flg "

                Cn._StrSql &= "  From Tb32"
                Cn._StrSql &= " where Len(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col941)),'0'))<10"

                Cn._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                ' Each row starts from the default. A row with a NULL key is skipped entirely and
                ' is not updated.
                For Each _Dr In _Dt.Rows
                    Dim _strDate As String
                    _strDate = "1388/01/01"

                    If Not IsDBNull(_Dr("ID_TbHBedehiKosor")) Then

                        If Not IsDBNull(_Dr("DtEjra_TbHBedehiKosor")) Then

                            ' A six-digit numeric value is cut into three pairs. For example,
                            ' "880215" becomes "88", separator, "02", separator, "15". Numeric
                            ' text of any other length, such as "13880215", keeps the default.
                            If IsNumeric(_Dr("DtEjra_TbHBedehiKosor")) Then
                                If _Dr("DtEjra_TbHBedehiKosor").ToString.Length = 6 Then
                                    _strDate = _Dr("DtEjra_TbHBedehiKosor").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator & ((IIf(_Dr("DtEjra_TbHBedehiKosor").ToString.Substring(2, 2).Length < 2, "0" & _Dr("DtEjra_TbHBedehiKosor").ToString.Substring(2, 2), _Dr("DtEjra_TbHBedehiKosor").ToString.Substring(2, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr("DtEjra_TbHBedehiKosor").ToString.Substring(4, 2).Length < 2, "0" & _Dr("DtEjra_TbHBedehiKosor").ToString.Substring(4, 2), _Dr("DtEjra_TbHBedehiKosor").ToString.Substring(4, 2))))
                                End If
                            Else
                                ' Text that IsDate accepts is split on ClsGlobal._Dt_Seplator, and
                                ' its second and third parts are left-padded to two digits. With
                                ' "/" as the separator, "1390/2/5" becomes "1390/02/05".
                                If IsDate(_Dr.Item("DtEjra_TbHBedehiKosor")) Then
                                    _strDate = (_Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator) & (IIf((_Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1)).Length < 2, "0" & _Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1))) & ClsGlobal._Dt_Seplator & (IIf((_Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2)).Length < 2, "0" & _Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2), _Dr.Item("DtEjra_TbHBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2)))

                                End If
                            End If


                        End If

                        ' The chosen string is written back encrypted, for that row's Col304 only.
                        ' Every row gets its own statement, and _Bl keeps only the last result,
                        ' which gates the Col307 pass.
                        Cn._StrSql = "Declare @strDate nvarchar(max);"
                        Cn._StrSql &= "set @strDate='" & _strDate & "';"
                        Cn._StrSql &= " Update Tb32 Set Col941 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@StrDate)"
                        Cn._StrSql &= " where Col304 = " & _Dr("ID_TbHBedehiKosor")
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                Next
            End If

            ' The Col307 pass repeats the Col941 pass step for step: fill the default, read values
            ' shorter than ten characters, reshape them, then write them back encrypted.
            _Dt = New DataTable("new")

            If _Bl Then
                _Str = "1388/01/01"


                ' Rows of Col307 that equal the default, fail to decrypt, or are NULL are reset to
                ' the encrypted default before the short values are read.
                Cn._StrSql = "Declare @strDate nvarchar(max);"
                Cn._StrSql &= "set @strDate='" & _Str & "';"
                Cn._StrSql &= " Update Tb32 Set Col307 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@StrDate)"
                Cn._StrSql &= " where "
                Cn._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col307))='" & _Str & "'"
                Cn._StrSql &= " or convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col307)) is NULL "
                Cn._StrSql &= " or "
                Cn._StrSql &= "Col307 is NULL "
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)


                ' Only the key and the decrypted Col307 text are read, and rows already ten
                ' characters long are left out.
                Cn._StrSql = " Select Col304 as ID_TbHBedehiKosor"
                Cn._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col307)) as Dt_HBedehiKosor"

                Cn._StrSql &= "  From Tb32"
                Cn._StrSql &= " where Len(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col307)),'0'))<10"

                Cn._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                For Each _Dr In _Dt.Rows
                    Dim _strDate As String
                    _strDate = "1388/01/01"

                    If Not IsDBNull(_Dr("ID_TbHBedehiKosor")) Then

                        If Not IsDBNull(_Dr("Dt_HBedehiKosor")) Then
                            ' The same reshaping rules apply here: six numeric digits become three
                            ' pairs, and text that IsDate accepts has its second and third parts
                            ' padded.
                            If IsNumeric(_Dr("Dt_HBedehiKosor")) Then
                                If _Dr("Dt_HBedehiKosor").ToString.Length = 6 Then
                                    _strDate = _Dr("Dt_HBedehiKosor").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator & ((IIf(_Dr("Dt_HBedehiKosor").ToString.Substring(2, 2).Length < 2, "0" & _Dr("Dt_HBedehiKosor").ToString.Substring(2, 2), _Dr("Dt_HBedehiKosor").ToString.Substring(2, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr("Dt_HBedehiKosor").ToString.Substring(4, 2).Length < 2, "0" & _Dr("Dt_HBedehiKosor").ToString.Substring(4, 2), _Dr("Dt_HBedehiKosor").ToString.Substring(4, 2))))
                                End If
                            Else
                                If IsDate(_Dr.Item("Dt_HBedehiKosor")) Then
                                    _strDate = (_Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator) & (IIf((_Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1)).Length < 2, "0" & _Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1))) & ClsGlobal._Dt_Seplator & (IIf((_Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2)).Length < 2, "0" & _Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2), _Dr.Item("Dt_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2)))

                                End If
                            End If


                        End If

                        ' Each Col307 row is rewritten by its key, so a row that matched no rule
                        ' is stored as the default.
                        Cn._StrSql = "Declare @strDate nvarchar(max);"
                        Cn._StrSql &= "set @strDate='" & _strDate & "';"
                        Cn._StrSql &= " Update Tb32 Set Col307 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@StrDate)"
                        Cn._StrSql &= " where Col304 = " & _Dr("ID_TbHBedehiKosor")
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                Next

            End If

            ' The Col308 pass follows the same steps. Its If block also holds the Col316 and
            ' Col2287 updates, so on this path those run only when the Col307 pass left _Bl True.
            _Dt = New DataTable("new")

            If _Bl Then
                Dim _strDate As String
                _strDate = "1388/01/01"


                ' Col308 rows equal to the default, undecryptable, or NULL are reset to the
                ' encrypted default first.
                Cn._StrSql = "Declare @strDate nvarchar(max);"
                Cn._StrSql &= "set @strDate='" & _strDate & "';"
                Cn._StrSql &= " Update Tb32 Set Col308 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@StrDate)"
                Cn._StrSql &= " where "
                Cn._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col308))='" & _strDate & "'"
                Cn._StrSql &= " or "
                Cn._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col308)) is NULL "
                Cn._StrSql &= " or "
                Cn._StrSql &= "Col308 is NULL "

                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                ' Only rows whose decrypted Col308 is shorter than ten characters, NULL included
                ' through the coalesce, are read.
                Cn._StrSql = " Select Col304 as ID_TbHBedehiKosor"
                Cn._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col308)) as DtSodor_HBedehiKosor"
                Cn._StrSql &= "  From Tb32"
                Cn._StrSql &= " where Len(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col308)),'0'))<10"
                Cn._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                For Each _Dr In _Dt.Rows

                    If Not IsDBNull(_Dr("ID_TbHBedehiKosor")) Then

                        ' _strDate is declared outside the loop here, so resetting it for each row
                        ' keeps one row's reshaped date from carrying over to the next row.
                        _strDate = "1388/01/01"

                        If Not IsDBNull(_Dr("DtSodor_HBedehiKosor")) Then

                            If IsNumeric(_Dr("DtSodor_HBedehiKosor")) Then
                                If _Dr("DtSodor_HBedehiKosor").ToString.Length = 6 Then
                                    ' For example, "880215" becomes "88", separator, "02",
                                    ' separator, "15". A numeric value of any other length keeps
                                    ' the default.
                                    _strDate = _Dr("DtSodor_HBedehiKosor").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator & ((IIf(_Dr("DtSodor_HBedehiKosor").ToString.Substring(2, 2).Length < 2, "0" & _Dr("DtSodor_HBedehiKosor").ToString.Substring(2, 2), _Dr("DtSodor_HBedehiKosor").ToString.Substring(2, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr("DtSodor_HBedehiKosor").ToString.Substring(4, 2).Length < 2, "0" & _Dr("DtSodor_HBedehiKosor").ToString.Substring(4, 2), _Dr("DtSodor_HBedehiKosor").ToString.Substring(4, 2))))
                                End If
                            Else
                                If IsDate(_Dr.Item("DtSodor_HBedehiKosor")) Then
                                    _strDate = (_Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator) & (IIf((_Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1)).Length < 2, "0" & _Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(1))) & ClsGlobal._Dt_Seplator & (IIf((_Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2)).Length < 2, "0" & _Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2), _Dr.Item("DtSodor_HBedehiKosor").ToString.Split(ClsGlobal._Dt_Seplator)(2)))

                                End If
                            End If


                        End If


                        ' Each Col308 row is rewritten encrypted by its key, and _Bl takes the
                        ' result of that update.
                        Cn._StrSql = "Declare @strDate nvarchar(max);"
                        Cn._StrSql &= "set @strDate='" & _strDate & "';"
                        Cn._StrSql &= " Update Tb32 Set Col308 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@StrDate)"
                        Cn._StrSql &= " where Col304 = " & _Dr("ID_TbHBedehiKosor")
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                Next


                ' Decrypted Col316 values below 4 other than zero become '1'. For example, 2 or 3
                ' becomes 1, while 4 or 7 stays unchanged. NULL coalesces to 0 and is excluded
                ' here.
                Cn._StrSql = "Declare @Type nvarchar(max);"
                Cn._StrSql &= "set @Type='" & 1 & "';"

                Cn._StrSql &= " Update Tb32 Set Col316 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Type)"
                Cn._StrSql &= " where coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)),0) < " & 4
                Cn._StrSql &= " and coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)),0) <> 0 "
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                ' Values that decrypt to zero, or are NULL, are stored as an encrypted '0', so
                ' after these two updates no value below 4 is left except 0 or 1.
                Cn._StrSql = "Declare @Type nvarchar(max);"
                Cn._StrSql &= "set @Type='" & 0 & "';"

                Cn._StrSql &= " Update Tb32 Set Col316 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Type)"
                Cn._StrSql &= " where coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)),0) = 0 "
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                ' An empty or zero Col2287 takes the current region value, passed as text and then
                ' encrypted.
                Cn._StrSql = "Declare @id_Manategh nvarchar(max);"
                Cn._StrSql &= "set @id_Manategh='" & ClsGlobal._CurrentMantaghe & "';"

                Cn._StrSql &= " Update Tb32 Set Col2287 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@id_Manategh)"
                Cn._StrSql &= " where coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2287)),0) = 0 "
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

            End If

        Else

            ' The other database kinds keep the plain layout, with numeric and nvarchar columns
            ' and no encryption.
            If Not _Bl Then
                ' The plain create uses the same column set as Temp_Tb32 above, so both layouts
                ' carry the same data columns.
                Cn._StrSql = " create Table Tb32 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        Cn._StrSql &= "Col304 numeric(18,0) identity(1,1) primary key,"
                        Cn._StrSql &= "Col855 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        Cn._StrSql &= "Col304 bigint identity(1,1) primary key,"
                        Cn._StrSql &= "Col855 Numeric(18,0) null,"
                    ' On Send and Receive, Col855 becomes the identity primary key and Col304 is a
                    ' plain bigint that holds the key value copied from elsewhere.
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        Cn._StrSql &= "Col855 bigint identity(1,1) primary key,"
                        Cn._StrSql &= "Col304 bigint,"
                End Select
                Cn._StrSql &= "Col305 Numeric(18,0) null,"
                Cn._StrSql &= "Col309 Numeric(18,0) null,"
                Cn._StrSql &= "Col310 Numeric(18,0) null,"
                Cn._StrSql &= "Col311 Numeric(18,0) null,"
                Cn._StrSql &= "Col312 Numeric(18,0) null,"
                Cn._StrSql &= "Col313 Numeric(18,0) null,"
                Cn._StrSql &= "Col314 Numeric(18,0) null,"
                Cn._StrSql &= "Col315 Numeric(18,0) null,"
                Cn._StrSql &= "Col316 Numeric(18,0) null,"
                Cn._StrSql &= "Col2287 Numeric(18,0) null,"
                Cn._StrSql &= "Col306 nvarchar(100) null,"
                Cn._StrSql &= "Col307 nvarchar(100) null,"
                Cn._StrSql &= "Col308 nvarchar(100) null,"
                Cn._StrSql &= "Col610 Numeric(18,0) null,"
                Cn._StrSql &= "Col611 Numeric(18,0) null,"
                Cn._StrSql &= "Col612 Numeric(18,0) null,"
                Cn._StrSql &= "Col829 Numeric(18,0) null,"
                Cn._StrSql &= "Col842 Numeric(18,0) null,"
                ' Col941 is nvarchar(10) not null. It is exactly wide enough for the ten-character
                ' form the date passes produce.
                Cn._StrSql &= "Col941 nvarchar(10) not null,"
                Cn._StrSql &= "Col613 nvarchar(100)null )"
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' As on the encrypted path, rows with -1 in Col309 go first, and a failed delete
                ' keeps the column loop from running.
                Cn._StrSql = "Delete from Tb32 Where Col309=-1"
                _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                Dim cnt As Integer = 0
                ' Same probe-then-alter-or-add loop as the encrypted path, but each column's plain
                ' type is chosen from its schema name.
                While _TbSchema.Columns.Count > cnt And _Bl = True
                    Cn._StrSql = "Select " & ClsTbHBedehiKosorData._ColumnName(_TbSchema.Columns(cnt).ColumnName) & " From Tb32"

                    _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' For example, a missing column on a Local database produces "Alter Table Tb32
                    ' Add Column <name> ...", while on Network it produces "... Add <name> ...".
                    Cn._StrSql = " Alter Table Tb32" & IIf(_Bl, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHBedehiKosorData._ColumnName(_TbSchema.Columns(cnt).ColumnName)

                    Select Case _TbSchema.Columns(cnt).ColumnName
                        Case "ID_TbHBedehiKosor"

                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    Cn._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    Cn._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                                    Cn._StrSql &= " bigint "
                            End Select
                        ' On Send, the transfer column becomes the identity primary key. On
                        ' Network, Local_SqlExperss, Local and Transfer it is a nullable numeric.
                        Case "ID_TbHBedehiKosor_Transfer"

                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    Cn._StrSql &= " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    Cn._StrSql &= " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    Cn._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "ID_TBPrs"
                            Cn._StrSql &= " Numeric(18,0) null "

                        Case "ID_TbHokms"
                            Cn._StrSql &= " Numeric(18,0) null "

                        Case "Mabna"
                            Cn._StrSql &= " Numeric(18,0) null "


                        Case "ID_Log_TbHBedehiKosor"
                            Cn._StrSql &= " Numeric(18,0) null "

                        Case "Sahm_Mostakhdem"
                            Cn._StrSql &= " Numeric(18,0) null "
                        Case "sal"
                            Cn._StrSql &= " Numeric(18,0) null "
                        Case "mah"
                            Cn._StrSql &= " Numeric(18,0) null "
                        Case "roz"
                            Cn._StrSql &= " Numeric(18,0) null "

                        Case "Type_Bedhi", "ID_Mantaghe_TbHBedhiKosor"
                            Cn._StrSql &= " Numeric(18,0) null "



                        Case "Sn_HBedehiKosor"
                            Cn._StrSql &= " nvarchar(100) null "

                        ' The three date columns are nvarchar(10), the width of the padded form
                        ' the passes below write.
                        Case "Dt_HBedehiKosor"
                            Cn._StrSql &= " nvarchar(10) null "
                        Case "DtSodor_HBedehiKosor"
                            Cn._StrSql &= " nvarchar(10) null "

                        Case "DtEjra_TbHBedehiKosor"
                            Cn._StrSql &= " nvarchar(10) null "


                        Case "TedadGhest"
                            Cn._StrSql &= " Numeric(18,0) null  "

                        Case "FiGhest"
                            Cn._StrSql &= " Numeric(18,0) null "

                        Case "Status", "Serial", "ID_TbUser", "ID_TbHBedehiKosor_Transfer"
                            Cn._StrSql &= " Numeric(18,0) null "


                        ' This is the only wide text column, at 4000 characters.
                        Case "Sahm_Mostakhdem_H"
                            Cn._StrSql &= " nvarchar(4000) null "

                    End Select

                    ' The key column ID_TbHBedehiKosor is only added when the probe found it
                    ' missing, never altered. On a Receive database, or on Send once it exists,
                    ' ID_TbHBedehiKosor_Transfer is left alone; on Receive, when the probe finds it
                    ' missing, _Bl stays False, the message shows and the loop ends.
                    If _TbSchema.Columns(cnt).ColumnName.ToLower <> "ID_TbHBedehiKosor".ToLower And (Not (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And _Bl)) Or _TbSchema.Columns(cnt).ColumnName.ToLower <> "ID_TbHBedehiKosor_Transfer".ToLower) Then
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    ElseIf Not _Bl And _TbSchema.Columns(cnt).ColumnName.ToLower = "ID_TbHBedehiKosor".ToLower Then
                        ' As on the encrypted path, the key column is executed only when its probe
                        ' failed, so it is added but never altered.
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _Bl Then MsgBox("خطا در به روزرسانی سربرگ بدهی کسور")
                    cnt = cnt + 1

                End While


            End If
            ' The plain Col941 pass has no reset step first. NULL values are picked up through the
            ' coalesce and end up with the default.
            _Dt = New DataTable("new")

            If _Bl Then
                Cn._StrSql = " Select Col304 as ID_TbHBedehiKosor"
                Cn._StrSql &= ",Col941 as DtEjra_TbHBedehiKosor"
                Cn._StrSql &= "  From Tb32"
                ' Only values shorter than ten characters are read, so rows already in full form,
                ' the default included, are not touched.
                Cn._StrSql &= " where Len(coalesce(Col941,'0'))<10"
                Cn._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                For Each _Dr In _Dt.Rows
                    If Not IsDBNull(_Dr("ID_TbHBedehiKosor")) Then
                        Dim _strDate As String
                        _strDate = "1388/01/01"

                        ' Item(1) is the date column of the select above, and Item(0) is the key.
                        If Not IsDBNull(_Dr.Item(1)) Then

                            If IsNumeric(_Dr.Item(1)) Then
                                ' For example, the numeric "880215" becomes "88", separator, "02",
                                ' separator, "15". Other numeric lengths keep the default.
                                If _Dr.Item(1).ToString.Length = 6 Then
                                    _strDate = _Dr.Item(1).ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator & ((IIf(_Dr.Item(1).ToString.Substring(2, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(2, 2), _Dr.Item(1).ToString.Substring(2, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr.Item(1).ToString.Substring(4, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(4, 2), _Dr.Item(1).ToString.Substring(4, 2))))
                                End If
                            Else
                                ' Unlike the encrypted branch there is no IsDate check. Any
                                ' non-numeric text, an empty string included, is split on
                                ' ClsGlobal._Dt_Seplator; text giving fewer than three parts
                                ' keeps the default.
                                If _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator).Length >= 3 Then
                                    _strDate = (_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator) & (IIf((_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1)).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1))) & ClsGlobal._Dt_Seplator & (IIf((_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2)).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2)))
                                End If
                            End If


                        End If

                        ' The value is written as a quoted plain string, because this layout
                        ' stores dates as nvarchar.
                        Cn._StrSql = " Update Tb32 Set Col941 ='" & _strDate & "'"
                        Cn._StrSql &= " where Col304 = " & _Dr("ID_TbHBedehiKosor")
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                Next
            End If


            ' The Col307 pass adds handling for two-part values that the other date passes do not
            ' have.
            _Dt = New DataTable("new")
            If _Bl Then
                Cn._StrSql = " Select Col304 as ID_TbHBedehiKosor"
                Cn._StrSql &= ",Col307 as Dt_HBedehiKosor"

                Cn._StrSql &= "  From Tb32"
                Cn._StrSql &= " where Len(coalesce(Col307,'0'))<10"
                Cn._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                For Each _Dr In _Dt.Rows
                    If Not IsDBNull(_Dr("ID_TbHBedehiKosor")) Then
                        Dim _strDate As String
                        _strDate = "1388/01/01"

                        If Not IsDBNull(_Dr.Item(1)) Then
                            If IsNumeric(_Dr.Item(1)) Then
                                If _Dr.Item(1).ToString.Length = 6 Then
                                    _strDate = _Dr.Item(1).ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator & ((IIf(_Dr.Item(1).ToString.Substring(2, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(2, 2), _Dr.Item(1).ToString.Substring(2, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr.Item(1).ToString.Substring(4, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(4, 2), _Dr.Item(1).ToString.Substring(4, 2))))
                                End If
                            Else
                                ' Blank or whitespace-only text keeps the default.
                                If _Dr.Item(1).ToString.Trim <> "" Then
                                    ' Exactly three parts: the second and third parts are padded
                                    ' to two digits. With "/" as the separator, "1390/2/5" becomes
                                    ' "1390/02/05". One part, or more than three, keeps the
                                    ' default.
                                    If _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator).Length = 3 Then
                                        _strDate = (_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator) & (IIf((_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1)).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1))) & ClsGlobal._Dt_Seplator & (IIf((_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2)).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2)))
                                    Else
                                        If _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator).Length = 2 Then
                                            ' A four-character first part with at least nine
                                            ' characters in total is read by position. For
                                            ' example, "1390/0215" gives "1390", then characters
                                            ' 5–6 "02", then 7–8 "15".
                                            If _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0).Length = 4 AndAlso _Dr.Item(1).ToString.Length >= 9 Then
                                                _strDate = (_Dr.Item(1).ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator) & ((IIf(_Dr.Item(1).ToString.Substring(5, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(5, 2), _Dr.Item(1).ToString.Substring(5, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr.Item(1).ToString.Substring(7, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(7, 2), _Dr.Item(1).ToString.Substring(7, 2))))
                                            End If
                                            ' A six-character first part holds year and month. For
                                            ' example, "139002/5" becomes "1390", "02", and the
                                            ' padded "05". The two conditions exclude each other
                                            ' because the first part cannot be both four and six
                                            ' characters long.
                                            If _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0).Length = 6 Then
                                                _strDate = (_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0).Substring(0, 4) & ClsGlobal._Dt_Seplator) & ((IIf(_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0).Substring(4, 2).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0).Substring(4, 2), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0).Substring(4, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1))))
                                            End If

                                        End If
                                    End If
                                End If
                            End If

                        End If

                        ' Each selected row is rewritten by its key, and a row matching no rule is
                        ' stored as the default.
                        Cn._StrSql = " Update Tb32 Set Col307 ='" & _strDate & "'"
                        Cn._StrSql &= " where Col304 = " & _Dr("ID_TbHBedehiKosor")
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                Next
            End If
            ' The Col308 pass uses the three-part rule only, with no two-part handling.
            _Dt = New DataTable("new")
            If _Bl Then
                Cn._StrSql = " Select Col304 as ID_TbHBedehiKosor"
                Cn._StrSql &= ",Col308 as DtSodor_HBedehiKosor"

                Cn._StrSql &= "  From Tb32"
                Cn._StrSql &= " where Len(coalesce(Col308,'0'))<10"
                Cn._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                For Each _Dr In _Dt.Rows
                    If Not IsDBNull(_Dr("ID_TbHBedehiKosor")) Then
                        Dim _strDate As String
                        _strDate = "1388/01/01"

                        If Not IsDBNull(_Dr.Item(1)) Then

                            If IsNumeric(_Dr.Item(1)) Then
                                If _Dr.Item(1).ToString.Length = 6 Then
                                    _strDate = _Dr.Item(1).ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator & ((IIf(_Dr.Item(1).ToString.Substring(2, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(2, 2), _Dr.Item(1).ToString.Substring(2, 2))) & ClsGlobal._Dt_Seplator & (IIf(_Dr.Item(1).ToString.Substring(4, 2).Length < 2, "0" & _Dr.Item(1).ToString.Substring(4, 2), _Dr.Item(1).ToString.Substring(4, 2))))

                                End If
                            Else
                                ' Blank text, or text giving fewer than three parts, keeps the
                                ' default.
                                If _Dr.Item(1).ToString.Trim <> "" AndAlso _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator).Length >= 3 Then

                                    _strDate = (_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator) & (IIf((_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1)).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(1))) & ClsGlobal._Dt_Seplator & (IIf((_Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2)).Length < 2, "0" & _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2), _Dr.Item(1).ToString.Split(ClsGlobal._Dt_Seplator)(2)))

                                End If
                            End If


                        End If

                        ' Each selected row is written back as plain text by its key.
                        Cn._StrSql = " Update Tb32 Set Col308='" & _strDate & "'"
                        Cn._StrSql &= " where Col304 = " & _Dr("ID_TbHBedehiKosor")
                        _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                Next
            End If

            ' Unlike the encrypted path, these three updates run regardless of _Bl. For example, a
            ' Col316 of 2 or 3 becomes 1, 0 and NULL are left to the next statement, and 4 or more
            ' stays unchanged.
            Cn._StrSql = " Update Tb32 Set Col316=" & 1
            Cn._StrSql &= " where coalesce(Col316,0) < " & 4
            Cn._StrSql &= " and coalesce(Col316,0) <> 0 "
            _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

            ' Zero and NULL both end up stored as an explicit 0.
            Cn._StrSql = " Update Tb32 Set Col316=" & 0
            Cn._StrSql &= " where coalesce(Col316,0) = 0 "
            _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

            ' The region value is joined into the statement as an unquoted literal, and it fills
            ' only rows where Col2287 is NULL or 0.
            Cn._StrSql = " Update Tb32 Set Col2287=" & ClsGlobal._CurrentMantaghe
            Cn._StrSql &= " where coalesce(Col2287,0) = 0 "
            _Bl = Cn._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

        End If

        ' _Bl is overwritten by each statement, so the returned value reports the last one run,
        ' not the first failure.
        Return _Bl

    End Function
End Class
