' Brings table Tb119 to the layout expected for a given database kind, either by creating it or by
' changing its columns one at a time. The single shared method first drops the table when column
' Col2169 can be selected, then checks whether Tb119 can be read at all. SQL Server kinds (Network
' and Local_SqlExperss) get varbinary columns; when an existing table there still has a column of
' another type, a typed Temp_Tb119 is created and the work is handed to _Modify_Table, otherwise
' rows with undecryptable or non-numeric Col2378 are deleted and each column is added or altered.
' Other kinds get plain typed columns and the same per-column add-or-alter loop. Each statement
' built here runs through one ClsDataBase instance whose _StrSql is overwritten before every call,
' and each success flag decides the next step.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings Tb119 up to date for the given database kind and returns whether the last statement
    ''' it ran succeeded. None stands for ClsGlobal._Current_DataBase.
    ''' </summary>
    Public Shared Function _Alter_ClsTbSavabeghForCalcPadashPaianKhedmat(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        Dim _Result As Boolean
        ' _Class is used only for its Columns collection, whose column names drive both
        ' add-or-alter loops; no data is read into it here.
        Dim _Class As New ClsTbSavabeghForCalcPadashPaianKhedmatData
        Dim _Cls As New ClsDataBase
        ' Resolving None here means each later IIf already receives a resolved kind, and the
        ' branch tests below compare against the real kind.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' A successful select of Col2169 is the only condition that drops Tb119; if the column or
        ' the table is missing, the select fails and the table is left alone.
        _Cls._StrSql = "Select Col2169 From Tb119"
        _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Result Then
            _Cls._StrSql = "Drop Table Tb119"
            ' After a successful drop the check below fails, so the create path rebuilds Tb119 and
            ' no rows are kept.
            _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        _Cls._StrSql = "Select * From Tb119"
        ' This check picks the path: False (Tb119 cannot be read) leads to a create statement,
        ' True leads to column-by-column changes.
        _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Only the SQL Server kinds use the encrypted layout. Every other kind takes the plain
        ' typed layout in the else branch.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

            If Not _Result Then
                _Cls._StrSql = " create Table Tb119 ( "
                ' Inside the SQL Server branch only the first Case can match, so Col2369 becomes a
                ' numeric identity key and Col2380 a varbinary column; the Local, Transfer and
                ' Send Cases are not reached from here.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls._StrSql &= "Col2369 numeric(18,0) identity(1,1) primary key,"
                        _Cls._StrSql &= "Col2380 varbinary(max) NULL , "
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls._StrSql &= "Col2369 bigint identity(1,1) primary key,"
                        _Cls._StrSql &= "Col2380 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls._StrSql &= "Col2380 bigint identity(1,1) primary key,"
                        _Cls._StrSql &= "Col2369 bigint,"
                End Select
                ' The remaining columns are all varbinary(max), in the same order as the plain
                ' layout, and the last one closes the column list.
                _Cls._StrSql &= "Col2370 varbinary(max) Null,"
                _Cls._StrSql &= "Col2371 varbinary(max) Null,"
                _Cls._StrSql &= "Col2372 varbinary(max) Null,"
                _Cls._StrSql &= "Col2373 varbinary(max) Null,"
                _Cls._StrSql &= "Col2375 varbinary(max) Null,"
                _Cls._StrSql &= "Col2376 varbinary(max) Null,"
                _Cls._StrSql &= "Col2374 varbinary(max) Null,"
                _Cls._StrSql &= "Col2177 varbinary(max) Null,"
                _Cls._StrSql &= "Col2379 varbinary(max) null,"
                _Cls._StrSql &= "Col2378 varbinary(max) Null ) "
                ' For a new table this create result is what the function returns; the column loop
                ' does not run in this case.
                _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else

                ' Reads the schema of the database named from ClsGlobal._CurrentMantaghe, through
                ' the connection chosen by _Var_Type_DataBase and _strPath.
                _Cls._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Cls._StrSql &= " where TABLE_NAME ='Tb119'"
                ' Col2369 is excluded, so its numeric key type never counts as a column that still
                ' needs converting.
                _Cls._StrSql &= " and COLUMN_NAME <>'Col2369'"
                Dim _Dt As New DataTable("Tb119")
                _Cls._ReadData(_Dt, _Var_Type_DataBase, _strPath, False)

                Dim _View_Colum As New DataView
                ' DataView.Table is _Dt itself, so the later _Modify_Table call receives every
                ' column row, not only the rows that pass the filter.
                _View_Colum.Table = _Dt
                _View_Colum.RowFilter = "DATA_TYPE<>'varbinary'"
                ' A nonzero Count converts to True. For example, if Col2370 still reports
                ' nvarchar, the count is 1 and the temporary-table path runs; a table whose
                ' columns are all varbinary gives 0 and falls through to the cleanup and the loop.
                If _View_Colum.Count Then

                    '---------- start saving data -------------
                    _Cls._StrSql = " create Table Temp_Tb119 ( "
                    ' Temp_Tb119 follows the plain typed layout of the else branch, but Col2369 is
                    ' an ordinary numeric column with no identity or primary key, so explicit
                    ' values can be inserted into it, which an identity column would reject.
                    _Cls._StrSql &= "Col2369 numeric(18,0) ,"
                    _Cls._StrSql &= "Col2380 numeric(18,0) null,"
                    _Cls._StrSql &= "Col2370 nvarchar(4000) null,"
                    _Cls._StrSql &= "Col2371 numeric(18,0) null,"
                    _Cls._StrSql &= "Col2372 numeric(18,0) null,"
                    _Cls._StrSql &= "Col2373 numeric(18,0) null,"
                    _Cls._StrSql &= "Col2375 bit null,"
                    _Cls._StrSql &= "Col2376 bit null,"
                    _Cls._StrSql &= "Col2374 bit null,"
                    _Cls._StrSql &= "Col2177 numeric(18,0) null,"
                    _Cls._StrSql &= "Col2379 numeric(18,0) null,"
                    _Cls._StrSql &= "Col2378 numeric(18,0) null   ) "

                    ' AndAlso calls _Modify_Table only when Temp_Tb119 was created. This Return
                    ' leaves the method at once, so the row cleanup and the column loop are
                    ' skipped on this path.
                    Return _Cls._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb119", "Col2369", _View_Colum.Table, Nothing, _Var_Type_DataBase, _strPath)
                Else

                    '------- delete rows data are not numeric -----
                    _Cls._StrSql = "Delete from Tb119"
                    ' DecryptByPassPhrase returns NULL when the passphrase does not fit, and
                    ' ISNUMERIC of NULL is 0. Rows whose Col2378 cannot be decrypted with
                    ' ClsDataBase._Keys are therefore deleted, as well as rows whose decrypted
                    ' text is not a number.
                    _Cls._StrSql &= " where isnumeric(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2378)))=0"
                    ' Rows whose Col2378 is NULL are kept.
                    _Cls._StrSql &= " and Col2378 is not NULL "
                    ' If this delete fails, the loop condition is False from the start, so no
                    ' column is changed, no message is shown and False is returned.
                    _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    Dim i As Integer = 0
                    ' The loop stops at the first failure, because _Result is part of its
                    ' condition.
                    Do While i < _Class.Columns.Count And _Result
                        ' Columns for which _AddColumns returns Nothing are passed over, and
                        ' _Result is not touched.
                        If Not IsNothing(ClsTbSavabeghForCalcPadashPaianKhedmatData._AddColumns(_Class.Columns(i).ColumnName)) Then
                            _Cls._StrSql = "Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._AddColumns(_Class.Columns(i).ColumnName) & " From Tb119"
                            ' This check only decides between altering and adding the column. Its
                            ' result stays in _Result whenever the statement below is not
                            ' executed.
                            _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            ' In this branch the kind is Network or Local_SqlExperss, so a missing
                            ' column is added with the SQL Server form " Add " rather than " Add
                            ' Column ".
                            _Cls._StrSql = " Alter Table Tb119" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbSavabeghForCalcPadashPaianKhedmatData._AddColumns(_Class.Columns(i).ColumnName)

                            ' The type text is chosen by column name. In this branch only the
                            ' Network and Local_SqlExperss Cases of the nested Selects are
                            ' reached, so the ID column gets a numeric identity key and every
                            ' other column, the Transfer column included, becomes varbinary(max).
                            Select Case _Class.Columns(i).ColumnName

                                Case "ID_TbSavabeghForCalcPadashPaianKhedmat"
                                    Select Case _Var_Type_DataBase
                                        Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                            _Cls._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                        Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                            _Cls._StrSql &= " bigint identity(1,1) primary key "
                                        Case ClsGlobal._TypeDataBase.Send
                                            _Cls._StrSql &= " bigint "
                                    End Select

                                Case "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer"
                                    Select Case _Var_Type_DataBase
                                        Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                            _Cls._StrSql &= " varbinary(max) null "
                                        Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                            _Cls._StrSql &= " numeric(18,0) null "
                                        Case ClsGlobal._TypeDataBase.Send
                                            _Cls._StrSql &= " bigint identity(1,1) primary key "
                                    End Select


                                Case Else
                                    _Cls._StrSql &= " varbinary(max) Null "
                            End Select
                            ' By VB precedence this reads as (not the ID column And kind is not
                            ' Receive) Or (kind is Receive And not the Transfer column). Here the
                            ' kind is never Receive, so the ID column is skipped. If that column
                            ' exists, the check left _Result True and the loop goes on; if it does
                            ' not exist, _Result stays False and the loop ends with the message.
                            If _Class.Columns(i).ColumnName.ToLower = "ID_TbSavabeghForCalcPadashPaianKhedmat".ToLower = False And Not _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive _
                                Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Class.Columns(i).ColumnName.ToLower <> "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer".ToLower Then
                                _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            End If
                        End If
                        ' The message appears once, because _Result is now False and the loop ends.
                        If Not _Result Then
                            MsgBox("خطا در به روزرسانی اطلاعات سوابق سنوات پاداش پایان خدمت")
                        End If
                        i += 1
                    Loop

                End If

            End If
        Else
            If Not _Result Then
                _Cls._StrSql = " create Table Tb119 ( "
                ' For Send the roles swap: Col2380 becomes the identity key and Col2369 a plain
                ' bigint. For Receive no Case matches, so the table is created without Col2369 and
                ' Col2380. The Network and Local_SqlExperss Case is not reached from this branch.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls._StrSql &= "Col2369 numeric(18,0) identity(1,1) primary key,"
                        _Cls._StrSql &= "Col2380 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls._StrSql &= "Col2369 bigint identity(1,1) primary key,"
                        _Cls._StrSql &= "Col2380 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls._StrSql &= "Col2380 bigint identity(1,1) primary key,"
                        _Cls._StrSql &= "Col2369 bigint,"
                End Select
                ' The plain layout stores Col2370 as text, Col2375, Col2376 and Col2374 as bit,
                ' and the rest as numeric(18,0).
                _Cls._StrSql &= "Col2370 nvarchar(4000) null,"
                _Cls._StrSql &= "Col2371 numeric(18,0) null,"
                _Cls._StrSql &= "Col2372 numeric(18,0) null,"
                _Cls._StrSql &= "Col2373 numeric(18,0) null,"
                _Cls._StrSql &= "Col2375 bit null,"
                _Cls._StrSql &= "Col2376 bit null,"
                _Cls._StrSql &= "Col2374 bit null,"
                _Cls._StrSql &= "Col2177 numeric(18,0) null,"
                _Cls._StrSql &= "Col2379 numeric(18,0) null,"
                _Cls._StrSql &= "Col2378 numeric(18,0) null   ) "
                _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim i As Integer = 0
                Do While i < _Class.Columns.Count And _Result
                    If Not IsNothing(ClsTbSavabeghForCalcPadashPaianKhedmatData._AddColumns(_Class.Columns(i).ColumnName)) Then
                        _Cls._StrSql = "Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._AddColumns(_Class.Columns(i).ColumnName) & " From Tb119"
                        _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' No SQL Server kind reaches this branch, so a missing column is always
                        ' added with " Add Column ".
                        _Cls._StrSql = " Alter Table Tb119" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbSavabeghForCalcPadashPaianKhedmatData._AddColumns(_Class.Columns(i).ColumnName)

                        ' There is no Case Else here. A column whose name matches no Case gets no
                        ' type text, so the statement ends at the column name.
                        Select Case _Class.Columns(i).ColumnName

                            Case "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat", "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat", "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat"
                                _Cls._StrSql &= " bit null "
                            Case "Days_TbSavabeghForCalcPadashPaianKhedmat", "Month_TbSavabeghForCalcPadashPaianKhedmat", "Years_TbSavabeghForCalcPadashPaianKhedmat"
                                _Cls._StrSql &= " numeric(18,0) null "
                            Case "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Id_TbPrs", "ID_TbUser"
                                _Cls._StrSql &= " numeric(18,0) null "
                            ' For Send and Receive the ID column is a plain bigint and the
                            ' Transfer column is the identity key, which matches the Send layout
                            ' of the create statement above.
                            Case "ID_TbSavabeghForCalcPadashPaianKhedmat"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _Cls._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _Cls._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                                        _Cls._StrSql &= " bigint "
                                End Select
                            Case "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _Cls._StrSql &= " numeric(18,0) null "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _Cls._StrSql &= " numeric(18,0) null "
                                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                                        _Cls._StrSql &= " bigint identity(1,1) primary key "
                                End Select
                            Case "Sharhe_TbSavabeghForCalcPadashPaianKhedmat"
                                _Cls._StrSql &= " nvarchar(4000) null "
                        End Select
                        ' For Local, Transfer and Send the ID column is skipped, as in the SQL
                        ' Server branch. For Receive every column except the Transfer column is
                        ' executed, so the ID column is altered or added as bigint and the
                        ' Transfer key is left as it is.
                        If _Class.Columns(i).ColumnName.ToLower = "ID_TbSavabeghForCalcPadashPaianKhedmat".ToLower = False And Not _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive _
                            Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Class.Columns(i).ColumnName.ToLower <> "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer".ToLower Then
                            _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    End If
                    If Not _Result Then
                        MsgBox("خطا در به روزرسانی اطلاعات سوابق سنوات پاداش پایان خدمت")
                    End If
                    i += 1
                Loop
            End If
        End If
        ' On the loop paths this is the result of the last executed statement, or of the check for
        ' a skipped key column.
        Return _Result

    End Function

End Class
