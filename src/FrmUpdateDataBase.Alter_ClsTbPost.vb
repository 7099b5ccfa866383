' Brings table Tb40 in line with the columns of ClsTbPostData for the chosen database type. It
' creates the table when a select against it fails, and otherwise adds or alters columns one at a
' time. Network and Local_SqlExperss get data columns stored as varbinary; every other type gets
' plain numeric and nvarchar columns. An existing table of the varbinary kind that still has other
' column types is passed to _Modify_Table through a new Temp_Tb40 instead. Then, guarded by a
' shared success flag, rows with a repeated Col397 value are removed, two letter forms in Col396
' and Col2122 are replaced, and the flag is returned.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both parameters are optional. A None type is replaced by the current database type, and
    ''' _strPath goes unchanged to every read and execute call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbPost(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _ClsDataBase As ClsDataBase
        ' Only its Columns collection is read, to walk the expected columns in order.
        Dim _ClsTbPost As New ClsTbPostData
        Dim i As Integer
        ' Shared success flag: each guarded step below runs only while it is True, and most
        ' statements overwrite it with their own result.
        Dim _IsOK As Boolean

        _ClsDataBase = New ClsDataBase
        ' After this line every IIf(... None ...) argument below resolves to _Var_Type_DataBase,
        ' because a None value has just been replaced by _Current_DataBase.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' For Calrorio_Send the table is dropped first, so the probe below fails and Tb40 is
        ' rebuilt empty by the create branch.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _ClsDataBase._StrSql = "Drop Table Tb40"
            ' The result of the drop is discarded, since the probe on the next statement
            ' overwrites _IsOK.
            _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        _ClsDataBase._StrSql = "Select * From Tb40"
        ' This is an existence probe. A failing select is treated as a missing table and leads to
        ' a create branch, while success leads to the column checks.
        _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

        ' Network and Local_SqlExperss use the layout whose data columns hold passphrase-encrypted
        ' bytes. Other types use the plain layout in the Else part.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

            If Not (_IsOK) Then
                _ClsDataBase._StrSql = " create Table Tb40 ( "

                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col398 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                        _ClsDataBase._StrSql &= "Col398 bigint identity(1,1) primary key,"
                End Select
                _ClsDataBase._StrSql &= "Col396 varbinary(max) Null,"
                _ClsDataBase._StrSql &= "Col397 varbinary(max) Null,"
                _ClsDataBase._StrSql &= "Col2122 varbinary(max) Null) "

                _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else

                Dim _TbCheck As New DataTable
                Dim _mView As DataView
                ' Reads the name and type of every Tb40 column except the key from
                ' INFORMATION_SCHEMA.COLUMNS of the database named by the fixed prefix plus
                ' _CurrentMantaghe.
                _ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & CStr(_CurrentMantaghe) & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql &= " where TABLE_NAME ='Tb40'"
                _ClsDataBase._StrSql &= " and COLUMN_NAME <>'Col398'"
                _TbCheck = New DataTable("Tb40")
                _ClsDataBase._ReadData(_TbCheck, _Var_Type_DataBase, _strPath, False)
                _mView = New DataView
                _mView.Table = _TbCheck
                ' Any row left after this filter means a data column is not varbinary yet. The
                ' table still has the plain layout and is converted instead of altered.
                _mView.RowFilter = "DATA_TYPE<>'varbinary'"
                If (_mView.Count <> 0) Then
                    _ClsDataBase._StrSql = " create Table Temp_Tb40 ( "
                    _ClsDataBase._StrSql &= "Col398 numeric(18,0) ,"
                    _ClsDataBase._StrSql &= "Col397 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col396 nvarchar(4000) null,"
                    _ClsDataBase._StrSql &= "Col2122 nvarchar(4000) null   ) "
                    ' AndAlso runs _Modify_Table only if creating Temp_Tb40 succeeded, and it gets
                    ' the whole column list read above. Returning here skips the column loop, the
                    ' duplicate cleanup and the letter replacement.
                    Return _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb40", "Col398", _mView.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                i = 0
                ' _IsOK is part of the condition, so the loop stops right after the first failed
                ' statement.
                While i < _ClsTbPost.Columns.Count And _IsOK
                    ' Columns for which _AddColumns gives Nothing have no Tb40 counterpart and are
                    ' skipped, but i still advances.
                    If (Not IsNothing(ClsTbPostData._AddColumns(_ClsTbPost.Columns(i).ColumnName))) Then
                        _ClsDataBase._StrSql = "Select " & ClsTbPostData._AddColumns(_ClsTbPost.Columns(i).ColumnName) & " From Tb40"
                        _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' The probe picks between changing and adding. If selecting the mapped
                        ' name works, the text becomes "Alter Table Tb40 alter Column <name>
                        ' varbinary(max) Null"; if it fails, "Add" takes the place of "alter
                        ' Column".
                        _ClsDataBase._StrSql = " Alter Table Tb40" & IIf(_IsOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbPostData._AddColumns(_ClsTbPost.Columns(i).ColumnName)
                        Select Case _ClsTbPost.Columns(i).ColumnName
                            Case "ID_TbPost"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint "
                                End Select
                            Case Else
                                _ClsDataBase._StrSql &= " varbinary(max) Null "
                        End Select

                        ' The key column's statement is built but never executed, and success is
                        ' assumed so the loop goes on.
                        If (_ClsTbPost.Columns(i).ColumnName.ToLower <> "ID_TbPost".ToLower) Then
                            _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        Else
                            _IsOK = True
                        End If
                    End If
                    If Not (_IsOK) Then
                        ' Shows a fixed message box on the first failure; the loop condition then
                        ' ends the loop.
                        MsgBox("خطا در به روزرسانی اطلاعات پست های سازمانی جاری دستگاه ")
                    End If
                    i += 1
                End While

            End If      'if of  get column
            If (_IsOK) Then
                ' Keeps one row per decrypted Col397 value, the one with the largest Col398, and
                ' deletes the rest. For example, rows 5 and 9 whose codes decrypt equal leave only
                ' row 9. Grouping uses the decrypted text because EncryptByPassPhrase output
                ' differs between calls for equal input.
                _ClsDataBase._StrSql = "Delete Tb40 where "
                _ClsDataBase._StrSql &= "Col398 not in (  "
                _ClsDataBase._StrSql &= "Select ID_TbPost From ("
                _ClsDataBase._StrSql &= " select max(ID_TbPost) as ID_TbPost"
                _ClsDataBase._StrSql &= ",Code_TbPost"
                _ClsDataBase._StrSql &= " from  ("
                _ClsDataBase._StrSql &= " select Col398 as ID_TbPost"
                _ClsDataBase._StrSql &= ",convert(nvarchar(MAx),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col397)) as Code_TbPost"
                _ClsDataBase._StrSql &= " from  Tb40"
                _ClsDataBase._StrSql &= " )  as tab "
                _ClsDataBase._StrSql &= " Group By Code_TbPost)as tab)"
                _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

            End If
        Else
            If Not (_IsOK) Then
                ' Plain layout: Col397 is numeric and Col396 and Col2122 are nvarchar(4000). No
                ' value is encrypted here.
                _ClsDataBase._StrSql = " create Table Tb40 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col398 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                        _ClsDataBase._StrSql &= "Col398 bigint identity(1,1) primary key,"
                End Select
                _ClsDataBase._StrSql &= "Col396 nvarchar(4000) null,"
                _ClsDataBase._StrSql &= "Col397 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2122 nvarchar(4000) null  ) "

                _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

            Else
                i = 0
                While i < _ClsTbPost.Columns.Count And _IsOK
                    If (Not IsNothing(ClsTbPostData._AddColumns(_ClsTbPost.Columns(i).ColumnName))) Then
                        _ClsDataBase._StrSql = "Select " & ClsTbPostData._AddColumns(_ClsTbPost.Columns(i).ColumnName) & " From Tb40"
                        _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' Network and Local_SqlExperss never reach this branch, so a missing
                        ' column is always added with "Add Column".
                        _ClsDataBase._StrSql = " Alter Table Tb40" & IIf(_IsOK, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbPostData._AddColumns(_ClsTbPost.Columns(i).ColumnName)
                        ' The type is chosen by column name: numeric(18,0) for Code_TbPost and
                        ' nvarchar(4000) for Name_TbPost and Index_TbPost. Any other name gets no
                        ' type appended.
                        Select Case _ClsTbPost.Columns(i).ColumnName
                            Case "Code_TbPost" : _ClsDataBase._StrSql &= " numeric(18,0) null "
                            Case "Name_TbPost", "Index_TbPost" : _ClsDataBase._StrSql &= " nvarchar(4000) null "
                        End Select

                        If (_ClsTbPost.Columns(i).ColumnName.ToLower <> "ID_TbPost".ToLower) Then
                            _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        Else
                            _IsOK = True
                        End If
                    End If
                    If Not (_IsOK) Then
                        MsgBox("خطا در به روزرسانی اطلاعات پست های سازمانی جاری دستگاه ")
                    End If
                    i += 1
                End While
            End If 'if of  get column
            Dim _TbDuplicates As DataTable
            If (_IsOK) Then
                ' Lists groups of Col397 that hold more than one row, with the row count aliased
                ' as ID_TbPost. For example, three rows with Col397 = 12 give a count of 3, so the
                ' cleanup below runs.
                _ClsDataBase._StrSql = " select ID_TbPost From ("
                _ClsDataBase._StrSql &= " select Count(Col398) as ID_TbPost"
                _ClsDataBase._StrSql &= ",Col397"
                _ClsDataBase._StrSql &= " from  Tb40"
                _ClsDataBase._StrSql &= " Group By Col397)as tab "
                _ClsDataBase._StrSql &= " where ID_TbPost<>1"

                Dim dr As DataRow

                _TbDuplicates = New DataTable("fdf")
                _ClsDataBase._ReadData(_TbDuplicates, _Var_Type_DataBase, _strPath, False)
                If (_TbDuplicates.Rows.Count <> 0) Then
                    ' Selects every row that is not the highest Col398 of its Col397 group. With
                    ' ids 3, 7 and 8 sharing one value, rows 3 and 7 are deleted one by one and 8
                    ' stays. A single-row group keeps its only row.
                    _ClsDataBase._StrSql = "Select Col398 From Tb40 where "
                    _ClsDataBase._StrSql &= "Col398 not in (  "
                    _ClsDataBase._StrSql &= "Select ID_TbPost From ("
                    _ClsDataBase._StrSql &= " select max(Col398) as ID_TbPost"
                    _ClsDataBase._StrSql &= ",Col397"
                    _ClsDataBase._StrSql &= " from  Tb40"
                    _ClsDataBase._StrSql &= " Group By Col397)as tab)"
                    _TbDuplicates = New DataTable("fdf")
                    _ClsDataBase._ReadData(_TbDuplicates, _Var_Type_DataBase, _strPath, False)

                    For Each dr In _TbDuplicates.Rows
                        _ClsDataBase._StrSql = " Delete  From Tb40"
                        _ClsDataBase._StrSql &= " where Col398=" & dr("Col398")
                        ' _IsOK is overwritten on each delete, so it ends as the result of the
                        ' last delete only.
                        _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    Next
                End If
            End If
        End If
        If (_IsOK) Then
            ' There is no WHERE clause, so every row is rewritten.
            _ClsDataBase._StrSql = " Update Tb40 Set "
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Encrypted layout: each value is decrypted, has one yeh form and then one kaf
                ' form replaced by the other form, and is encrypted again with the same
                ' passphrase.
                _ClsDataBase._StrSql &= "Col396=EncryptByPassPhrase('" & ClsDataBase._Keys & "',replace(replace(convert(nvarchar(max), convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col396))),'ی','ي'),'ك','ک')),"
                _ClsDataBase._StrSql &= "Col2122=EncryptByPassPhrase('" & ClsDataBase._Keys & "',replace(replace(convert(nvarchar(max),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2122))),'ی','ي'),'ك','ک'))"
            Else
                ' Plain layout: the same two replace calls run directly on the stored text.
                _ClsDataBase._StrSql &= "Col396=replace(replace(Col396,'ی','ي'),'ك','ک'),"
                _ClsDataBase._StrSql &= "Col2122=replace(replace(Col2122,'ی','ي'),'ك','ک')"

            End If
            _IsOK = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' Returns the flag set by the last step that ran.
        Return _IsOK
    End Function

End Class
