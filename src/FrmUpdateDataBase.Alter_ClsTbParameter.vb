' Brings table Tb20 to the column layout the program expects, then cleans its rows, and reports
' whether the last statement it ran succeeded. _Alter_ClsTbParameter first probes the table with a
' SELECT and creates it when the probe fails. Otherwise it walks the columns of a ClsParameter
' instance and alters or adds each one. For Network and Local_SqlExperss every non-key column is
' varbinary(max) holding EncryptByPassPhrase output, while the other types use plain numeric and
' nvarchar columns. Unless _Update_Only_Columns is True, a fixed sequence of DELETE and UPDATE
' statements then removes duplicate and listed rows, assigns owners from Tb17 and normalises some
' values, reading Col106 and Col1179 decrypted or plain to match the layout. One ClsDataBase
' instance carries every statement through its _StrSql property, so each step overwrites the
' previous text before running it.
Imports misarel.ClsGlobal

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form
#Region "New"


    ''' <summary>
    ''' Takes the database type to work on (None means _Current_DataBase), a path passed to some of
    ''' the ClsDataBase calls, and a flag that stops the method after the column phase. It returns
    ''' at once with the temp-table result when an encrypted table still has non-varbinary columns.
    ''' It returns False at once when the plain-layout Tb17 lookup finds more than one row.
    ''' Otherwise it returns whatever _Success holds after the last statement, so the value reflects
    ''' the step that last set it, not every step.
    ''' </summary>
    Public Shared Function _Alter_ClsTbParameter(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "", Optional ByVal _Update_Only_Columns As Boolean = False) As Boolean
        ' Holds the outcome of the most recent ClsDataBase call. Nearly every statement below
        ' assigns it, and the While loops and the If _Success blocks read it to decide whether to
        ' go on.
        Dim _Success As Boolean
        ' Only the Columns collection of this object is read. Its column names, in their order,
        ' decide which Tb20 columns the two While loops alter or add, and the Select Case blocks
        ' match those names to choose each column's SQL type.
        Dim TbParameter As New ClsParameter
        Dim l_ClsDataBase As New ClsDataBase
        ' Probes for the table with a plain SELECT. Any failure is taken to mean the table is
        ' absent, which sends both layout branches to their CREATE TABLE step. The IIf resolves
        ' None to _Current_DataBase here because the resolution below has not run yet.
        l_ClsDataBase._StrSql = "Select * From Tb20"
        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Only Network and Local_SqlExperss get the encrypted layout, where every column except
        ' the key is varbinary(max). None is resolved to _Current_DataBase first, so the branch
        ' matches the database its statements run against.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' The probe failed, so the table is created in the encrypted layout: a numeric(18,0)
            ' identity primary key and five varbinary(max) columns. The column loop does not run
            ' after a create, so a freshly created table goes straight to the cleanup phase with
            ' _Success set by the CREATE.
            If Not _Success Then
                l_ClsDataBase._StrSql = " create Table Tb20 ( "
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        l_ClsDataBase._StrSql += "Col108" & " numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        l_ClsDataBase._StrSql += "Col108" & " bigint identity(1,1) primary key,"
                End Select
                l_ClsDataBase._StrSql += "Col453" & " varbinary(max) null,"
                l_ClsDataBase._StrSql += "Col106" & " varbinary(max) null,"
                l_ClsDataBase._StrSql += "Col1179" & " varbinary(max) null,"
                l_ClsDataBase._StrSql += "Col107" & " varbinary(max) ,"
                l_ClsDataBase._StrSql += "Col2211" & " varbinary(max) )"
                ' The result of the create becomes _Success. If it failed, every _Success-gated
                ' cleanup block is skipped, but the steps from the type 204 deletion onward still
                ' run.
                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' The column list comes from the database named misarele followed by
                ' _CurrentMantaghe, whatever connection runs the query. Col108 is left out because
                ' the key keeps its numeric identity type.
                l_ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from [misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                l_ClsDataBase._StrSql += " where TABLE_NAME ='Tb20'"
                l_ClsDataBase._StrSql += " and COLUMN_NAME <>'Col108'"
                Dim l_dtCheck As New DataTable("Tb20")
                ' _ReadData is given None and an empty path, so it runs on the current connection.
                ' It fills l_dtCheck with one row per non-key column listed for Tb20, holding the
                ' column name and its SQL type name.
                l_ClsDataBase._ReadData(l_dtCheck, _TypeDataBase.None, "", False)


                Dim l_dv As New DataView
                l_dv.Table = l_dtCheck
                ' A row left by this filter means some non-key column is still stored with a
                ' non-varbinary type, so the table is still in the plain layout and is handed to
                ' the conversion step instead of the per-column loop. Example: if Col107 reports
                ' nvarchar and every other column varbinary, the view holds one row and the
                ' conversion runs.
                l_dv.RowFilter = "DATA_TYPE<>'varbinary'"
                If l_dv.Count <> 0 Then
                    ' Conversion path. Temp_Tb20 is created with the plain layout, including a key
                    ' without identity. The filtered column rows are then passed to _Modify_Table
                    ' with the table name and the key column. Because of AndAlso, _Modify_Table is
                    ' called only when the CREATE succeeds. The Return leaves the method at once,
                    ' so neither the column loop nor the cleanup phase runs, whatever
                    ' _Update_Only_Columns says.
                    l_ClsDataBase._StrSql = " create Table Temp_Tb20 ( "
                    l_ClsDataBase._StrSql += "Col108" & " numeric(18,0) ,"
                    l_ClsDataBase._StrSql += "Col453" & " numeric(18,0) null,"
                    l_ClsDataBase._StrSql += "Col106" & " numeric(18,0) null,"
                    l_ClsDataBase._StrSql += "Col1179" & " numeric(18,0) null,"
                    l_ClsDataBase._StrSql += "Col107" & " nvarchar(4000) null ,"
                    l_ClsDataBase._StrSql += "Col2211" & " nvarchar(4000) null   )"
                    Return l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False) AndAlso _Modify_Table("Tb20", "Col108", l_dv.Table, Nothing)
                End If
                ' Status indexes TbParameter.Columns. The loop condition also tests _Success, so
                ' the first failing column ends the loop after its message. Example: with six
                ' columns and a failure on the third, the fourth to sixth are not touched, and
                ' _Success stays False going into the cleanup phase.
                Dim Status As Integer = 0

                While Status < TbParameter.Columns.Count And _Success

                    ' Probe for one column: selecting it by the name ClsParameter._AddColumns
                    ' returns succeeds only when Tb20 already has that column. The result decides
                    ' between ALTER COLUMN and ADD on the next line.
                    l_ClsDataBase._StrSql = "Select " & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & " From Tb20"
                    _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Inside this branch the type is always Network or Local_SqlExperss, so the
                    ' inner IIf yields ' Add '. This is only the statement head: the Select Case
                    ' appends the SQL type, and the If block after it decides whether the
                    ' statement runs.
                    l_ClsDataBase._StrSql = " Alter Table Tb20" + IIf(_Success = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName)
                    Select Case TbParameter.Columns(Status).ColumnName
                        ' The key column gets its identity primary-key definition. This text runs
                        ' only when the probe found the key column missing, because the If after
                        ' the Select Case skips an existing key. SQL Server cannot give an
                        ' existing column IDENTITY through ALTER COLUMN.
                        Case "Id_TbPara"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    l_ClsDataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    l_ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        Case Else
                            ' Every other column becomes varbinary(max) NULL, the type that holds
                            ' EncryptByPassPhrase output in this layout.
                            l_ClsDataBase._StrSql += " varbinary(max) NULL "
                            ' Value_TbPara gets extra handling. The ALTER to varbinary(max) is
                            ' tried first, and only if it fails does the column go through a
                            ' copy-and-rebuild sequence using a helper column whose name ends in
                            ' 00. The ALTER text is saved first so it can be put back for the
                            ' common execution below.
                            If TbParameter.Columns(Status).ColumnName = "Value_TbPara" Then
                                Dim _Old_StrSql As String = l_ClsDataBase._StrSql
                                ' A failure here starts the rebuild. On success, the same ALTER
                                ' runs again in the common execution below.
                                _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                If _Success = False Then
                                    ' The helper column can only exist at this point if an earlier
                                    ' call stopped before the step that drops it. It is probed
                                    ' first and added as varbinary(max) only when missing, so a
                                    ' repeat call reuses it instead of failing on a duplicate ADD.
                                    l_ClsDataBase._StrSql = "Select " & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "00" & " From Tb20"
                                    _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                                    If _Success = False Then
                                        l_ClsDataBase._StrSql = " Alter Table Tb20 add " & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "00" & "  varbinary(max) NULL"
                                        _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                    End If
                                    If _Success = True Then
                                        ' Copies each value, encrypted with the passphrase in
                                        ' ClsDataBase._Keys, into the helper column. The WHERE
                                        ' keeps only rows whose current value gives NULL from
                                        ' DecryptByPassPhrase, that is, rows not already holding
                                        ' output for this passphrase. All other rows leave the
                                        ' helper untouched.
                                        l_ClsDataBase._StrSql = " update Tb20 Set " & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "00" & "=EncryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & ")"
                                        l_ClsDataBase._StrSql += " where convert(varbinary(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & ")) IS NULL "
                                        _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                        If _Success = True Then
                                            ' With the data copied, the original column is dropped
                                            ' and re-added as varbinary(max), which gives it the
                                            ' target type without converting its old values in
                                            ' place. Each step runs only if the one before it
                                            ' succeeded, so a failure partway leaves the helper
                                            ' column and its data in place.
                                            l_ClsDataBase._StrSql = " Alter Table Tb20 Drop Column  " + ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName)
                                            _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                            If _Success = True Then
                                                l_ClsDataBase._StrSql = " Alter Table Tb20 add " + ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "  varbinary(max) NULL"
                                                _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                                If _Success = True Then
                                                    ' Copies the helper back. The re-added column is
                                                    ' NULL in every row, so DecryptByPassPhrase yields
                                                    ' NULL everywhere and the WHERE admits every row.
                                                    l_ClsDataBase._StrSql = " update Tb20 Set " + ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "=" & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "00"
                                                    l_ClsDataBase._StrSql += " where convert(varbinary(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & ")) IS NULL "
                                                    _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                                    If _Success = True Then
                                                        ' Drops the helper once its values are back in the
                                                        ' rebuilt column.
                                                        l_ClsDataBase._StrSql = " Alter Table Tb20 Drop Column  " + ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & "00"
                                                        _Success = l_ClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
                                                        ' Restores the saved ALTER text, so the common
                                                        ' execution below alters a column that is already
                                                        ' varbinary(max). When any earlier rebuild step
                                                        ' failed, this line is not reached and _StrSql still
                                                        ' holds the last statement that was built.
                                                        l_ClsDataBase._StrSql = _Old_StrSql
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                    ' Non-key columns always run their statement, so an existing column is altered
                    ' to varbinary(max) on every call. The key column runs its ADD only when its
                    ' probe failed, meaning the column is missing. An existing key is left alone,
                    ' and _Success keeps the probe's True.
                    If TbParameter.Columns(Status).ColumnName.ToLower <> "Id_TbPara".ToLower Then
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    ElseIf _Success = False And TbParameter.Columns(Status).ColumnName.ToLower = "Id_TbPara".ToLower Then
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' Shows a message box for the failed column. The loop condition then stops the
                    ' loop, so this loop shows at most one message per call.
                    If Not _Success Then
                        MsgBox("خطا در به روزرسانی پارامتر")
                    End If
                    Status += 1
                End While
            End If
        Else
            ' Plain layout for every other database type. When the probe failed, the table is
            ' created with numeric(18,0) columns for three values and nvarchar(4000) for the two
            ' text columns. Network and Local_SqlExperss never reach this branch, so the key is
            ' bigint identity for Local, Key, Transfer and License.
            If Not _Success Then
                l_ClsDataBase._StrSql = " create Table Tb20 ( "
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        l_ClsDataBase._StrSql += "Col108" & " numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Key, _TypeDataBase.Transfer, _TypeDataBase.License
                        l_ClsDataBase._StrSql += "Col108" & " bigint identity(1,1) primary key,"
                End Select
                l_ClsDataBase._StrSql += "Col453" & " numeric(18,0) null,"
                l_ClsDataBase._StrSql += "Col106" & " numeric(18,0) null,"
                l_ClsDataBase._StrSql += "Col1179" & " numeric(18,0) null,"
                l_ClsDataBase._StrSql += "Col107" & " nvarchar(4000) null ,"
                l_ClsDataBase._StrSql += "Col2211" & " nvarchar(4000) null )"
                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Same probe, ALTER-or-ADD and execute pattern as the encrypted loop, but with
                ' plain SQL types. Here the inner IIf always yields ' Add Column ' for a missing
                ' column, because the type is never Network or Local_SqlExperss in this branch.
                Dim Status As Integer = 0
                While Status < TbParameter.Columns.Count And _Success
                    l_ClsDataBase._StrSql = "Select " & ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName) & " From Tb20"
                    _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    l_ClsDataBase._StrSql = " Alter Table Tb20" + IIf(_Success = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsParameter._AddColumns(TbParameter.Columns(Status).ColumnName)
                    ' The SQL type comes from the TbParameter column name: three names map to
                    ' numeric(18,0) and two to nvarchar(4000). A name that matches none of the
                    ' cases gets no type text, so its statement ends right after the column name.
                    Select Case TbParameter.Columns(Status).ColumnName
                        Case "Id_TbMantaghe", "Type_TbPara", "Id_TbUser"
                            l_ClsDataBase._StrSql += " numeric(18,0) null "
                        Case "Value_TbPara", "Relation_TbPara"
                            l_ClsDataBase._StrSql += " nvarchar(4000) null "
                        ' Only the bigint identity case can apply in this branch. As in the
                        ' encrypted loop, the key statement runs only when the key column is
                        ' missing.
                        Case "Id_TbPara"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    l_ClsDataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Key, _TypeDataBase.Transfer, _TypeDataBase.Parameter, _TypeDataBase.License
                                    l_ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                            End Select
                    End Select
                    ' Every non-key column runs its statement with _strPath. The encrypted loop
                    ' passes an empty path in the matching place.
                    If TbParameter.Columns(Status).ColumnName.ToLower <> "Id_TbPara".ToLower Then
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf _Success = False And TbParameter.Columns(Status).ColumnName.ToLower = "Id_TbPara".ToLower Then
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _Success Then
                        MsgBox("خطا در به روزرسانی پارامتر")
                    End If
                    Status += 1
                End While
            End If
        End If

        ' Cleanup phase. With _Update_Only_Columns True nothing below runs, and the result is the
        ' column phase's _Success. Otherwise a fixed sequence of row deletions and updates
        ' follows. Some steps are gated by _Success; others, from the type 204 deletion on, run
        ' regardless and overwrite it.
        If Not _Update_Only_Columns Then


            Dim dt_Check As New DataTable("ASS")
            ' First deduplication, for the encrypted layout only and only after a successful
            ' column phase. Decrypted type and owner values are grouped, and only the smallest key
            ' in each group survives.
            If _Success And _Var_Type_DataBase <> _TypeDataBase.Parameter And (_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' A row is deleted when its key is not the minimum of any group from the inner
                ' query and it either has an owner that decrypts, or has none and carries one of
                ' the listed type values. Example: three rows decrypting to type 5 and owner 7,
                ' with keys 10, 12 and 15, form one group with minimum 10, so rows 12 and 15 are
                ' deleted.
                l_ClsDataBase._StrSql = " Delete From Tb20"
                l_ClsDataBase._StrSql += " where Col108 not in ("
                l_ClsDataBase._StrSql += " Select min(Id_TbPara)  From ("
                l_ClsDataBase._StrSql += " Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) as Id_TbUser"
                l_ClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) as  Type_TbPara"
                l_ClsDataBase._StrSql += ",Col108 as  Id_TbPara"
                l_ClsDataBase._StrSql += "  From Tb20"
                ' Rows enter the groups when their owner decrypts to a value, or when the owner is
                ' missing or undecryptable and the type is one of the listed values. SQL gives AND
                ' precedence over OR, so the long run of <> conditions after this attaches only to
                ' the second alternative, the ownerless rows.
                l_ClsDataBase._StrSql += " where (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is NOT NULL "
                l_ClsDataBase._StrSql += " and Col1179 is NOT NULL )"
                l_ClsDataBase._StrSql += " or ((( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is  NULL "
                l_ClsDataBase._StrSql += " or Col1179 is  NULL) "
                l_ClsDataBase._StrSql += " and (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 29
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 196
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 225
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 225
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 228
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 229
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 195 & ")))"
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 108
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 56
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 54
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 48
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 58
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 47
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 108
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 59
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 57
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 130
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 131
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 132
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 133
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 134
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 135
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 136
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 137
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 138
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 93
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 39
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 198
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 208
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 202
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 219
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 220
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 221
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 203
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 51
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 49
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 201
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 212
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 222
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 226
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 235
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 232
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 233
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 234
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 184
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 185
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 186
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 11
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 12
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 13
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 8
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 9
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 10
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 14
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 15
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 16
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 32
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 34
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 30
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 33
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 35
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 31
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 181
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 141
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 38
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 37
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 182
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 36
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 197
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 217
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 226
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 211
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 210
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 218
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))<>" & 183
                l_ClsDataBase._StrSql += " ) as tab  "
                ' Grouping on decrypted text rather than stored bytes lets equal values meet in
                ' one group, because EncryptByPassPhrase produces different bytes for the same
                ' plaintext on each call. The HAVING applies the same owner-or-listed-type rule to
                ' whole groups.
                l_ClsDataBase._StrSql += " group by Type_TbPara"
                l_ClsDataBase._StrSql += ",Id_TbUser"
                l_ClsDataBase._StrSql += " Having Id_TbUser is NOT NULL "
                l_ClsDataBase._StrSql += " or (Id_TbUser is NULL "
                l_ClsDataBase._StrSql += " and (Type_TbPara=" & 29
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 196
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 225
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 229
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 225
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 228
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 195 & ")))"
                ' The outer filter repeats the owner-or-listed-type rule, so a row that neither
                ' decrypts to an owner nor carries a listed type is never deleted by this
                ' statement, whatever its key.
                l_ClsDataBase._StrSql += " and ((convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is NOT NULL "
                l_ClsDataBase._StrSql += " and Col1179 is NOT NULL )"
                l_ClsDataBase._StrSql += " or(( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is  NULL "
                l_ClsDataBase._StrSql += " or Col1179 is  NULL) "
                l_ClsDataBase._StrSql += " and (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 29
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 196
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 225
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 229
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 225
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 228
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))= " & 195 & ")))"
                ' Runs through _ExecuteData on the current connection. Its result is overwritten
                ' by the next statement without being checked.
                _Success = l_ClsDataBase._ExecuteData(_TypeDataBase.None, "", False)

                ' Deletes rows whose Col453 does not decrypt to numeric text. ISNUMERIC returns 0
                ' for NULL, so rows with a NULL Col453, or one that does not decrypt with the
                ' passphrase, are deleted too.
                l_ClsDataBase._StrSql = " Delete From Tb20"
                l_ClsDataBase._StrSql += " where isnumeric(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col453)))=0"
                _Success = l_ClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
                ' Clears the owner of every row whose decrypted type is in the list that follows,
                ' leaving those rows ownerless. This runs whether or not the two deletes before it
                ' succeeded, and only its own result is kept in _Success.
                l_ClsDataBase._StrSql = "Update Tb20 set Col1179=NULL"
                l_ClsDataBase._StrSql += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                l_ClsDataBase._StrSql += 1 & ","
                l_ClsDataBase._StrSql += 2 & ","
                l_ClsDataBase._StrSql += 9 & ","
                l_ClsDataBase._StrSql += 15 & ","
                l_ClsDataBase._StrSql += 12 & ","
                l_ClsDataBase._StrSql += 5 & ","
                l_ClsDataBase._StrSql += 8 & ","
                l_ClsDataBase._StrSql += 14 & ","
                l_ClsDataBase._StrSql += 11 & ","
                l_ClsDataBase._StrSql += 6 & ","
                l_ClsDataBase._StrSql += 3 & ","
                l_ClsDataBase._StrSql += 10 & ","
                l_ClsDataBase._StrSql += 16 & ","
                l_ClsDataBase._StrSql += 13 & ","
                l_ClsDataBase._StrSql += 7 & ","
                l_ClsDataBase._StrSql += 45 & ","
                l_ClsDataBase._StrSql += 46 & ","
                l_ClsDataBase._StrSql += 30 & ","
                l_ClsDataBase._StrSql += 31 & ","
                l_ClsDataBase._StrSql += 32 & ","
                l_ClsDataBase._StrSql += 33 & ","
                l_ClsDataBase._StrSql += 34 & ","
                l_ClsDataBase._StrSql += 35 & ","
                l_ClsDataBase._StrSql += 36 & ","
                l_ClsDataBase._StrSql += 29 & ","
                l_ClsDataBase._StrSql += 43 & ","
                l_ClsDataBase._StrSql += 44 & ","
                l_ClsDataBase._StrSql += 54 & ","
                l_ClsDataBase._StrSql += 55 & ","
                l_ClsDataBase._StrSql += 56 & ","
                l_ClsDataBase._StrSql += 52 & ","
                l_ClsDataBase._StrSql += 51 & ","
                l_ClsDataBase._StrSql += 235 & ","
                l_ClsDataBase._StrSql += 232 & ","
                l_ClsDataBase._StrSql += 233 & ","
                l_ClsDataBase._StrSql += 234 & ","
                l_ClsDataBase._StrSql += 49 & ","
                l_ClsDataBase._StrSql += 201 & ","
                l_ClsDataBase._StrSql += 212 & ","
                l_ClsDataBase._StrSql += 222 & ","
                l_ClsDataBase._StrSql += 226 & ","
                l_ClsDataBase._StrSql += 184 & ","
                l_ClsDataBase._StrSql += 185 & ","
                l_ClsDataBase._StrSql += 186 & ","
                l_ClsDataBase._StrSql += 181 & ","
                l_ClsDataBase._StrSql += 141 & ","
                l_ClsDataBase._StrSql += 38 & ","
                l_ClsDataBase._StrSql += 37 & ","
                l_ClsDataBase._StrSql += 182 & ","
                l_ClsDataBase._StrSql += 36 & ","
                l_ClsDataBase._StrSql += 197 & ","
                l_ClsDataBase._StrSql += 208 & ","
                l_ClsDataBase._StrSql += 202 & ","
                l_ClsDataBase._StrSql += 219 & ","
                l_ClsDataBase._StrSql += 220 & ","
                l_ClsDataBase._StrSql += 221 & ","
                l_ClsDataBase._StrSql += 203 & ","
                l_ClsDataBase._StrSql += 39 & ")"
                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            ElseIf _Success And _Var_Type_DataBase = _TypeDataBase.Local Then
                ' Local counterpart of the deduplication, on plain columns. The correlated
                ' subquery is tied to the outer row's owner, with NULL counted as 0, and yields
                ' the smallest key of each type group for that owner. The outer row is deleted
                ' when its key is not among them. Example: ownerless rows of type 29 with keys 4
                ' and 9 both map to owner 0, so 4 stays and 9 is deleted.
                l_ClsDataBase._StrSql = " Delete From Tb20"
                l_ClsDataBase._StrSql += " where Col108 not in ("
                l_ClsDataBase._StrSql += " Select min(Id_TbPara)  From ("
                l_ClsDataBase._StrSql += " Select coalesce(tab1.Col1179,0) as Id_TbUser"
                l_ClsDataBase._StrSql += ",tab1.Col106 as  Type_TbPara"
                l_ClsDataBase._StrSql += ",tab1.Col108 as  Id_TbPara"
                l_ClsDataBase._StrSql += "  From Tb20"
                l_ClsDataBase._StrSql += " as tab1 where tab1.Col1179 is NOT NULL "
                l_ClsDataBase._StrSql += " or (tab1.Col1179 is  NULL "
                l_ClsDataBase._StrSql += " and ( tab1.Col106=" & 29
                l_ClsDataBase._StrSql += " or tab1.Col106=" & 196
                l_ClsDataBase._StrSql += " or tab1.Col106=" & 225
                l_ClsDataBase._StrSql += " or tab1.Col106=" & 229
                l_ClsDataBase._StrSql += " or tab1.Col106=" & 225
                l_ClsDataBase._StrSql += " or tab1.Col106=" & 228
                l_ClsDataBase._StrSql += " or tab1.Col106=" & 195 & "))"

                ' coalesce maps a NULL owner to 0 on both sides so ownerless rows can be matched
                ' to the outer row. As a result, a row stored with owner 0 falls into the same
                ' groups as ownerless rows.
                l_ClsDataBase._StrSql += " and coalesce(tab1.Col1179,0)=coalesce(Tb20.Col1179,0)"
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 108
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 56
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 54
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 48
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 58
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 47
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 108
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 59
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 57
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 130
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 131
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 132
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 133
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 134
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 135
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 136
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 137
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 138
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 93
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 39
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 198
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 208
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 202
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 219
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 220
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 221
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 203
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 51
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 49
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 201
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 212
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 222
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 226
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 184
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 185
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 186
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 235
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 234
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 233
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 232
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 11
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 12
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 13
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 8
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 9
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 10
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 14
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 15
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 16
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 32
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 34
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 30
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 33
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 35
                l_ClsDataBase._StrSql += " and tab1.Col106<>" & 31
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 181
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 141
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 38
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 37
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 182
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 36
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 197
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 217
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 211
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 210
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 218
                l_ClsDataBase._StrSql += " and tab1.Col106 <> " & 183
                l_ClsDataBase._StrSql += " ) as tab  "
                l_ClsDataBase._StrSql += " group by Type_TbPara"
                l_ClsDataBase._StrSql += ",Id_TbUser"
                l_ClsDataBase._StrSql += " Having (Id_TbUser is NOT NULL "
                l_ClsDataBase._StrSql += " or (Id_TbUser is  NULL "
                l_ClsDataBase._StrSql += " and (Type_TbPara=" & 29
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 196
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 225
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 229
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 225
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 228
                l_ClsDataBase._StrSql += " or Type_TbPara=" & 195 & ")))"

                ' This HAVING condition ties the groups to the outer row's owner, so only the keys
                ' of that owner's groups count when deciding whether the outer row is a duplicate.
                l_ClsDataBase._StrSql += " and tab.Id_TbUser=coalesce(Tb20.Col1179,0)"

                l_ClsDataBase._StrSql += " )"
                ' The outer filter repeats the owner-or-listed-type rule on plain columns. The <>
                ' list after it keeps every row with one of the excluded type values out of this
                ' delete, whatever its key.
                l_ClsDataBase._StrSql += " and  (Col1179 is NOT NULL "
                l_ClsDataBase._StrSql += " or (Col1179 is  NULL "
                l_ClsDataBase._StrSql += " and (Col106=" & 29
                l_ClsDataBase._StrSql += " or Col106=" & 196
                l_ClsDataBase._StrSql += " or Col106=" & 229
                l_ClsDataBase._StrSql += " or Col106=" & 225
                l_ClsDataBase._StrSql += " or Col106=" & 225
                l_ClsDataBase._StrSql += " or Col106=" & 228
                l_ClsDataBase._StrSql += " or Col106=" & 195 & ")))"
                l_ClsDataBase._StrSql += " and Col106 <> " & 108
                l_ClsDataBase._StrSql += " and Col106 <> " & 56
                l_ClsDataBase._StrSql += " and Col106 <> " & 54
                l_ClsDataBase._StrSql += " and Col106 <> " & 48
                l_ClsDataBase._StrSql += " and Col106 <> " & 58
                l_ClsDataBase._StrSql += " and Col106 <> " & 47
                l_ClsDataBase._StrSql += " and Col106 <> " & 108
                l_ClsDataBase._StrSql += " and Col106 <> " & 59
                l_ClsDataBase._StrSql += " and Col106 <> " & 57
                l_ClsDataBase._StrSql += " and Col106 <> " & 130
                l_ClsDataBase._StrSql += " and Col106 <> " & 131
                l_ClsDataBase._StrSql += " and Col106 <> " & 132
                l_ClsDataBase._StrSql += " and Col106 <> " & 133
                l_ClsDataBase._StrSql += " and Col106 <> " & 134
                l_ClsDataBase._StrSql += " and Col106 <> " & 135
                l_ClsDataBase._StrSql += " and Col106 <> " & 136
                l_ClsDataBase._StrSql += " and Col106 <> " & 137
                l_ClsDataBase._StrSql += " and Col106 <> " & 138
                l_ClsDataBase._StrSql += " and Col106 <> " & 93
                l_ClsDataBase._StrSql += " and Col106 <> " & 39
                l_ClsDataBase._StrSql += " and Col106 <> " & 198
                l_ClsDataBase._StrSql += " and Col106 <> " & 208
                l_ClsDataBase._StrSql += " and Col106 <> " & 202
                l_ClsDataBase._StrSql += " and Col106 <> " & 219
                l_ClsDataBase._StrSql += " and Col106 <> " & 220
                l_ClsDataBase._StrSql += " and Col106 <> " & 221
                l_ClsDataBase._StrSql += " and Col106 <> " & 203
                l_ClsDataBase._StrSql += " and Col106 <> " & 51
                l_ClsDataBase._StrSql += " and Col106 <> " & 49
                l_ClsDataBase._StrSql += " and Col106 <> " & 201
                l_ClsDataBase._StrSql += " and Col106 <> " & 212
                l_ClsDataBase._StrSql += " and Col106 <> " & 222
                l_ClsDataBase._StrSql += " and Col106 <> " & 226
                l_ClsDataBase._StrSql += " and Col106 <> " & 184
                l_ClsDataBase._StrSql += " and Col106 <> " & 185
                l_ClsDataBase._StrSql += " and Col106 <> " & 186
                l_ClsDataBase._StrSql += " and Col106 <> " & 235
                l_ClsDataBase._StrSql += " and Col106 <> " & 234
                l_ClsDataBase._StrSql += " and Col106 <> " & 233
                l_ClsDataBase._StrSql += " and Col106 <> " & 232
                l_ClsDataBase._StrSql += " and Col106<>" & 11
                l_ClsDataBase._StrSql += " and Col106<>" & 12
                l_ClsDataBase._StrSql += " and Col106<>" & 13
                l_ClsDataBase._StrSql += " and Col106<>" & 8
                l_ClsDataBase._StrSql += " and Col106<>" & 9
                l_ClsDataBase._StrSql += " and Col106<>" & 10
                l_ClsDataBase._StrSql += " and Col106<>" & 14
                l_ClsDataBase._StrSql += " and Col106<>" & 15
                l_ClsDataBase._StrSql += " and Col106<>" & 16
                l_ClsDataBase._StrSql += " and Col106<>" & 32
                l_ClsDataBase._StrSql += " and Col106<>" & 34
                l_ClsDataBase._StrSql += " and Col106<>" & 30
                l_ClsDataBase._StrSql += " and Col106<>" & 33
                l_ClsDataBase._StrSql += " and Col106<>" & 35
                l_ClsDataBase._StrSql += " and Col106<>" & 31
                l_ClsDataBase._StrSql += " and Col106 <> " & 181
                l_ClsDataBase._StrSql += " and Col106 <> " & 141
                l_ClsDataBase._StrSql += " and Col106 <> " & 38
                l_ClsDataBase._StrSql += " and Col106 <> " & 37
                l_ClsDataBase._StrSql += " and Col106 <> " & 182
                l_ClsDataBase._StrSql += " and Col106 <> " & 36
                l_ClsDataBase._StrSql += " and Col106 <> " & 197
                l_ClsDataBase._StrSql += " and Col106 <> " & 217
                l_ClsDataBase._StrSql += " and Col106 <> " & 211
                l_ClsDataBase._StrSql += " and Col106 <> " & 210
                l_ClsDataBase._StrSql += " and Col106 <> " & 218
                l_ClsDataBase._StrSql += " and Col106 <> " & 183
                ' Its result goes into _Success and gates the next block, as in the encrypted
                ' path.
                _Success = l_ClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
            End If
            If _Success Then
                ' Only the resolved Network and Local_SqlExperss types compare decrypted values
                ' here. Every other type uses the plain comparisons in the Else branch.
                If (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Network Or (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Local_SqlExperss Then
                    ' Deletes rows of the listed type values whose decrypted value is the text
                    ' TRUE or FALSE. Both Col106 and Col107 are decrypted and converted to
                    ' nvarchar before comparing, because the stored columns hold only ciphertext.
                    l_ClsDataBase._StrSql = "Delete  from Tb20"
                    l_ClsDataBase._StrSql += " where "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 123
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 144
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 126
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 127
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 124
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 125
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 145
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'TRUE' or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))=N'FALSE' )) "
                Else
                    ' Plain counterpart, comparing the stored columns directly. Its type list also
                    ' contains 162, which the decrypted list does not.
                    l_ClsDataBase._StrSql = "Delete  from Tb20"
                    l_ClsDataBase._StrSql += " where "
                    l_ClsDataBase._StrSql += "(Col106=" & 123
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 144
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 126
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 127
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 162
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 124
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 125
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "
                    l_ClsDataBase._StrSql += " or "
                    l_ClsDataBase._StrSql += "(Col106=" & 145
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "(Col107=N'TRUE' or Col107=N'FALSE' )) "

                End If
                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
            End If
            ' Owner-dependent rows. For the listed type values, rows with a nonzero owner are
            ' removed unless that owner has a type 174 row whose value is True or NULL. Example:
            ' owner 7, whose type 174 row holds False, loses all such rows, while owner 8, whose
            ' type 174 row has a NULL value, keeps them because coalesce turns the NULL into True.
            If _Success And (_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Or _Var_Type_DataBase = _TypeDataBase.Local) Then
                If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The Col106 tests are built by _GetString_DecryptByPassPhrase from the column
                    ' name and each of the seventeen type values. The owner tests decrypt Col1179
                    ' inline with the passphrase in ClsDataBase._Keys.
                    l_ClsDataBase._StrSql = " Delete From Tb20"
                    l_ClsDataBase._StrSql += " where "
                    l_ClsDataBase._StrSql += "Col108"
                    l_ClsDataBase._StrSql += " in ( SELECT Col108 as Id_TbPara"
                    l_ClsDataBase._StrSql += " from Tb20"
                    l_ClsDataBase._StrSql += " where "
                    l_ClsDataBase._StrSql += " ( "
                    l_ClsDataBase._StrSql += _GetString_DecryptByPassPhrase("Col106", 120, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 155, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 72, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 158, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 161, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 157, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 117, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 102, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 154, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 77, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 78, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 119, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 84, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 115, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 160, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 159, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 156, _TypeItem._Select_Condition, True, "Long", True)
                    l_ClsDataBase._StrSql += ")"
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)),0)<>0"
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) not in "
                    l_ClsDataBase._StrSql += "("
                    l_ClsDataBase._StrSql += " SELECT " & _GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", _TypeItem._Select_Hedear, False, "", False)
                    l_ClsDataBase._StrSql += " from Tb20"
                    l_ClsDataBase._StrSql += " Group By Col1179"
                    l_ClsDataBase._StrSql += ",Col106"
                    l_ClsDataBase._StrSql += ",Col107"
                    l_ClsDataBase._StrSql += " having "
                    ' The inner list groups the stored bytes of owner, type and value. Its HAVING
                    ' decrypts type and value to find owners with a type 174 row valued True or
                    ' with no value.
                    l_ClsDataBase._StrSql += " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)),0) = " & 174
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107)),N'True') = N'True' and Col1179 is not null "
                    l_ClsDataBase._StrSql += "))"
                    _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    ' If the delete fails, the same rows are kept but their value is set to False
                    ' instead. The UPDATE…FROM joins Tb20 to a derived table of the keys the
                    ' delete would have removed, matching Tab.Id_TbPara to Col108.
                    If Not _Success Then
                        l_ClsDataBase._StrSql = " Update Tb20 Set "
                        ' _GetString_EncryptByPassPhrase builds the Col107 assignment around the
                        ' parameter name. The two lines below queue that name and the value False
                        ' in l_ClsDataBase._lstParameterName and _lstParameterValue, at matching
                        ' positions.
                        l_ClsDataBase._StrSql += _GetString_EncryptByPassPhrase("Col107", "Value_TbPara", _TypeItem._Update_Value)
                        l_ClsDataBase._lstParameterName.Add("@Value_TbPara")
                        l_ClsDataBase._lstParameterValue.Add("False")
                        l_ClsDataBase._StrSql += " FROM ( SELECT Id_TbUser"
                        l_ClsDataBase._StrSql += ", Id_TbPara"
                        l_ClsDataBase._StrSql += " from "
                        l_ClsDataBase._StrSql += "("
                        l_ClsDataBase._StrSql += " SELECT " & _GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where "
                        l_ClsDataBase._StrSql += " ( "
                        l_ClsDataBase._StrSql += _GetString_DecryptByPassPhrase("Col106", 120, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 155, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 72, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 158, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 161, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 157, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 117, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 102, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 154, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 77, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 78, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 119, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 84, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 115, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 160, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 159, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 156, _TypeItem._Select_Condition, True, "Long", True)
                        l_ClsDataBase._StrSql += " ) "
                        l_ClsDataBase._StrSql += " and "
                        l_ClsDataBase._StrSql += "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)),0)<>0"
                        l_ClsDataBase._StrSql += " and "
                        l_ClsDataBase._StrSql += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) not in "
                        l_ClsDataBase._StrSql += "("
                        l_ClsDataBase._StrSql += " SELECT " & _GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " Group By Col1179"
                        l_ClsDataBase._StrSql += ",Col106"
                        l_ClsDataBase._StrSql += ",Col107"
                        l_ClsDataBase._StrSql += " having "
                        l_ClsDataBase._StrSql += " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)),0) = " & 174
                        l_ClsDataBase._StrSql += " and "
                        l_ClsDataBase._StrSql += " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107)),N'True') = N'True' and Col1179 is not null "
                        l_ClsDataBase._StrSql += ")) AS TAB )AS TAB"
                        l_ClsDataBase._StrSql += " where Tab.Id_TbPara="
                        l_ClsDataBase._StrSql += "Tb20.Col108"
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    End If
                Else
                    ' Plain counterpart of the same rule, on stored columns. Its list holds
                    ' nineteen type values, including 191 and 199, which the encrypted list lacks.
                    l_ClsDataBase._StrSql = " Delete From Tb20"
                    l_ClsDataBase._StrSql += " where "
                    l_ClsDataBase._StrSql += "Col108"
                    l_ClsDataBase._StrSql += " in ( "
                    l_ClsDataBase._StrSql += " SELECT Col108 as Id_TbPara"
                    l_ClsDataBase._StrSql += " from Tb20"
                    l_ClsDataBase._StrSql += " where "
                    l_ClsDataBase._StrSql += " ( "
                    l_ClsDataBase._StrSql += "Col106=" & 120
                    l_ClsDataBase._StrSql += " or Col106=" & 155
                    l_ClsDataBase._StrSql += " or Col106=" & 72
                    l_ClsDataBase._StrSql += " or Col106=" & 158
                    l_ClsDataBase._StrSql += " or Col106=" & 161
                    l_ClsDataBase._StrSql += " or Col106=" & 157
                    l_ClsDataBase._StrSql += " or Col106=" & 117
                    l_ClsDataBase._StrSql += " or Col106=" & 102
                    l_ClsDataBase._StrSql += " or Col106=" & 191
                    l_ClsDataBase._StrSql += " or Col106=" & 199
                    l_ClsDataBase._StrSql += " or Col106=" & 154
                    l_ClsDataBase._StrSql += " or Col106=" & 77
                    l_ClsDataBase._StrSql += " or Col106=" & 78
                    l_ClsDataBase._StrSql += " or Col106=" & 119
                    l_ClsDataBase._StrSql += " or Col106=" & 84
                    l_ClsDataBase._StrSql += " or Col106=" & 115
                    l_ClsDataBase._StrSql += " or Col106=" & 160
                    l_ClsDataBase._StrSql += " or Col106=" & 159
                    l_ClsDataBase._StrSql += " or Col106=" & 156
                    l_ClsDataBase._StrSql += " )  "
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "coalesce(Col1179,0)<>0 and "
                    ' Ownerless groups are kept out of this list, because one NULL owner in it
                    ' would make NOT IN match no row.
                    l_ClsDataBase._StrSql += "Col1179 not in "
                    l_ClsDataBase._StrSql += "("
                    l_ClsDataBase._StrSql += " SELECT Col1179 as Id_TbUser"
                    l_ClsDataBase._StrSql += " from Tb20"
                    l_ClsDataBase._StrSql += " Group By Col1179"
                    l_ClsDataBase._StrSql += ",Col106"
                    l_ClsDataBase._StrSql += ",Col107"
                    l_ClsDataBase._StrSql += " having "
                    ' coalesce(Col107,N'True') counts a NULL value as True, so an owner whose type
                    ' 174 row has no value keeps its rows of the listed types.
                    l_ClsDataBase._StrSql += " coalesce(Col106,0) = " & 174
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += " coalesce(Col107,N'True') = N'True' and Col1179 is not null "
                    l_ClsDataBase._StrSql += "))"
                    _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    ' Fallback mirroring the encrypted one. When the delete fails, the same rows
                    ' get Col107 set to the text False through the @Value_TbPara parameter, joined
                    ' back by key.
                    If Not _Success Then
                        l_ClsDataBase._StrSql = " Update Tb20 Set "
                        l_ClsDataBase._StrSql += "Col107=@Value_TbPara"
                        l_ClsDataBase._lstParameterName.Add("@Value_TbPara")
                        l_ClsDataBase._lstParameterValue.Add("False")
                        l_ClsDataBase._StrSql += " FROM ( SELECT Id_TbUser"
                        l_ClsDataBase._StrSql += ",Id_TbPara"
                        l_ClsDataBase._StrSql += " from "
                        l_ClsDataBase._StrSql += "("
                        l_ClsDataBase._StrSql += " SELECT Col1179 as Id_TbUser"
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where "
                        l_ClsDataBase._StrSql += " ( "
                        l_ClsDataBase._StrSql += "Col106=" & 120
                        l_ClsDataBase._StrSql += " or Col106=" & 155
                        l_ClsDataBase._StrSql += " or Col106=" & 72
                        l_ClsDataBase._StrSql += " or Col106=" & 158
                        l_ClsDataBase._StrSql += " or Col106=" & 161
                        l_ClsDataBase._StrSql += " or Col106=" & 157
                        l_ClsDataBase._StrSql += " or Col106=" & 117
                        l_ClsDataBase._StrSql += " or Col106=" & 102
                        l_ClsDataBase._StrSql += " or Col106=" & 191
                        l_ClsDataBase._StrSql += " or Col106=" & 199
                        l_ClsDataBase._StrSql += " or Col106=" & 154
                        l_ClsDataBase._StrSql += " or Col106=" & 77
                        l_ClsDataBase._StrSql += " or Col106=" & 78
                        l_ClsDataBase._StrSql += " or Col106=" & 119
                        l_ClsDataBase._StrSql += " or Col106=" & 84
                        l_ClsDataBase._StrSql += " or Col106=" & 115
                        l_ClsDataBase._StrSql += " or Col106=" & 160
                        l_ClsDataBase._StrSql += " or Col106=" & 159
                        l_ClsDataBase._StrSql += " or Col106=" & 156
                        l_ClsDataBase._StrSql += " )"
                        l_ClsDataBase._StrSql += " and "
                        l_ClsDataBase._StrSql += " coalesce( Col1179,0)<>0 "
                        l_ClsDataBase._StrSql += " and "
                        l_ClsDataBase._StrSql += "Col1179 not in "
                        l_ClsDataBase._StrSql += "("
                        l_ClsDataBase._StrSql += " SELECT Col1179 as Id_TbUser"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " Group By Col1179"
                        l_ClsDataBase._StrSql += ",Col106"
                        l_ClsDataBase._StrSql += ",Col107"
                        l_ClsDataBase._StrSql += " having "
                        l_ClsDataBase._StrSql += " coalesce(Col106,0) = " & 174
                        l_ClsDataBase._StrSql += " and "
                        l_ClsDataBase._StrSql += " coalesce(Col107,N'True') = N'True' and Col1179 is not null "
                        l_ClsDataBase._StrSql += ")) as tab ) as tab "
                        l_ClsDataBase._StrSql += " where Tab.Id_TbPara="
                        l_ClsDataBase._StrSql += "Tb20.Col108"
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    End If
                End If


            End If

            ' Deletes type 204 rows whose value is the text True or False. This step and the owner
            ' assignment after it are not gated by _Success, so they run even after an earlier
            ' failure and replace _Success with their own results.
            If (_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss) Then
                l_ClsDataBase._StrSql = "Delete From Tb20 where Col108"
                l_ClsDataBase._StrSql += " in ( Select Col108 from Tb20"
                l_ClsDataBase._StrSql += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 204
                l_ClsDataBase._StrSql += " and ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))='True'"
                l_ClsDataBase._StrSql += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col107))='False'))"
            Else
                l_ClsDataBase._StrSql = "Delete From Tb20 where Col108"
                l_ClsDataBase._StrSql += " in ( Select Col108 from Tb20"
                l_ClsDataBase._StrSql += " where Col106=" & 204
                l_ClsDataBase._StrSql += " and (convert(nvarchar(4000),Col107)='True'"
                l_ClsDataBase._StrSql += " or convert(nvarchar(4000),Col107)='False'))"
            End If
            _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
            ' Gives ownerless rows an owner taken from Tb17. Rows with no owner and a type not in
            ' the list below get the Col86 of the Tb17 row whose Col91 is 4, whose Col87 is Admin
            ' and whose Col844 is empty.
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' In the encrypted layout a scalar subquery supplies the owner. In T-SQL, no
                ' matching row yields NULL, which leaves the rows unchanged, and more than one row
                ' makes the statement fail and sets _Success False. Col86 is copied as stored,
                ' without decrypting.
                l_ClsDataBase._StrSql = "Update Tb20 set Col1179"
                l_ClsDataBase._StrSql += " = ( Select Col86 from Tb17"
                l_ClsDataBase._StrSql += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col91))=" & 4
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col87))='Admin' "
                l_ClsDataBase._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844)) is null )"
                l_ClsDataBase._StrSql += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) not in ( "
            Else
                ' In the plain layout the Tb17 row is read first so its count can be checked in
                ' code. One row supplies the owner value written into the statement, no row gives
                ' NULL, and two or more make the method return False at once, skipping every later
                ' step.
                l_ClsDataBase._StrSql = " sELECT Col86 from Tb17"
                l_ClsDataBase._StrSql += " where Col87='Admin'"
                l_ClsDataBase._StrSql += " and Col844 is null "
                l_ClsDataBase._StrSql += " and Col91=" & 4
                Dim dt_Check17 As New DataTable("ASS")
                l_ClsDataBase._ReadData(dt_Check17, _TypeDataBase.None, "", False)
                l_ClsDataBase._StrSql = "Update Tb20 set Col1179"
                If dt_Check17.Rows.Count = 1 Then
                    l_ClsDataBase._StrSql += " = " & dt_Check17.Rows(0)(0)
                ElseIf dt_Check17.Rows.Count = 0 Then
                    l_ClsDataBase._StrSql += " = NULL "
                Else
                    Return False
                End If
                l_ClsDataBase._StrSql += " where Col106 not in ( "
            End If
            ' The type list is shared by both layouts: the encrypted one compares the decrypted
            ' Col106, and the plain one compares the stored value.
            l_ClsDataBase._StrSql += 1 & ","
            l_ClsDataBase._StrSql += 2 & ","
            l_ClsDataBase._StrSql += 9 & ","
            l_ClsDataBase._StrSql += 15 & ","
            l_ClsDataBase._StrSql += 12 & ","
            l_ClsDataBase._StrSql += 5 & ","
            l_ClsDataBase._StrSql += 8 & ","
            l_ClsDataBase._StrSql += 14 & ","
            l_ClsDataBase._StrSql += 11 & ","
            l_ClsDataBase._StrSql += 6 & ","
            l_ClsDataBase._StrSql += 3 & ","
            l_ClsDataBase._StrSql += 10 & ","
            l_ClsDataBase._StrSql += 16 & ","
            l_ClsDataBase._StrSql += 13 & ","
            l_ClsDataBase._StrSql += 7 & ","
            l_ClsDataBase._StrSql += 45 & ","
            l_ClsDataBase._StrSql += 46 & ","
            l_ClsDataBase._StrSql += 30 & ","
            l_ClsDataBase._StrSql += 31 & ","
            l_ClsDataBase._StrSql += 32 & ","
            l_ClsDataBase._StrSql += 33 & ","
            l_ClsDataBase._StrSql += 34 & ","
            l_ClsDataBase._StrSql += 35 & ","
            l_ClsDataBase._StrSql += 36 & ","
            l_ClsDataBase._StrSql += 43 & ","
            l_ClsDataBase._StrSql += 44 & ","
            l_ClsDataBase._StrSql += 54 & ","
            l_ClsDataBase._StrSql += 139 & ","
            l_ClsDataBase._StrSql += 140 & ","
            l_ClsDataBase._StrSql += 55 & ","
            l_ClsDataBase._StrSql += 56 & ","
            l_ClsDataBase._StrSql += 52 & ","
            l_ClsDataBase._StrSql += 51 & ","
            l_ClsDataBase._StrSql += 49 & ","
            l_ClsDataBase._StrSql += 201 & ","
            l_ClsDataBase._StrSql += 212 & ","
            l_ClsDataBase._StrSql += 222 & ","
            l_ClsDataBase._StrSql += 226 & ","
            l_ClsDataBase._StrSql += 235 & ","
            l_ClsDataBase._StrSql += 234 & ","
            l_ClsDataBase._StrSql += 233 & ","
            l_ClsDataBase._StrSql += 232 & ","
            l_ClsDataBase._StrSql += 226 & ","
            l_ClsDataBase._StrSql += 38 & ","
            l_ClsDataBase._StrSql += 37 & ","
            l_ClsDataBase._StrSql += 39 & ")"
            ' Only rows that are still ownerless are updated, so a row that already has an owner
            ' keeps it.
            l_ClsDataBase._StrSql += " and Col1179 is null "
            _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
            ' The five remaining steps run only for Network, Local_SqlExperss, Local and
            ' Parameter. Transfer, Key and License stop after the owner assignment.
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Or _Var_Type_DataBase = _TypeDataBase.Local Or _Var_Type_DataBase = _TypeDataBase.Parameter Then
                If _Success = True Then
                    ' Lists every row of each type-and-owner group that has more than one row. The
                    ' inner query counts rows per stored Col106 and Col1179 among rows with an
                    ' owner, the HAVING keeps counts above 1, and the join brings back each
                    ' member's key. The ORDER BY puts a group's members next to each other, lowest
                    ' key first, which the loop below relies on.
                    l_ClsDataBase._StrSql = "SELECT tab.Type_TbPara"
                    l_ClsDataBase._StrSql += ",tab.Id_TbUser"
                    l_ClsDataBase._StrSql += ",Tb20.Col108 as Id_TbPara"
                    l_ClsDataBase._StrSql += ", Count_Id_TbPara  from "
                    l_ClsDataBase._StrSql += "(sELECT Type_TbPara"
                    l_ClsDataBase._StrSql += ",count(Id_TbPara) as Count_Id_TbPara "
                    l_ClsDataBase._StrSql += ",Id_TbUser from ("
                    l_ClsDataBase._StrSql += " sELECT Col106 as Type_TbPara"
                    l_ClsDataBase._StrSql += ",Col1179 as Id_TbUser"
                    l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                    l_ClsDataBase._StrSql += " from Tb20"
                    l_ClsDataBase._StrSql += " where Col1179 is not NULL ) as tab "
                    l_ClsDataBase._StrSql += " Group by Type_TbPara"
                    l_ClsDataBase._StrSql += ",Id_TbUser"
                    l_ClsDataBase._StrSql += " having coalesce(count(Id_TbPara),0)>1) as tab inner join "
                    l_ClsDataBase._StrSql += "Tb20 on "
                    l_ClsDataBase._StrSql += "Tb20.Col106"
                    l_ClsDataBase._StrSql += "= Tab.Type_TbPara"
                    l_ClsDataBase._StrSql += " and "
                    l_ClsDataBase._StrSql += "Tb20.Col1179"
                    l_ClsDataBase._StrSql += "= Tab.Id_TbUser"
                    l_ClsDataBase._StrSql += " and Tb20.Col1179 is not null "
                    l_ClsDataBase._StrSql += " order by "
                    l_ClsDataBase._StrSql += " tab.Type_TbPara"
                    l_ClsDataBase._StrSql += ",tab.Id_TbUser"
                    l_ClsDataBase._StrSql += ",Tb20.Col108"
                    Dim dt_Check_Duplicate_Parameter As New DataTable("ASS")
                    l_ClsDataBase._ReadData(dt_Check_Duplicate_Parameter, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    Dim Row_Index As Integer
                    ' Compares each row with the next one. The loop stops at Count - 2 because
                    ' each pass reads Rows(Row_Index + 1). With zero or one row the body does not
                    ' run.
                    For Row_Index = 0 To dt_Check_Duplicate_Parameter.Rows.Count - 2
                        ' Neighbouring rows with the same owner and type belong to one group, so
                        ' the later row, which has the larger key, is deleted. Example: rows of
                        ' type 5 and owner 7 with keys 10, 12 and 15 match at indexes 0-1 and 1-2,
                        ' deleting 12 and then 15, while 10 stays.
                        If dt_Check_Duplicate_Parameter.Rows(Row_Index).Item("Id_TbUser") = dt_Check_Duplicate_Parameter.Rows(Row_Index + 1).Item("Id_TbUser") And dt_Check_Duplicate_Parameter.Rows(Row_Index).Item("Type_TbPara") = dt_Check_Duplicate_Parameter.Rows(Row_Index + 1).Item("Type_TbPara") Then
                            l_ClsDataBase._StrSql = " Delete From Tb20"
                            l_ClsDataBase._StrSql += " where Col108=" & dt_Check_Duplicate_Parameter.Rows(Row_Index + 1).Item("Id_TbPara")
                            _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Next
                End If
                ' Normalises the value of rows with six listed type values. Each row is read, its
                ' value checked in code, and written back by key, even when the check leaves the
                ' value as it was.
                If _Success Then
                    If (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Network Or (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Local_SqlExperss Then
                        l_ClsDataBase._StrSql = "SELECT " & _GetString_DecryptByPassPhrase("Col106", "Type_TbPara", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += "," & _GetString_DecryptByPassPhrase("Col107", "Value_TbPara", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where " & _GetString_DecryptByPassPhrase("Col106", 176, _TypeItem._Select_Condition, True, "string", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 171, _TypeItem._Select_Condition, True, "string", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 194, _TypeItem._Select_Condition, True, "string", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 189, _TypeItem._Select_Condition, True, "string", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 170, _TypeItem._Select_Condition, True, "string", True)
                        l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 169, _TypeItem._Select_Condition, True, "string", True)
                        Dim Temp_dt As New DataTable("ASS")
                        l_ClsDataBase._ReadData(Temp_dt, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                        Dim Temp_Str_Value As String
                        Dim Temp_Counter As Integer
                        For Temp_Counter = 0 To Temp_dt.Rows.Count - 1
                            ' Rows without a key or a type are skipped, because the UPDATE needs
                            ' the key and the type decides the replacement value.
                            If Not IsDBNull(Temp_dt.Rows(Temp_Counter).Item("Id_TbPara")) And Not IsDBNull(Temp_dt.Rows(Temp_Counter).Item("Type_TbPara")) Then
                                ' A NULL value is treated as the text 0, which the check below
                                ' then replaces.
                                Temp_Str_Value = IIf(IsDBNull(Temp_dt.Rows(Temp_Counter).Item("Value_TbPara")), "0", Temp_dt.Rows(Temp_Counter).Item("Value_TbPara"))
                                ' VB's And binds tighter than Or. The test is therefore true for a
                                ' ten-character text that passes IsDate and Validate_Date, for
                                ' text that is non-numeric or not exactly eight characters long,
                                ' or for the text 0. And and Or do not short-circuit, so
                                ' Validate_Date is called for every value. Example: 12345678 fails
                                ' all three parts and is written back unchanged, while abc and 123
                                ' pass the second part.
                                If Temp_Str_Value.Length = 10 And IsDate(Temp_Str_Value) And Validate_Date(Temp_Str_Value, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Or (Not IsNumeric(Temp_Str_Value) Or Not (Temp_Str_Value.Length = 8)) Or Temp_Str_Value = "0" Then
                                    ' When the check holds, a row whose type equals
                                    ' Parameter._Form580_Tarmim_From_Date gets one fixed
                                    ' eight-digit value, whatever it held. For other types, only
                                    ' non-numeric or zero text is replaced, by a second fixed
                                    ' eight-digit value. A numeric text such as 123 stays as it
                                    ' is.
                                    If Temp_dt.Rows(Temp_Counter).Item("Type_TbPara") = Parameter._Form580_Tarmim_From_Date Then
                                        Temp_Str_Value = "14010701"
                                    ElseIf (Not IsNumeric(Temp_Str_Value) OrElse Temp_Str_Value = 0) Then
                                        Temp_Str_Value = "14991230"
                                    End If
                                End If
                                ' The value passes through an nvarchar(8) variable before
                                ' EncryptByPassPhrase, so the ciphertext is of an nvarchar string.
                                ' A longer text that the check left unchanged is cut to its first
                                ' eight characters by the assignment.
                                l_ClsDataBase._StrSql = "declare @str nvarchar(8);"
                                l_ClsDataBase._StrSql += "set @str='" & Temp_Str_Value & "';"
                                l_ClsDataBase._StrSql += " Update Tb20 Set "
                                l_ClsDataBase._StrSql += "Col107=EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str)"
                                l_ClsDataBase._StrSql += " where Col108=" & Temp_dt.Rows(Temp_Counter).Item("Id_TbPara")
                                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            End If
                        Next
                    Else
                        ' Plain counterpart reading the stored columns. The same check and
                        ' replacement apply, and the value is written back as text into Col107.
                        l_ClsDataBase._StrSql = "SELECT Col106 as Type_TbPara"
                        l_ClsDataBase._StrSql += ",Col107 as Value_TbPara"
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where Col106=" & 176
                        l_ClsDataBase._StrSql += " or Col106=" & 171
                        l_ClsDataBase._StrSql += " or Col106=" & 194
                        l_ClsDataBase._StrSql += " or Col106=" & 189
                        l_ClsDataBase._StrSql += " or Col106=" & 170
                        l_ClsDataBase._StrSql += " or Col106=" & 169
                        Dim Temp_dt As New DataTable("ASS")
                        l_ClsDataBase._ReadData(Temp_dt, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                        Dim Temp_Str_Value As String
                        Dim Temp_Counter As Integer
                        For Temp_Counter = 0 To Temp_dt.Rows.Count - 1
                            If Not IsDBNull(Temp_dt.Rows(Temp_Counter).Item("Id_TbPara")) And Not IsDBNull(Temp_dt.Rows(Temp_Counter).Item("Type_TbPara")) Then
                                Temp_Str_Value = IIf(IsDBNull(Temp_dt.Rows(Temp_Counter).Item("Value_TbPara")), "0", Temp_dt.Rows(Temp_Counter).Item("Value_TbPara"))
                                If Temp_Str_Value.Length = 10 And IsDate(Temp_Str_Value) And Validate_Date(Temp_Str_Value, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Or (Not IsNumeric(Temp_Str_Value) Or Not (Temp_Str_Value.Length = 8)) Or Temp_Str_Value = "0" Then
                                    If Temp_dt.Rows(Temp_Counter).Item("Type_TbPara") = Parameter._Form580_Tarmim_From_Date Then
                                        Temp_Str_Value = "14010701"
                                    ElseIf (Not IsNumeric(Temp_Str_Value) OrElse Temp_Str_Value = 0) Then
                                        Temp_Str_Value = "14991230"
                                    End If
                                End If
                                l_ClsDataBase._StrSql = " Update Tb20 Set "
                                l_ClsDataBase._StrSql += "Col107='" & Temp_Str_Value & "'"
                                l_ClsDataBase._StrSql += " where Col108=" & Temp_dt.Rows(Temp_Counter).Item("Id_TbPara")
                                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            End If
                        Next
                    End If

                End If
                ' Handles rows of type 51 in a read-then-delete-by-key pattern. It uses decrypted
                ' type and owner in the encrypted layout and stored values otherwise.
                If _Success Then
                    If (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Network Or (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Local_SqlExperss Then
                        l_ClsDataBase._StrSql = " sELECT " & _GetString_DecryptByPassPhrase("Col106", "Type_TbPara", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += "," & _GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where " & _GetString_DecryptByPassPhrase("Col106", 51, _TypeItem._Select_Condition, True, "long", True)
                    Else
                        l_ClsDataBase._StrSql = " sELECT Col106 as Type_TbPara"
                        l_ClsDataBase._StrSql += ",Col1179 as Id_TbUser"
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where Col106=" & 51
                    End If
                    Dim dt_Check_System_Picker As New DataTable("ASS")
                    ' The query has no ORDER BY, so the row order, and with it which rows the loop
                    ' below skips, is whatever order the server returns.
                    l_ClsDataBase._ReadData(dt_Check_System_Picker, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    Dim Row_Index As Integer
                    ' The loop runs from index 1 to Count - 2. With four rows it visits indexes 1
                    ' and 2, so the first and last rows read are not deleted by it. With two rows
                    ' or fewer the body does not run.
                    For Row_Index = 1 To dt_Check_System_Picker.Rows.Count - 2
                        If dt_Check_System_Picker.Rows(Row_Index).Item("Id_TbPara") = dt_Check_System_Picker.Rows(Row_Index).Item("Id_TbPara") Then
                            l_ClsDataBase._StrSql = " Delete From Tb20"
                            l_ClsDataBase._StrSql += " where Col108=" & dt_Check_System_Picker.Rows(Row_Index).Item("Id_TbPara")
                            _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Next
                End If
                ' Same pattern for rows of type 141, followed by clearing the owner of the first
                ' row read.
                If _Success Then
                    If (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Network Or (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Local_SqlExperss Then
                        l_ClsDataBase._StrSql = " sELECT " & _GetString_DecryptByPassPhrase("Col106", "Type_TbPara", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += "," & _GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where " & _GetString_DecryptByPassPhrase("Col106", 141, _TypeItem._Select_Condition, True, "long", True)
                    Else
                        l_ClsDataBase._StrSql = " sELECT Col106 as Type_TbPara"
                        l_ClsDataBase._StrSql += ",Col1179 as Id_TbUser"
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where Col106=" & 141
                    End If
                    Dim dt_Check_TypeListDefult As New DataTable("ASS")
                    l_ClsDataBase._ReadData(dt_Check_TypeListDefult, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                    Dim Row_Index As Integer
                    For Row_Index = 1 To dt_Check_TypeListDefult.Rows.Count - 2
                        If dt_Check_TypeListDefult.Rows(Row_Index).Item("Id_TbPara") = dt_Check_TypeListDefult.Rows(Row_Index).Item("Id_TbPara") Then
                            l_ClsDataBase._StrSql = " Delete From Tb20"
                            l_ClsDataBase._StrSql += " where Col108=" & dt_Check_TypeListDefult.Rows(Row_Index).Item("Id_TbPara")
                            _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Next
                    ' After the deletes, the first row read loses its owner. This happens whenever
                    ' there is more than one row, and for a single row only when its owner is set,
                    ' since clearing a NULL owner changes nothing. The key comes from the
                    ' DataTable read before the deletes.
                    If dt_Check_TypeListDefult.Rows.Count > 1 Then
                        l_ClsDataBase._StrSql = " update Tb20"
                        l_ClsDataBase._StrSql += " set Col1179= NULL "
                        l_ClsDataBase._StrSql += " where Col108=" & dt_Check_TypeListDefult.Rows(0).Item("Id_TbPara")
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf dt_Check_TypeListDefult.Rows.Count = 1 AndAlso Not IsDBNull(dt_Check_TypeListDefult.Rows(0).Item("Id_TbUser")) Then
                        l_ClsDataBase._StrSql = " update Tb20"
                        l_ClsDataBase._StrSql += " set Col1179= NULL "
                        l_ClsDataBase._StrSql += " where Col108=" & dt_Check_TypeListDefult.Rows(0).Item("Id_TbPara")
                        _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                End If
                ' Removes owner-dependent rows for owners whose type 174 row has the value False.
                ' The type 174 rows are read first. For each one whose value is the text False, or
                ' NULL, which counts as False here, every row of the nineteen listed type values
                ' with that owner is deleted. Example: a type 174 row owned by 7 with value False
                ' removes owner 7's rows of those types.
                If _Success Then
                    If (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Network Or (IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)) = _TypeDataBase.Local_SqlExperss Then
                        l_ClsDataBase._StrSql = " sELECT " & _GetString_DecryptByPassPhrase("Col106", "Type_TbPara", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += "," & _GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += "," & _GetString_DecryptByPassPhrase("Col107", "Value_TbPara", _TypeItem._Select_Hedear, False, "", False)
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where " & _GetString_DecryptByPassPhrase("Col106", 174, _TypeItem._Select_Condition, True, "long", True)
                        Dim dt_CheckTypeListBefore As New DataTable("ASS")
                        l_ClsDataBase._ReadData(dt_CheckTypeListBefore, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                        Dim Row_Index As Integer = 0
                        Dim Temp_dv As New DataView
                        While Row_Index < dt_CheckTypeListBefore.Rows.Count
                            If IIf(IsDBNull(dt_CheckTypeListBefore.Rows(Row_Index).Item("Value_TbPara")), "False", dt_CheckTypeListBefore.Rows(Row_Index).Item("Value_TbPara")).ToString = "False" Then
                                l_ClsDataBase._StrSql = " Delete From Tb20"
                                l_ClsDataBase._StrSql += " where (" & _GetString_DecryptByPassPhrase("Col106", 156, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 159, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 160, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 115, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 84, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 119, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 78, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 77, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 154, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 102, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 117, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 191, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 199, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 157, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 161, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 158, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 72, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 155, _TypeItem._Select_Condition, True, "long", True)
                                l_ClsDataBase._StrSql += " or " & _GetString_DecryptByPassPhrase("Col106", 120, _TypeItem._Select_Condition, True, "long", True) & ")"
                                ' _GetString_DecryptByPassPhrase builds the owner condition from
                                ' the DataTable value. For a DBNull owner, the text NULL is passed
                                ' in its place.
                                l_ClsDataBase._StrSql += " and " & _GetString_DecryptByPassPhrase("Col1179", IIf(IsDBNull(dt_CheckTypeListBefore.Rows(Row_Index).Item("Id_TbUser")), "NULL", dt_CheckTypeListBefore.Rows(Row_Index).Item("Id_TbUser")), _TypeItem._Select_Condition, True, "string", True)
                                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            End If
                            Row_Index += 1
                        End While
                    Else
                        l_ClsDataBase._StrSql = " sELECT Col106 as Type_TbPara"
                        l_ClsDataBase._StrSql += ",Col1179 as Id_TbUser"
                        l_ClsDataBase._StrSql += ",Col107 as Value_TbPara"
                        l_ClsDataBase._StrSql += ",Col108 as Id_TbPara"
                        l_ClsDataBase._StrSql += " from Tb20"
                        l_ClsDataBase._StrSql += " where Col106=" & 174
                        Dim dt_CheckTypeListBefore As New DataTable("ASS")
                        l_ClsDataBase._ReadData(dt_CheckTypeListBefore, IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), "", False)
                        Dim Row_Index As Integer = 0
                        Dim Temp_dv As New DataView
                        While Row_Index < dt_CheckTypeListBefore.Rows.Count
                            ' Same rule as the encrypted branch, on stored columns. Each matching
                            ' row's result overwrites _Success, so only the last delete's outcome
                            ' survives the loop.
                            If IIf(IsDBNull(dt_CheckTypeListBefore.Rows(Row_Index).Item("Value_TbPara")), "False", dt_CheckTypeListBefore.Rows(Row_Index).Item("Value_TbPara")).ToString = "False" Then
                                l_ClsDataBase._StrSql = " Delete From Tb20"
                                l_ClsDataBase._StrSql += " where (Col106=" & 156
                                l_ClsDataBase._StrSql += " or Col106=" & 159
                                l_ClsDataBase._StrSql += " or Col106=" & 160
                                l_ClsDataBase._StrSql += " or Col106=" & 115
                                l_ClsDataBase._StrSql += " or Col106=" & 84
                                l_ClsDataBase._StrSql += " or Col106=" & 119
                                l_ClsDataBase._StrSql += " or Col106=" & 78
                                l_ClsDataBase._StrSql += " or Col106=" & 77
                                l_ClsDataBase._StrSql += " or Col106=" & 154
                                l_ClsDataBase._StrSql += " or Col106=" & 102
                                l_ClsDataBase._StrSql += " or Col106=" & 117
                                l_ClsDataBase._StrSql += " or Col106=" & 191
                                l_ClsDataBase._StrSql += " or Col106=" & 199
                                l_ClsDataBase._StrSql += " or Col106=" & 157
                                l_ClsDataBase._StrSql += " or Col106=" & 161
                                l_ClsDataBase._StrSql += " or Col106=" & 158
                                l_ClsDataBase._StrSql += " or Col106=" & 72
                                l_ClsDataBase._StrSql += " or Col106=" & 155
                                l_ClsDataBase._StrSql += " or Col106=" & 120 & ")"
                                ' For a DBNull owner the text becomes Col1179=NULL, which under
                                ' the default ANSI_NULLS setting matches no row, so an ownerless
                                ' type 174 row deletes nothing here.
                                l_ClsDataBase._StrSql += " and Col1179=" & IIf(IsDBNull(dt_CheckTypeListBefore.Rows(Row_Index).Item("Id_TbUser")), "NULL", dt_CheckTypeListBefore.Rows(Row_Index).Item("Id_TbUser"))
                                _Success = l_ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            End If
                            Row_Index += 1
                        End While
                    End If
                End If
            End If
        End If
        ' Returns the last value assigned, from whichever statement ran last. The two early
        ' returns, for the temp-table conversion and for the Tb17 row count, never reach this
        ' line.
        Return _Success
    End Function

#End Region
End Class
