' Creates or upgrades the personnel table Tb22, choosing by database type between a varbinary
' column layout and a plain nvarchar/numeric layout. The function first probes the table with a
' Select. A failed probe leads to a Create Table. A successful one leads to a pass over
' ClsPrs.Columns that probes each column and issues Alter Column or Add for it. In the varbinary
' layout, a table that still has non-varbinary columns is first rebuilt through Temp_Tb22 and
' _Modify_Table, and then the function calls itself to run the column pass. Each call uses one
' ClsDataBase whose _StrSql is reassigned before every database call, and _Value carries each
' call's Boolean result to the end.
Imports System.Data.SqlClient
Partial Public Class FrmUpdateDataBase
    Inherits Form
#Region "alter"
    ''' <summary>
    ''' Brings table Tb22 up to the current column layout and returns True only when every step
    ''' succeeds. A None type means the current database (_Current_DataBase), and _strPath is passed
    ''' unchanged to every _ExecuteDatabase call. Network and Local_SqlExperss select the
    ''' encrypted varbinary layout; every other type takes the plain-text branch.
    ''' </summary>
    Public Shared Function _Alter_ClsPrs(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = _TypeDataBase.None, Optional _strPath As String = "") As Boolean
        ' _Clsprs is used only for its Columns collection. Those column names drive the per-column
        ' pass, and each name goes through ClsPrs._AddColumns to get the text placed in the SQL.
        Dim _Clsprs As New ClsPrs
        ' The database calls below take no SQL argument, and _StrSql is set before each one, so
        ' each call works on whatever _StrSql holds at that moment.
        Dim _Mlb As New ClsDataBase
        ' _Value holds the result of the latest database call. It serves as the table-exists test,
        ' the column-exists test, the loop's continue flag and the function's return value.
        Dim _Value As Boolean
        ' _dt and _Dv are used only in the varbinary branch, to hold and filter the catalog rows
        ' that describe Tb22's current column types.
        Dim _dt As DataTable
        Dim _Dv As DataView

        ' The probe selects the whole table; any failure of this query is read as "Tb22 is
        ' missing" and leads to a Create Table below.
        _Mlb._StrSql = "Select * From Tb22"
        ' The IIf resolves None to _Current_DataBase for this first call only. IIf returns Object,
        ' so CType converts the result back to the enum.
        _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
        ' Rewriting the parameter here means every later call, the catalog read and the recursive
        ' call all receive the resolved type rather than None.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' Because the type is already resolved, a None argument lands in this branch exactly when
        ' _Current_DataBase is one of these two types.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' Table missing: create it in the varbinary layout and return the outcome of that
            ' create.
            If Not _Value Then
                ' Only the key Col170 is a numeric identity; every data column is varbinary(max),
                ' which the cleanup step later reads with DecryptByPassPhrase.
                _Mlb._StrSql = " create Table Tb22 ( "
                _Mlb._StrSql &= "Col170 numeric(18,0) identity(1,1) primary key,"
                ' Col935 is included only for the three _Manategh values tested here. The same
                ' three-value test decides whether ID_TbPrs_Transfer is touched in the column
                ' pass.
                If _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Or _CurrentMantaghe = _Manategh._Tehran_Ostan_EdarehKol Or _CurrentMantaghe = _Manategh._Test Then _Mlb._StrSql &= "Col935 varbinary(max) null,"
                _Mlb._StrSql &= "Col164 varbinary(max) null,"
                _Mlb._StrSql &= "Col154 varbinary(max) null,"
                _Mlb._StrSql &= "Col139 varbinary(max) null,"
                _Mlb._StrSql &= "Col135 varbinary(max) null,"
                _Mlb._StrSql &= "Col163 varbinary(max) null,"
                _Mlb._StrSql &= "Col173 varbinary(max) null,"
                _Mlb._StrSql &= "Col158 varbinary(max) null,"
                _Mlb._StrSql &= "Col156 varbinary(max) null,"
                _Mlb._StrSql &= "Col142 varbinary(max) null,"
                _Mlb._StrSql &= "Col149 varbinary(max) null,"
                _Mlb._StrSql &= "Col456 varbinary(max) null,"
                _Mlb._StrSql &= "Col157 varbinary(max) null,"
                _Mlb._StrSql &= "Col145 varbinary(max) null,"
                _Mlb._StrSql &= "Col148 varbinary(max) null,"
                _Mlb._StrSql &= "Col137 varbinary(max) null,"
                _Mlb._StrSql &= "Col594 varbinary(max) null,"
                _Mlb._StrSql &= "Col593 varbinary(max) null,"
                _Mlb._StrSql &= "Col722 varbinary(max) null,"
                _Mlb._StrSql &= "Col147 varbinary(max) null,"
                _Mlb._StrSql &= "Col144 varbinary(max) null,"
                _Mlb._StrSql &= "Col167 varbinary(max) null,"
                _Mlb._StrSql &= "Col210 varbinary(max) null,"
                _Mlb._StrSql &= "Col243 varbinary(max) null,"
                _Mlb._StrSql &= "Col159 varbinary(max) null,"
                _Mlb._StrSql &= "Col177 varbinary(max) null,"
                _Mlb._StrSql &= "Col166 varbinary(max) null,"
                _Mlb._StrSql &= "Col172 varbinary(max) null,"
                _Mlb._StrSql &= "Col155 varbinary(max) null,"
                _Mlb._StrSql &= "Col143 varbinary(max) null,"
                _Mlb._StrSql &= "Col136 varbinary(max) null,"
                _Mlb._StrSql &= "Col160 varbinary(max) null,"
                _Mlb._StrSql &= "Col138 varbinary(max) null,"
                _Mlb._StrSql &= "Col162 varbinary(max) null,"
                _Mlb._StrSql &= "Col151 varbinary(max) null,"
                _Mlb._StrSql &= "Col2128 varbinary(max) null,"
                _Mlb._StrSql &= "Col150 varbinary(max) null,"
                _Mlb._StrSql &= "Col146 varbinary(max) null,"
                _Mlb._StrSql &= "Col152 varbinary(max) null,"
                _Mlb._StrSql &= "Col2134 varbinary(max) null,"
                _Mlb._StrSql &= "Col244 varbinary(max) null,"
                _Mlb._StrSql &= "Col169 varbinary(max) null,"
                _Mlb._StrSql &= "Col241 varbinary(max) null,"
                _Mlb._StrSql &= "Col141 varbinary(max) null,"
                _Mlb._StrSql &= "Col174 varbinary(max) null,"
                _Mlb._StrSql &= "Col175 varbinary(max) null,"
                _Mlb._StrSql &= "Col161 varbinary(max) null,"
                _Mlb._StrSql &= "Col168 varbinary(max) null,"
                _Mlb._StrSql &= "Col140 varbinary(max) null,"
                _Mlb._StrSql &= "Col454 varbinary(max) null,"
                _Mlb._StrSql &= "Col455 varbinary(max) null,"
                _Mlb._StrSql &= "Col176 varbinary(max) null,"
                _Mlb._StrSql &= "Col153 varbinary(max) null,"
                _Mlb._StrSql &= "Col171 varbinary(max) null,"
                _Mlb._StrSql &= "Col165 varbinary(max) null,"
                _Mlb._StrSql &= "Col828 varbinary(max) null,"
                _Mlb._StrSql &= "Col888 varbinary(max) null,"
                _Mlb._StrSql &= "Col889 varbinary(max) null,"
                _Mlb._StrSql &= "Col890 varbinary(max) null,"
                _Mlb._StrSql &= "Col891 varbinary(max) null,"
                _Mlb._StrSql &= "Col892 varbinary(max) null,"
                _Mlb._StrSql &= "Col966 varbinary(max) null,"
                _Mlb._StrSql &= "Col1046 varbinary(max) null,"
                _Mlb._StrSql &= "Col1047 varbinary(max) null,"
                _Mlb._StrSql &= "Col2147 varbinary(max) null,"
                _Mlb._StrSql &= "Col2292 varbinary(max) null,"
                _Mlb._StrSql &= "Col178 varbinary(max))"

                ' _Value now reports whether the Create Table succeeded and is returned as is. A
                ' newly created table gets no column pass and no row cleanup.
                _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
            Else
                ' Reads the column types from the region's own catalog (misarele plus the region
                ' value). It excludes the key Col170, which stays numeric in both layouts.
                _Mlb._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Mlb._StrSql &= " where TABLE_NAME ='Tb22'"
                _Mlb._StrSql &= " and COLUMN_NAME <>'Col170'"
                _dt = New DataTable("Tb22")
                ' _ReadData fills _dt with one row per non-key column of Tb22, holding COLUMN_NAME
                ' and DATA_TYPE. Its return value is not checked. If it fills nothing, the filter
                ' below counts zero and control goes straight to the column pass.
                _Mlb._ReadData(_dt, _Var_Type_DataBase, _strPath, False)
                _Dv = New DataView
                _Dv.Table = _dt
                ' The filter keeps only the columns whose DATA_TYPE is not varbinary. Example: if
                ' Col164 is still nvarchar and every other column is varbinary, the count is 1 and
                ' the rebuild runs.
                _Dv.RowFilter = ("DATA_TYPE<>'varbinary'")
                If _Dv.Count <> 0 Then
                    ' Temp_Tb22 has the plain layout, with Col935 for every region. Col170 here
                    ' has no identity or primary key, so Temp_Tb22 accepts any Col170 values,
                    ' duplicates included.
                    _Mlb._StrSql = " create Table Temp_Tb22 ( "
                    _Mlb._StrSql &= "Col170 numeric(18,0) ,"
                    _Mlb._StrSql &= "Col935 numeric(18,0) null,"
                    _Mlb._StrSql &= "Col164 nvarchar(4000) null,"
                    _Mlb._StrSql &= "Col154 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col139 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col135 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col163 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col173 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col158 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col156 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col142 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col149 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col456 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col157 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col145 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col148 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col137 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col594 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col593 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col722 numeric(18,0) null,"
                    _Mlb._StrSql &= "Col147 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col144 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col167 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col210 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col243 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col159 nvarchar(4000) null,"
                    _Mlb._StrSql &= "Col177 nvarchar(200) null,"
                    _Mlb._StrSql &= "Col166 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col172 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col155 nvarchar(4000) null,"
                    _Mlb._StrSql &= "Col143 nvarchar(200) null,"
                    _Mlb._StrSql &= "Col136 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col160 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col138 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col162 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col151 nvarchar(4000) null,"
                    _Mlb._StrSql &= "Col2128 numeric(18,0) null,"
                    _Mlb._StrSql &= "Col150 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col146 nvarchar(400) null,"
                    _Mlb._StrSql &= "Col152 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col2134 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col244 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col169 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col241 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col141 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col174 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col175 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col161 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col168 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col140 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col454 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col455 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col176 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col153 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col171 nvarchar(2) Null,"
                    _Mlb._StrSql &= "Col165 nvarchar(100) null,"
                    _Mlb._StrSql &= "Col828 numeric(1,0) null,"
                    _Mlb._StrSql &= "Col888 numeric(2,0) null,"
                    _Mlb._StrSql &= "Col889 numeric(3,0) null,"
                    _Mlb._StrSql &= "Col890 numeric(1,0) null,"
                    _Mlb._StrSql &= "Col891 numeric(1,0) null,"
                    _Mlb._StrSql &= "Col892 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col966 numeric(3,0) null,"
                    _Mlb._StrSql &= "Col1046 numeric(2,0) null,"
                    _Mlb._StrSql &= "Col1047 numeric(2,0) null,"
                    _Mlb._StrSql &= "Col2147 nvarchar(10) null,"
                    _Mlb._StrSql &= "Col2292 numeric(18,0) null,"
                    _Mlb._StrSql &= "Col178 nvarchar(100))"
                    ' If Temp_Tb22 cannot be created, for example because a table of that name
                    ' already exists, the function returns False at once and Tb22 is not touched.
                    If _Mlb._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then
                        ' _Modify_Table receives the table name, the key column name and
                        ' _Dv.Table. DataView.Table is the whole catalog result in _dt, not only
                        ' the rows that pass RowFilter.
                        _Value = _Modify_Table("Tb22", "Col170", _Dv.Table, Nothing, _Var_Type_DataBase, _strPath)
                    Else
                        Return False
                    End If
                    ' The result of _Modify_Table is overwritten here: the function calls itself
                    ' with the resolved type and the same path and returns what that rerun
                    ' returns. The rerun probes Tb22 and reads the catalog again. It reaches the
                    ' column pass only once no non-varbinary column other than Col170 remains;
                    ' while one remains, each call rebuilds and recurses again.
                    _Value = _Alter_ClsPrs(_Var_Type_DataBase, _strPath)
                Else
                    ' _i indexes ClsPrs.Columns. It is local to this branch and starts at 0 on
                    ' every call, including the recursive one.
                    Dim _i As Integer = 0
                    ' At this point _StrSql still holds the catalog query, so this call runs that
                    ' query again. Its success sets _Value to True, which lets the loop start.
                    _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                    ' The loop walks ClsPrs.Columns in order and stops after the first failed
                    ' step, because every step writes its outcome to _Value. With an empty
                    ' collection no column is touched, and the cleanup still runs if _Value is
                    ' True.
                    While _i < _Clsprs.Columns.Count And _Value = True
                        ' Selecting the single column succeeds only if it exists in Tb22, so
                        ' _Value becomes the column-exists flag that chooses between alter and
                        ' add.
                        _Mlb._StrSql = "Select " & ClsPrs._AddColumns(_Clsprs.Columns(_i).ColumnName) & " From Tb22"
                        _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                        ' An existing column gets "alter Column <name>" and a missing one gets "
                        ' Add <name>". The type here is always Network or Local_SqlExperss, so the
                        ' " Add Column " form is never chosen in this branch. Example: a missing
                        ' ordinary column becomes " Alter Table Tb22 Add <name> varbinary(max)"
                        ' once the Select Case appends the type.
                        _Mlb._StrSql = " Alter Table Tb22" + IIf(_Value = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsPrs._AddColumns(_Clsprs.Columns(_i).ColumnName)
                        ' Select Case matches the names exactly as written, while the If chain
                        ' below compares the lowercased names.
                        Select Case _Clsprs.Columns(_i).ColumnName
                            Case "ID_TbPrs"
                                ' The key keeps its numeric identity primary key. The If chain
                                ' below only runs this text when the probe found the key missing.
                                _Mlb._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case "ID_TbPrs_Transfer"
                                ' For any other region ID_TbPrs_Transfer gets no type text, and
                                ' the If chain below does not run the statement, so that column is
                                ' neither added nor altered.
                                If _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Or _CurrentMantaghe = _Manategh._Tehran_Ostan_EdarehKol Or _CurrentMantaghe = _Manategh._Test Then
                                    _Mlb._StrSql &= " varbinary(max) null"
                                End If
                            Case Else
                                _Mlb._StrSql &= " varbinary(max)"
                        End Select
                        ' Outside the three regions ID_TbPrs_Transfer is skipped, and _Value is
                        ' forced to True so a missing column does not end the loop.
                        If Not (_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Or _CurrentMantaghe = _Manategh._Tehran_Ostan_EdarehKol Or _CurrentMantaghe = _Manategh._Test) And _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs_Transfer".ToLower Then
                            _Value = True
                        ElseIf Not _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs".ToLower And (Not _Var_Type_DataBase = _TypeDataBase.Receive Or (_Var_Type_DataBase = _TypeDataBase.Receive And Not _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs_Transfer".ToLower)) Then
                            ' Every column except ID_TbPrs reaches this call, because the type is
                            ' never Receive in this branch. The statement runs whether the column
                            ' exists (alter) or not (add), so each existing data column is set to
                            ' varbinary(max).
                            _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                        ElseIf _Value = False And _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs".ToLower Then
                            ' ID_TbPrs is touched only when the probe found it missing. An
                            ' existing key is left alone, and _Value stays True from the probe.
                            _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                        ElseIf _Value = False And Not _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs".ToLower Then
                            _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                        End If
                        ' A failed step shows the message box. Because _Value is now False, the
                        ' loop ends after this iteration, so at most one message appears per pass.
                        If Not _Value Then MsgBox("خطا در به روزرسانی اطلاعات پرسنل")
                        _i += 1
                    End While
                    ' The cleanup runs only after every column step has succeeded.
                    If _Value Then
                        _Mlb._StrSql = " Delete From Tb22"
                        ' Deletes rows whose Col136 is null or does not decrypt with
                        ' ClsDataBase._Keys. DecryptByPassPhrase yields NULL when the passphrase
                        ' does not match the data, so rows whose Col136 was not encrypted with
                        ' that passphrase are also removed.
                        _Mlb._StrSql &= " Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col136)) is null "
                        _Mlb._StrSql &= " or Col136 is null "
                        _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                    End If
                End If
            End If
        Else
            ' The plain layout serves every other type, such as Local, Transfer, Send and Receive.
            ' The same probe result chooses between create and column pass.
            If Not _Value Then
                _Mlb._StrSql = " create Table Tb22 ( "
                ' The key depends on the type. Local and Transfer use a bigint identity Col170.
                ' Send makes Col935 the identity key and keeps Col170 as a plain bigint. Any other
                ' type (such as Receive) appends no key column, and the table starts at
                ' Col164.
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _Mlb._StrSql &= "Col170 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _Mlb._StrSql &= "Col170 bigint identity(1,1) primary key,"
                    Case _TypeDataBase.Send
                        _Mlb._StrSql &= "Col935 bigint identity(1,1) primary key,"
                        _Mlb._StrSql &= "Col170 bigint,"
                End Select
                ' From here the data columns, their order and their types match Temp_Tb22 column
                ' for column. Col935 appears in this table only for Send.
                _Mlb._StrSql &= "Col164 nvarchar(4000) null,"
                _Mlb._StrSql &= "Col154 nvarchar(100) null,"
                _Mlb._StrSql &= "Col139 nvarchar(100) null,"
                _Mlb._StrSql &= "Col135 nvarchar(100) null,"
                _Mlb._StrSql &= "Col163 nvarchar(100) null,"
                _Mlb._StrSql &= "Col173 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col158 nvarchar(10) null,"
                _Mlb._StrSql &= "Col156 nvarchar(10) null,"
                _Mlb._StrSql &= "Col142 nvarchar(10) null,"
                _Mlb._StrSql &= "Col149 nvarchar(10) null,"
                _Mlb._StrSql &= "Col456 nvarchar(10) null,"
                _Mlb._StrSql &= "Col157 nvarchar(10) null,"
                _Mlb._StrSql &= "Col145 nvarchar(10) null,"
                _Mlb._StrSql &= "Col148 nvarchar(100) null,"
                _Mlb._StrSql &= "Col137 nvarchar(100) null,"
                _Mlb._StrSql &= "Col594 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col593 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col722 numeric(18,0) null,"
                _Mlb._StrSql &= "Col147 nvarchar(100) null,"
                _Mlb._StrSql &= "Col144 nvarchar(100) null,"
                _Mlb._StrSql &= "Col167 nvarchar(100) null,"
                _Mlb._StrSql &= "Col210 nvarchar(100) null,"
                _Mlb._StrSql &= "Col243 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col159 nvarchar(4000) null,"
                _Mlb._StrSql &= "Col177 nvarchar(200) null,"
                _Mlb._StrSql &= "Col166 nvarchar(100) null,"
                _Mlb._StrSql &= "Col172 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col155 nvarchar(4000) null,"
                _Mlb._StrSql &= "Col143 nvarchar(200) null,"
                _Mlb._StrSql &= "Col136 nvarchar(100) null,"
                _Mlb._StrSql &= "Col160 nvarchar(100) null,"
                _Mlb._StrSql &= "Col138 nvarchar(100) null,"
                _Mlb._StrSql &= "Col162 nvarchar(100) null,"
                _Mlb._StrSql &= "Col151 nvarchar(4000) null,"
                _Mlb._StrSql &= "Col2128 numeric(18,0) null,"
                _Mlb._StrSql &= "Col150 nvarchar(100) null,"
                _Mlb._StrSql &= "Col146 nvarchar(400) null,"
                _Mlb._StrSql &= "Col152 nvarchar(100) null,"
                _Mlb._StrSql &= "Col2134 nvarchar(100) null,"
                _Mlb._StrSql &= "Col244 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col169 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col241 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col141 nvarchar(100) null,"
                _Mlb._StrSql &= "Col174 nvarchar(100) null,"
                _Mlb._StrSql &= "Col175 nvarchar(100) null,"
                _Mlb._StrSql &= "Col161 nvarchar(100) null,"
                _Mlb._StrSql &= "Col168 nvarchar(100) null,"
                _Mlb._StrSql &= "Col140 nvarchar(100) null,"
                _Mlb._StrSql &= "Col454 nvarchar(100) null,"
                _Mlb._StrSql &= "Col455 nvarchar(100) null,"
                _Mlb._StrSql &= "Col176 nvarchar(100) null,"
                _Mlb._StrSql &= "Col153 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col171 nvarchar(2) Null,"
                _Mlb._StrSql &= "Col165 nvarchar(100) null,"
                _Mlb._StrSql &= "Col828 numeric(1,0) null,"
                _Mlb._StrSql &= "Col888 numeric(2,0) null,"
                _Mlb._StrSql &= "Col889 numeric(3,0) null,"
                _Mlb._StrSql &= "Col890 numeric(1,0) null,"
                _Mlb._StrSql &= "Col891 numeric(1,0) null,"
                _Mlb._StrSql &= "Col892 nvarchar(10) null,"
                _Mlb._StrSql &= "Col966 numeric(3,0) null,"
                _Mlb._StrSql &= "Col1046 numeric(2,0) null,"
                _Mlb._StrSql &= "Col1047 numeric(2,0) null,"
                _Mlb._StrSql &= "Col2147 nvarchar(10) null,"
                _Mlb._StrSql &= "Col2292 numeric(18,0) null,"
                _Mlb._StrSql &= "Col178 nvarchar(100))"

                ' _Value reports whether the Create Table succeeded. As in the varbinary branch, a
                ' new table gets no column pass and no cleanup.
                _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
            Else
                ' Plain-layout column pass. The probe that found Tb22 left _Value True, which
                ' starts the loop.
                Dim _i As Integer = 0
                While _i < _Clsprs.Columns.Count And _Value = True
                    _Mlb._StrSql = "Select " & ClsPrs._AddColumns(_Clsprs.Columns(_i).ColumnName) & " From Tb22"
                    _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                    ' The type is never Network or Local_SqlExperss in this branch, so a missing
                    ' column gets "Add Column <name>" and an existing one gets "alter Column
                    ' <name>".
                    _Mlb._StrSql = " Alter Table Tb22" + IIf(_Value = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsPrs._AddColumns(_Clsprs.Columns(_i).ColumnName)
                    ' Each listed name appends its plain SQL type. A name that matches no Case
                    ' appends nothing, and the statement is still run if the If chain below
                    ' selects it.
                    Select Case _Clsprs.Columns(_i).ColumnName
                        Case "ID_Mantaghe"
                            _Mlb._StrSql &= " numeric(18,0) "
                        Case "ID_TbPrs"
                            ' The key's type follows the database type: numeric identity for
                            ' Network and Local_SqlExperss, bigint identity for Local and
                            ' Transfer, and plain bigint for Send. Any other type, such as
                            ' Receive, appends no type text.
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Mlb._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _Mlb._StrSql &= " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _Mlb._StrSql &= " bigint "
                            End Select
                        Case "Address"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "Bimeh"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "CMeli"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Code"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Cshobe"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Day"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "DtBargharari"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "dtBazneshastegi"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "DtBorn"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "dtEstekhdam"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "Dt_Form"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "DtFot"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "DtMadrak"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "TypeSandoughBazneshastegi"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "Family"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "GorohErfaghi"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "GorohTashvighi"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "ID_Mantaghe"
                            _Mlb._StrSql &= " numeric(18,0) null  "
                        Case "Isar"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Jensiat"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "kPosti"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "madrak"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "MahTagrobe"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "mBargharariHoghogh"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "Mborn"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "Mob"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Month"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "MsBargharari"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "MSodor"
                            _Mlb._StrSql &= " nvarchar(200) null  "
                        Case "Name"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Nbank"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "NFather"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Nshobe"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Post"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "ID_TbPost"
                            _Mlb._StrSql &= " numeric(18,0) null  "
                        Case "Raste"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "ReshteMadrak"
                            _Mlb._StrSql &= " nvarchar(4000) null  "
                        Case "RotbeShoghli"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "PerfectTalent"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "RozTagrobe"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "Sabghe"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "SalTagrobe"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "serialSh"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "SeriHarf"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "SeriNumber"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "ShHesab"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "ShMostakhdem"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "ShSh"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "SnDaftarKol"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Sn_Form"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "StateBaz"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "Tabaghe"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "Tedad"
                            _Mlb._StrSql &= " nvarchar(2) Null"
                        Case "Tel"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "TypeEstekhdam"
                            _Mlb._StrSql &= " nvarchar(100) null  "
                        Case "TabagheTashvighi"
                            _Mlb._StrSql &= " numeric(18,0) null  "
                        Case "Status_Taahol"
                            _Mlb._StrSql &= " numeric(2,0) null  "
                        Case "RegionShahrdari_TbPrs"
                            _Mlb._StrSql &= " numeric(3,0) null  "
                        Case "InsuranceOmr_TbPrs"
                            _Mlb._StrSql &= " numeric(1,0) null  "
                        Case "StatusWife_TbPrs"
                            _Mlb._StrSql &= " numeric(2,0) null  "
                        Case "ChildNo"
                            _Mlb._StrSql &= " numeric(3,0) null  "
                        Case "Rank", "GradeRotbe"
                            _Mlb._StrSql &= " numeric(2,0) null  "
                        Case "Dt_Ejra", "DtMoafiatKosor"
                            _Mlb._StrSql &= " nvarchar(10) null  "
                        Case "Dt_Ejra", "FlgCheck_Id_Mantaghe_TbPrs"
                            _Mlb._StrSql &= " numeric(18,0) null  "
                        ' ID_TbPrs_Transfer gets a nullable numeric only for Receive. For every
                        ' other type _Value is forced to True, so the column is never added there
                        ' and a missing one does not stop the loop.
                        Case "ID_TbPrs_Transfer"
                            If _Var_Type_DataBase = _TypeDataBase.Receive Then
                                _Mlb._StrSql &= " numeric(18,0) null  "
                            Else
                                _Value = True
                            End If
                    End Select
                    ' For Receive, every column other than ID_TbPrs and ID_TbPrs_Transfer is run
                    ' whether it exists (alter) or not (add). For any other type this condition
                    ' never holds, so only the ElseIf branches can run, and they run only for
                    ' missing columns. Existing columns therefore keep their current type.
                    If (Not _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs".ToLower) And (_Var_Type_DataBase = _TypeDataBase.Receive And Not _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs_Transfer".ToLower) Then
                        _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                    ElseIf _Value = False And _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs".ToLower Then
                        _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                    ElseIf _Value = False And Not _Clsprs.Columns(_i).ColumnName.ToLower = "ID_TbPrs".ToLower Then
                        _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                    End If
                    If Not _Value Then MsgBox("خطا در به روزرسانی اطلاعات پرسنل")
                    _i += 1
                End While
                ' Here the cleanup removes only rows with a null Col136. There is no decryption
                ' test, because the plain layout stores Col136 as nvarchar(100).
                If _Value Then
                    _Mlb._StrSql = " Delete From Tb22"
                    _Mlb._StrSql &= " Where Col136 is null "
                    _Value = _Mlb._ExecuteDatabase(CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase), _strPath, False)
                End If
            End If
        End If
        ' Returns the outcome of the last step that ran: the create, the first failed column step,
        ' the cleanup delete, or the recursive rerun on the conversion path.
        Return _Value
    End Function
#End Region
End Class
