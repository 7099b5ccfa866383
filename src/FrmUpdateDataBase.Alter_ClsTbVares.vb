' Makes sure table Tb27 exists and its columns match the ClsTbVares column layout for the chosen
' database type, creating the table or altering its columns as needed. A probe select decides
' between creating the table and checking the one that exists. Network and Local_SqlExperss
' databases hold the data columns as varbinary(max), and an existing table there that still has
' other column types is rebuilt through Temp_Tb27 and _Modify_Table. Every other database type
' uses nvarchar and numeric columns. All SQL goes through one ClsDataBase object whose _StrSql is
' overwritten before each _ExecuteDatabase or _ReadData call, so each statement has to be set
' right before the call that runs it.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Update Tb27"

    ''' <summary>
    ''' Returns the result of the last statement run, or the result of _Modify_Table or of the
    ''' repeated call when those paths are taken. A None type means the current database, and an
    ''' empty _strPath is passed on to ClsDataBase unchanged.
    ''' </summary>
    Public Shared Function _Alter_ClsTbVares(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                                               Optional ByVal _strPath As String = "") As Boolean
        Dim objTableVares As New ClsTbVares 'Definition Object (ClsTbVares) from Class (ClsTbVares) 
        Dim command As New ClsDataBase 'Define object from class (ClsDataBase)
        Dim blnResult As Boolean 'Variable Boollen for save result
        command._StrSql = "Select * From Tb27" 'for test correct if Table is  vailable in Database
        ' Any failure of this select is read as a missing table, so the create path is taken
        ' whatever the cause of the failure was.
        blnResult = command._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' A None argument is resolved to the current database type here, so the branch below
        ' follows the database actually in use.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' Network and Local_SqlExperss store every column except the key as varbinary(max). Every
        ' other type falls to the Else branch, which uses nvarchar and numeric columns.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
            Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not blnResult Then  ' run if Table is not available in Database
                command._StrSql = " create Table Tb27 ( "
                ' Inside this branch the type is Network or Local_SqlExperss, so only the first
                ' Case adds a key: Col229 as an identity primary key starting at 1 and stepping by
                ' 1.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network _
                         , ClsGlobal._TypeDataBase.Local_SqlExperss
                        command._StrSql += "Col229 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local _
                        , ClsGlobal._TypeDataBase.Transfer
                        command._StrSql += "Col229 bigint identity(1,1) primary key,"
                        command._StrSql += "Col850 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        command._StrSql += "Col850 bigint identity(1,1) primary key,"
                        command._StrSql += "Col229 bigint,"
                End Select
                ' Each remaining column is varbinary(max) null. The last line closes the column
                ' list, so a column added here must come before it and end with a comma.
                command._StrSql += "Col850 varbinary(max) Null,"
                command._StrSql += "Col211 varbinary(max) Null,"
                command._StrSql += "Col212 varbinary(max) Null,"
                command._StrSql += "Col213 varbinary(max) Null,"
                command._StrSql += "Col214 varbinary(max) Null,"
                command._StrSql += "Col215 varbinary(max) Null,"
                command._StrSql += "Col216 varbinary(max) Null,"
                command._StrSql += "Col217 varbinary(max) Null,"
                command._StrSql += "Col218 varbinary(max) Null,"
                command._StrSql += "Col219 varbinary(max) Null,"
                command._StrSql += "Col220 varbinary(max) Null,"
                command._StrSql += "Col826 varbinary(max) Null,"
                command._StrSql += "Col221 varbinary(max) Null,"
                command._StrSql += "Col222 varbinary(max) Null,"
                command._StrSql += "Col223 varbinary(max) Null,"
                command._StrSql += "Col224 varbinary(max) Null,"
                command._StrSql += "Col225 varbinary(max) Null,"
                command._StrSql += "Col226 varbinary(max) Null,"
                command._StrSql += "Col227 varbinary(max) Null,"
                command._StrSql += "Col228 varbinary(max) null,"
                command._StrSql += "Col838 varbinary(max) null,"
                command._StrSql += "Col2158 varbinary(max) null,"
                command._StrSql += "Col818 varbinary(max) Null ) "


                ' blnResult now reports whether the CREATE succeeded, and it is what this branch
                ' returns.
                blnResult = command._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else 'Run when table is created before

                ' Reads the name and data type of each Tb27 column from
                ' INFORMATION_SCHEMA.COLUMNS, leaving out the key column Col229.
                command._StrSql = "select COLUMN_NAME , DATA_TYPE from["
                ' The schema is read from the database named misarele followed by
                ' ClsGlobal._CurrentMantaghe.
                command._StrSql += "misarele" & ClsGlobal._CurrentMantaghe & "]." _
                    & "INFORMATION_SCHEMA.COLUMNS "
                command._StrSql += " where TABLE_NAME ='Tb27'"
                command._StrSql += " and COLUMN_NAME <>'Col229'"

                ' The name of every ClsTbVares column except ID_TbVares is also excluded, so the
                ' result holds only the Tb27 columns whose names appear in neither set.
                For Each _dc As DataColumn In New ClsTbVares().Columns
                    If _dc.ColumnName.ToLower <> "ID_TbVares".ToLower Then
                        command._StrSql += " and COLUMN_NAME <>'" & _dc.ColumnName & "'"
                    End If
                Next
                Dim _dt As DataTable = New DataTable("Tb27")
                Dim _dv As DataView
                ' _ReadData runs _StrSql and fills _dt with one row per remaining column.
                command._ReadData(_dt, _Var_Type_DataBase, _strPath, False)
                _dv = New DataView
                _dv.Table = _dt
                ' The view keeps only the columns whose type is not varbinary. For example, a Tb27
                ' whose Col211 is nvarchar gives a count of 1 and takes the rebuild path, while a
                ' table with only varbinary columns gives 0 and goes to the column loop.
                _dv.RowFilter = "DATA_TYPE<>'varbinary'"
                If _dv.Count <> 0 Then
                    ' Update
                    command._StrSql = " create Table Temp_Tb27 ( "
                    command._StrSql += "Col229 numeric(18,0) ,"
                    command._StrSql += "Col850 numeric(18,0) null,"
                    command._StrSql += "Col211 Nvarchar(100) null,"
                    command._StrSql += "Col212 Nvarchar(100) null,"
                    command._StrSql += "Col213 Nvarchar(100) null,"
                    command._StrSql += "Col214 Nvarchar(100) null,"
                    command._StrSql += "Col215 Nvarchar(100) null,"
                    command._StrSql += "Col216 Nvarchar(100) null,"
                    command._StrSql += "Col217 Nvarchar(10) null,"
                    command._StrSql += "Col218 numeric(18,0) null,"
                    command._StrSql += "Col219 numeric(18,0) null,"
                    command._StrSql += "Col220 numeric(18,0) null,"
                    command._StrSql += "Col826 numeric(18,0) null,"
                    command._StrSql += "Col221 numeric(18,0) null,"
                    command._StrSql += "Col222 Nvarchar(100) null,"
                    command._StrSql += "Col223 Nvarchar(100) null,"
                    command._StrSql += "Col224 Nvarchar(100) null,"
                    command._StrSql += "Col225 Nvarchar(100) null,"
                    command._StrSql += "Col226 Nvarchar(100) null,"
                    command._StrSql += "Col227 numeric(18,0) null,"
                    command._StrSql += "Col228 numeric(18,0) null,"
                    command._StrSql += "Col838 numeric(18,0) null,"
                    command._StrSql += "Col2158 numeric(18,0) null,"
                    command._StrSql += "Col818 numeric(18,0) null   ) "
                    '------------------------------------------------------
                    Dim _add As New List(Of String)
                    ' Collects the value _AddColumns returns for each ClsTbVares column name,
                    ' skipping names for which it returns Nothing.
                    For Each _dc As DataColumn In New ClsTbVares().Columns
                        If Not IsNothing(ClsTbVares._AddColumns(_dc.ColumnName)) Then
                            _add.Add(ClsTbVares._AddColumns(_dc.ColumnName))
                        End If
                    Next
                    '-----------------------------------------------------

                    If command._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then
                        ' _dv.Table is the whole _dt, not just the filtered rows, so _Modify_Table
                        ' receives every column row that was read, with Tb27 as the table and
                        ' Col229 as the key. Its result is returned directly and the loop below is
                        ' skipped.
                        Return _Modify_Table("Tb27", "Col229", _dv.Table, Nothing, _Var_Type_DataBase, _strPath)

                    Else
                        ' Creating Temp_Tb27 fails when one is left from an earlier run, so it is
                        ' dropped and the whole check is repeated. The repeat passes the same
                        ' database type, so it takes this branch again. If the drop
                        ' fails, AndAlso skips the repeat and False is returned.
                        command._StrSql = " Drop Table Temp_Tb27"
                        Return command._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso
                               _Alter_ClsTbVares(_Var_Type_DataBase, _strPath)
                    End If
                Else
                    ' Reached when every listed column is already varbinary. A row is deleted when
                    ' its Col818, decrypted with the passphrase in ClsDataBase._Keys and converted
                    ' to text, is rejected by ISNUMERIC.
                    command._StrSql = "Delete from Tb27"
                    command._StrSql += " where isnumeric(" _
                             & "convert(nvarchar(max)," _
                             & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818)))=0"

                    ' This condition keeps rows whose Col818 is null.
                    command._StrSql += " and Col818 is not NULL "
                    ' If the delete fails, blnResult is False and the column loop below never
                    ' runs, so the failed delete is what gets returned.
                    blnResult = command._ExecuteDatabase(
                                      IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                          ClsGlobal._Current_DataBase,
                                          _Var_Type_DataBase), _strPath, False)
                    ' Walks the ClsTbVares columns in order. The While rechecks blnResult on every
                    ' pass, so the loop stops after the first column that fails.
                    Dim i As Integer = 0
                    While i < objTableVares.Columns.Count And blnResult
                        ' Probes the Tb27 column name that _AddColumns gives for this column.
                        ' Success means the column exists and will be altered; failure means it
                        ' will be added.
                        command._StrSql = "Select " & ClsTbVares._AddColumns(objTableVares.Columns(i).ColumnName) & " From Tb27"
                        blnResult = command._ExecuteDatabase(
                                      IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                          ClsGlobal._Current_DataBase,
                                          _Var_Type_DataBase), _strPath, False)
                        ' Builds the head of the statement. For example, with Network and a
                        ' missing column it gives " Alter Table Tb27 Add " plus the name, and with
                        ' an existing column it gives " Alter Table Tb27 alter Column " plus the
                        ' name. Other types would get " Add Column ".
                        command._StrSql = " Alter Table Tb27" &
                                         IIf(blnResult, " alter Column ",
                                             IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                                                 Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                                 " Add ", " Add Column ")) &
                                          ClsTbVares._AddColumns(objTableVares.Columns(i).ColumnName)
                        ' ID_TbVares and ID_TbVares_Transfer take a type that depends on the
                        ' database type, and every other column becomes varbinary(max) null.
                        Select Case objTableVares.Columns(i).ColumnName
                            Case "ID_TbVares"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network _
                                         , ClsGlobal._TypeDataBase.Local_SqlExperss
                                        command._StrSql += " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local _
                                        , ClsGlobal._TypeDataBase.Transfer
                                        command._StrSql += " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        command._StrSql += " bigint "
                                End Select
                            ' In this branch the type is Network or Local_SqlExperss, so
                            ' ID_TbVares_Transfer becomes varbinary(max) null like the other
                            ' columns.
                            Case "ID_TbVares_Transfer"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network _
                                         , ClsGlobal._TypeDataBase.Local_SqlExperss
                                        command._StrSql += " varbinary(max) null "
                                    Case ClsGlobal._TypeDataBase.Local _
                                        , ClsGlobal._TypeDataBase.Transfer
                                        command._StrSql += " numeric(18,0) null "
                                    Case ClsGlobal._TypeDataBase.Send
                                        command._StrSql += " bigint identity(1,1) primary key "
                                End Select
                            Case Else
                                command._StrSql += " varbinary(max) Null "
                        End Select
                        '------------------
                        If objTableVares.Columns(i).ColumnName.ToLower <> "ID_TbVares".ToLower And
                                        (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or
                                        (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And
                                        objTableVares.Columns(i).ColumnName.ToLower <> "ID_TbVares_Transfer".ToLower)) Then
                            ' An existing ID_TbVares is never altered, and for Receive
                            ' ID_TbVares_Transfer is skipped too. Every other column runs the
                            ' statement, and its result replaces the probe's result.
                            blnResult = command._ExecuteDatabase(
                                               IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ElseIf Not blnResult And objTableVares.Columns(i).ColumnName.ToLower = "ID_TbVares".ToLower Then
                            ' ID_TbVares is only added when the probe found it missing. When it
                            ' exists, nothing runs and blnResult stays True from the probe.
                            blnResult = command._ExecuteDatabase(
                                               IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                        ' On failure an error message box is shown, and the While check then ends
                        ' the loop, so later columns are left as they are.
                        If Not blnResult Then
                            MsgBox("خطا در به روزرسانی وارث")
                        End If

                        i += 1
                    End While
                End If
            End If
            ' Returns the CREATE result, the delete result when the loop never ran, or the result
            ' for the last column handled.
            Return blnResult
        Else
            ' Covers Local, Transfer, Send, Receive and any other type except Network and
            ' Local_SqlExperss, using the same probe result as above.
            If Not blnResult Then  ' run if Table is not available in Database
                command._StrSql = " create Table Tb27 ( "
                ' Send and Receive make Col850 the identity primary key and keep Col229 as a plain
                ' bigint. Local and Transfer make Col229 the identity and add Col850 as numeric.
                ' Any other type gets no key column.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network _
                         , ClsGlobal._TypeDataBase.Local_SqlExperss
                        command._StrSql += "Col229 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local _
                        , ClsGlobal._TypeDataBase.Transfer
                        command._StrSql += "Col229 bigint identity(1,1) primary key,"
                        command._StrSql += "Col850 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send _
                        , ClsGlobal._TypeDataBase.Receive
                        command._StrSql += "Col850 bigint identity(1,1) primary key,"
                        command._StrSql += "Col229 bigint,"
                End Select
                ' These types match the Temp_Tb27 layout above, column for column.
                command._StrSql += "Col211 Nvarchar(100) null,"
                command._StrSql += "Col212 Nvarchar(100) null,"
                command._StrSql += "Col213 Nvarchar(100) null,"
                command._StrSql += "Col214 Nvarchar(100) null,"
                command._StrSql += "Col215 Nvarchar(100) null,"
                command._StrSql += "Col216 Nvarchar(100) null,"
                command._StrSql += "Col217 Nvarchar(10) null,"
                command._StrSql += "Col218 numeric(18,0) null,"
                command._StrSql += "Col219 numeric(18,0) null,"
                command._StrSql += "Col220 numeric(18,0) null,"
                command._StrSql += "Col826 numeric(18,0) null,"
                command._StrSql += "Col221 numeric(18,0) null,"
                command._StrSql += "Col222 Nvarchar(100) null,"
                command._StrSql += "Col223 Nvarchar(100) null,"
                command._StrSql += "Col224 Nvarchar(100) null,"
                command._StrSql += "Col225 Nvarchar(100) null,"
                command._StrSql += "Col226 Nvarchar(100) null,"
                command._StrSql += "Col227 numeric(18,0) null,"
                command._StrSql += "Col228 numeric(18,0) null,"
                command._StrSql += "Col838 numeric(18,0) null,"
                command._StrSql += "Col2158 numeric(18,0) null,"
                command._StrSql += "Col818 numeric(18,0) null   ) "
                ' blnResult now reports whether the CREATE succeeded, and it is returned at the
                ' end.
                blnResult = command._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                       ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' The same probe-then-alter-or-add loop as in the varbinary branch, but each
                ' column's type here is chosen by its ClsTbVares name.
                Dim i As Integer = 0
                While i < objTableVares.Columns.Count And blnResult
                    ' As above, success means alter the column and failure means add it.
                    command._StrSql = "Select " & ClsTbVares._AddColumns(objTableVares.Columns(i).ColumnName) & " From Tb27"
                    blnResult = command._ExecuteDatabase(
                                  IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                      ClsGlobal._Current_DataBase,
                                      _Var_Type_DataBase), _strPath, False)
                    ' For example, for Local with DtBorn_TbVares missing, the complete statement
                    ' is " Alter Table Tb27 Add Column " plus the mapped name plus " nvarchar(10)
                    ' null ".
                    command._StrSql = " Alter Table Tb27" &
                                     IIf(blnResult, " alter Column ",
                                         IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                                             Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                             " Add ", " Add Column ")) &
                                      ClsTbVares._AddColumns(objTableVares.Columns(i).ColumnName)
                    ' Names are matched exactly against the Case lists. A name that matches no
                    ' Case gets no type appended to the statement.
                    Select Case objTableVares.Columns(i).ColumnName
                        Case "Nesbat_TbVares", "Jens_TbVares",
                             "Danesh_TbVares", "Bandg_TbVares",
                             "Sahm_TbVares", "Malol_TbVares"
                            command._StrSql += " numeric(18,0) null "
                        Case "DtBorn_TbVares"
                            command._StrSql += " nvarchar(10) null "
                        Case "ID_TbH580", "ID_TbPrs_TbVares",
                            "ID_TbUser"
                            command._StrSql += " numeric(18,0) null "
                        ' Send and Receive take a plain bigint here, because for those types
                        ' Col850 holds the identity key.
                        Case "ID_TbVares"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network _
                                     , ClsGlobal._TypeDataBase.Local_SqlExperss
                                    command._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local _
                                    , ClsGlobal._TypeDataBase.Transfer
                                    command._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send _
                                    , ClsGlobal._TypeDataBase.Receive
                                    command._StrSql += " bigint "
                            End Select
                        ' For Send and Receive this column is the identity primary key; for
                        ' Network, Local_SqlExperss, Local and Transfer it is numeric(18,0) null.
                        Case "ID_TbVares_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network _
                                     , ClsGlobal._TypeDataBase.Local_SqlExperss
                                    command._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local _
                                    , ClsGlobal._TypeDataBase.Transfer
                                    command._StrSql += " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send _
                                    , ClsGlobal._TypeDataBase.Receive
                                    command._StrSql += " bigint identity(1,1) primary key "
                            End Select
                        Case "Msodor_Calrorio_TbVares"
                            command._StrSql += " numeric(18,0) null "
                        Case "Name_TbVares", "Family_TbVares", "NFather_TbVares", "ShSh_TbVares",
                             "CShobe_TbVares", "Shobe_TbVares", "ShHesab_TbVares", "Code_TbVares",
                             "Shahrestan_TbVares", "Nbank_TbVares", "Msodor_TbVares"
                            command._StrSql += " nvarchar(100) null "
                    End Select
                    '------------------
                    If objTableVares.Columns(i).ColumnName.ToLower <> "ID_TbVares".ToLower And
                           (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or
                           (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And
                           objTableVares.Columns(i).ColumnName.ToLower <> "ID_TbVares_Transfer".ToLower)) And
                           Not (blnResult And _Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And
                           objTableVares.Columns(i).ColumnName.ToLower = "ID_TbVares_Transfer".ToLower) Then
                        ' One more case is skipped than in the varbinary branch: for Send, an
                        ' existing ID_TbVares_Transfer (the identity primary key) is not altered.
                        ' For example, with Send and the column present, the probe gives True, the
                        ' condition is False, the ElseIf is False too, and the loop moves on with
                        ' blnResult still True.
                        blnResult = command._ExecuteDatabase(
                                           IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not blnResult And objTableVares.Columns(i).ColumnName.ToLower = "ID_TbVares".ToLower Then
                        ' As above, ID_TbVares is only ever added, never altered.
                        blnResult = command._ExecuteDatabase(
                                           IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                               ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' The failure message is the same as in the varbinary branch, and the failure
                    ' likewise ends the loop at its next check.
                    If Not blnResult Then
                        MsgBox("خطا در به روزرسانی وارث")
                    End If

                    i += 1
                End While
            End If
            ' Returns the CREATE result or the result for the last column handled. An empty
            ' ClsTbVares column list leaves the probe result, which is True here.
            Return blnResult
        End If

    End Function

#End Region

End Class
