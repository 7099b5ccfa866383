' Brings table Tb117 into line with the columns of ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.
' If the table is missing it creates it. Otherwise it either adds and re-declares columns one at a
' time or rebuilds the table. The one shared function first probes the table with a SELECT, then
' resolves the database type and picks one of two layouts. On Network and Local_SqlExperss, every
' column except the key is varbinary(max); other types use plain numeric and nvarchar columns. On
' the server types, a table that still has non-varbinary columns is rebuilt through a new
' Temp_Tb117 and _Modify_Table instead of being altered in place. All SQL goes through one
' ClsDataBase instance, whose _StrSql is overwritten before each call, and the Boolean outcome of
' the last step is returned.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports System.Resources

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Alter ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData"

    ''' <summary>
    ''' Returns True when the final create, rebuild or column statement succeeded.
    ''' _Var_Type_DaTabase chooses both the layout and the target handed to ClsDataBase; None means
    ''' ClsGlobal._Current_DataBase. _strPath is passed unchanged to every database call. In the
    ''' column loops, a failure shows a message box and stops the loop, so later columns are left as
    ''' they are.
    ''' </summary>
    Public Shared Function _Alter_ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData(Optional _Var_Type_DaTabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _strPath As String = "") As Boolean

        ' Only its Columns collection is used. Each column name drives one probe and one ALTER
        ' statement in the loops below, and the SQL name comes from the shared _AddColumns.
        Dim _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData
        ' One command object serves every statement. Each step overwrites _StrSql just before the
        ' execute or read call that runs it.
        Dim _ClsDatabse As New ClsDataBase

        ' Existence probe. The code treats a True result as meaning Tb117 already exists, and a
        ' False result sends both layout branches to CREATE TABLE.
        _ClsDatabse._StrSql = "Select * From Tb117"
        ' The type is resolved inline here because _Var_Type_DaTabase is rewritten from None only
        ' after this call.
        Dim Result As Boolean = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)

        ' None is resolved to the current database type here, so the layout below follows the
        ' database that is actually used.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.None Then _Var_Type_DaTabase = ClsGlobal._Current_DataBase
        ' Server layout: every column other than the key is stored as varbinary(max).
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not Result Then
                ' Creates the table from scratch in the full server layout, so no column loop runs
                ' on this path.
                _ClsDatabse._StrSql = " create Table Tb117 ( "
                ' Col2316 is the identity primary key and the only column here that is not
                ' varbinary.
                _ClsDatabse._StrSql += "Col2316 numeric(18,0) identity(1,1) primary key,"
                _ClsDatabse._StrSql += "Col2355 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2317 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2318 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2350 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2339 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2342 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2385 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2346 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2347 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2349 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2352 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2353 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2354 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2348 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2351 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2319 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2320 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2321 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2322 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2324 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2325 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2323 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2326 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2327 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2328 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2381 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2383 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2384 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2329 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2330 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2331 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2332 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2333 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2334 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2335 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2336 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2337 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2432 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2338 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2340 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2341 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2343 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2344 Varbinary(max) null,"
                _ClsDatabse._StrSql += "Col2345 Varbinary(max) null)"
                ' Result takes the CREATE's success, and the method returns it unchanged.
                Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' Reads the column types from the database for the current region
                ' (ClsGlobal._CurrentMantaghe), through the type and path passed.
                _ClsDatabse._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDatabse._StrSql += " where TABLE_NAME ='Tb117'"
                ' The key is numeric in this layout, so it is left out. Otherwise it would always
                ' pass the varbinary filter below and force a rebuild on every call.
                _ClsDatabse._StrSql += " and COLUMN_NAME <>'Col2316'"
                Dim DataTable As New DataTable("Tb117")
                ' Fills DataTable with one row per non-key column of Tb117, giving its name and
                ' its stored type.
                _ClsDatabse._ReadData(DataTable, _Var_Type_DaTabase, _strPath, False)
                Dim DataView As New DataView
                DataView.Table = DataTable
                ' Keeps only columns whose stored type is not varbinary, for example a Col2318
                ' still declared as nvarchar.
                DataView.RowFilter = "DATA_TYPE<>'varbinary'"
                ' One or more remaining rows means some column still holds a plain type, so the
                ' table is rebuilt. With zero rows, every non-key column is already varbinary, and
                ' the loop below adds the missing columns and re-declares the existing ones.
                If DataView.Count <> 0 Then
                    ' Same column order as Tb117. The types match the Local and Transfer layout
                    ' further down, except that Col2316 is a plain nullable numeric(18,0) rather
                    ' than an identity key.
                    _ClsDatabse._StrSql = " create Table Temp_Tb117 ( "
                    _ClsDatabse._StrSql += "Col2316 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2355 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2317 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2318 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2350 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2339 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2342 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2385 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2346 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2347 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2349 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2352 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2353 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2354 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2348 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2351 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2319 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2320 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2321 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2322 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2324 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2325 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2323 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2326 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2327 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2328 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2381 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2383 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2384 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2329 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2330 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2331 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2332 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2333 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2334 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2335 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2336 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2337 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2432 numeric(18,0) null,"
                    _ClsDatabse._StrSql += "Col2338 numeric(18,0) null,"
                    ' Col2340, Col2341 and Col2343 keep one decimal place, numeric(18,1), both
                    ' here and in the Local layout.
                    _ClsDatabse._StrSql += "Col2340 numeric(18,1) null,"
                    _ClsDatabse._StrSql += "Col2341 numeric(18,1) null,"
                    _ClsDatabse._StrSql += "Col2343 numeric(18,1) null,"
                    _ClsDatabse._StrSql += "Col2344 nvarchar(4000) null,"
                    _ClsDatabse._StrSql += "Col2345 nvarchar(4000) null)"
                    ' Temp_Tb117 must exist before _Modify_Table runs. If this CREATE fails, the
                    ' method returns False before Tb117 is touched.
                    If _ClsDatabse._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) = True Then
                        ' Passes the table name, its key column and DataView.Table. That is the
                        ' whole DataTable read above, not only the rows kept by RowFilter. On
                        ' success, Result still holds True from the first probe, and that is what
                        ' is returned.
                        If _Modify_Table("Tb117", "Col2316", DataView.Table, Nothing, _Var_Type_DaTabase, _strPath) = False Then : Return False : End If
                    Else
                        Return False
                    End If
                Else
                    ' Tb117 exists and its non-key columns are all varbinary, so each column of
                    ' the data class is now either added or re-declared as varbinary(max).
                    Dim i As Integer = 0
                    ' Result is True on entry because this branch runs only when the table exists.
                    ' The loop ends right after the first failed statement.
                    While i < _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns.Count And Result
                        ' Per-column probe: selecting just that column succeeds only if it already
                        ' exists, and that outcome picks between alter and add on the next
                        ' statement.
                        _ClsDatabse._StrSql = "Select " + ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._AddColumns(_ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName) + " From Tb117"
                        Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)

                        ' In this branch the type is always Network or Local_SqlExperss, so the
                        ' add form is always " Add ". For a column whose SQL name is N, a missing
                        ' column gives " Alter Table Tb117 Add N varbinary(max) Null ", and an
                        ' existing one gives " Alter Table Tb117 alter Column N varbinary(max)
                        ' Null ".
                        _ClsDatabse._StrSql = " Alter Table Tb117" + IIf(Result, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._AddColumns(_ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName)
                        Select Case _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName
                            ' Only the main ID column keeps the identity primary key declaration.
                            ' Every other name falls to varbinary(max).
                            Case "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                                _ClsDatabse._StrSql += " numeric(18,0) identity(1,1) primary key "
                            Case Else
                                _ClsDatabse._StrSql += " varbinary(max) Null "
                        End Select
                        ' Non-key columns always run their statement. The key column runs only
                        ' when its probe failed, so it can be added but is never altered.
                        If _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName.ToLower <> "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi".ToLower Then
                            Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        ElseIf (Not Result And _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName.ToLower = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi".ToLower) Then
                            Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        End If
                        ' The message appears at most once per call, because the While condition
                        ' ends the loop as soon as Result is False.
                        If Not Result Then
                            MsgBox("خطا در به روزرسانی سربرگ پاداش پایان خدمت")
                        End If
                        i += 1
                    End While
                End If
            End If
        Else
            ' Reached for Local, Transfer and Send. These layouts use plain numeric and
            ' nvarchar types instead of varbinary.
            If Not Result Then
                ' Non-server layout: the first two columns depend on the type, and all later
                ' columns are shared.
                _ClsDatabse._StrSql = " create Table Tb117 ( "

                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDatabse._StrSql += "Col2316 numeric(18,0) identity(1,1) primary key,"
                        _ClsDatabse._StrSql += "Col2355 Varbinary(max) null,"
                    ' Local and Transfer make Col2316 the bigint identity key and keep Col2355 as
                    ' a nullable number.
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDatabse._StrSql += "Col2316 bigint identity(1,1) primary key,"
                        _ClsDatabse._StrSql += "Col2355 numeric(18,0) null,"
                    ' Send swaps the roles: Col2355 becomes the identity key and Col2316 is a
                    ' plain bigint.
                    Case ClsGlobal._TypeDataBase.Send
                        _ClsDatabse._StrSql += "Col2355 bigint identity(1,1) primary key,"
                        _ClsDatabse._StrSql += "Col2316 bigint,"

                End Select

                ' From here on, every type gets the same column types, which match Temp_Tb117
                ' above.
                _ClsDatabse._StrSql += "Col2317 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2318 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2350 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2339 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2342 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2385 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2346 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2347 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2349 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2352 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2353 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2354 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2348 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2351 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2319 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2320 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2321 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2322 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2324 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2325 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2323 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2326 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2327 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2328 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2381 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2383 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2384 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2329 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2330 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2331 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2332 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2333 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2334 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2335 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2336 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2337 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2432 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2338 numeric(18,0) null,"
                _ClsDatabse._StrSql += "Col2340 numeric(18,1) null,"
                _ClsDatabse._StrSql += "Col2341 numeric(18,1) null,"
                _ClsDatabse._StrSql += "Col2343 numeric(18,1) null,"
                _ClsDatabse._StrSql += "Col2344 nvarchar(4000) null,"
                _ClsDatabse._StrSql += "Col2345 nvarchar(4000) null)"
                ' Result takes the CREATE's success. No column loop runs after a fresh create.
                Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' The table exists, so each column of the data class is probed and then added or
                ' re-declared with its own type from the Select Case below.
                Dim i As Integer = 0
                While i < _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns.Count And Result
                    _ClsDatabse._StrSql = "Select " + ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._AddColumns(_ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName) + " From Tb117"
                    Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)

                    ' In this branch the type is never Network or Local_SqlExperss, so a missing
                    ' column uses " Add Column ". For example, on Local a missing
                    ' Zarib_By_Ghavanin column whose SQL name is N gives " Alter Table Tb117 Add
                    ' Column N numeric(18,1) null ".
                    _ClsDatabse._StrSql = " Alter Table Tb117" + IIf(Result, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._AddColumns(_ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName)
                    ' A column name not listed in these cases gets no type appended, so its
                    ' statement ends with the column name.
                    Select Case _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName
                        Case "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            ' The main ID column is the identity key for Local and Transfer, but a
                            ' plain bigint for Send.
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDatabse._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDatabse._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDatabse._StrSql += " bigint "
                            End Select
                        ' For Send, the _Transfer column carries the identity key instead. Other
                        ' types keep it as a nullable numeric(18,0).
                        Case "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDatabse._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _ClsDatabse._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDatabse._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        ' From this case on, every column has one declaration for all types,
                        ' either numeric(18,0) null or nvarchar(4000) null as listed, apart from
                        ' the Zarib columns below.
                        Case "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                        Case "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                        Case "ID_TbPrs"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "Sn_Form"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                        Case "Dt_Form"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                        Case "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                        Case "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        ' These two names share a single numeric(18,0) declaration.
                        Case "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"

                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        Case "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,0) null "
                        ' The three Zarib columns are the only ones in this list declared with one
                        ' decimal place, numeric(18,1).
                        Case "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,1) null "
                        Case "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,1) null "
                        Case "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " numeric(18,1) null "
                        Case "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                        Case "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _ClsDatabse._StrSql += " nvarchar(4000) null "
                    End Select
                    ' As in the server loop, an existing key column (and, for Send, the existing
                    ' _Transfer identity key) is skipped, and Result keeps the probe's True value.
                    If _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName.ToLower <> "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi".ToLower And Not (_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Send And _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.Columns(i).ColumnName.ToLower = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer".ToLower) Then
                        ' Runs the alter or add statement for every ordinary column, whether or
                        ' not the probe found it.
                        Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not Result Then
                        ' Reached only for the main ID column, or the Send _Transfer column, when
                        ' its probe failed. The missing key is then added with its declaration
                        ' from the Select Case.
                        Result = _ClsDatabse._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' Same single message as in the server loop; the While condition then stops at
                    ' this column.
                    If Not Result Then
                        MsgBox("خطا در به روزرسانی سربرگ پاداش پایان خدمت")
                    End If
                    ' Moves to the next column. The loop condition checks Result again before that
                    ' column is probed.
                    i += 1
                End While
            End If
        End If
        ' True means the last step succeeded: the CREATE, the rebuild through _Modify_Table, or
        ' the final column statement. It is also True when the table existed and the data class
        ' has zero columns, because neither loop then runs.
        Return Result
    End Function

#End Region

End Class
