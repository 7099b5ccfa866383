' Brings table Tb118 to the layout expected for one database kind. It first drops the table when a
' Col2161 column can be selected, then probes it with Select * to decide between creating it and
' updating its columns one by one. Network and Local_SqlExperss store every data column as
' varbinary(max); other kinds use numeric, nvarchar and bit columns. If an existing Network or
' Local_SqlExperss table still holds a non-varbinary column, Temp_Tb118 is created and
' _Modify_Table takes over, and that result is returned directly. Every step shares one
' ClsDataBase, and each statement's Boolean outcome decides the next step.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Creates Tb118 or brings its columns up to date for the given deployment kind, and returns
    ''' the outcome of the last statement run. None stands for _Current_DataBase.
    ''' </summary>
    Public Function _Alter_ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' _TbSchema is used only for its Columns collection, which drives both per-column loops;
        ' each schema column name is turned into its Col name through the shared _ColumnName
        ' function.
        Dim _TbSchema As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData
        Dim _Result As Boolean
        ' One ClsDataBase carries every statement: _StrSql is overwritten or appended to before
        ' each _ExecuteDatabase or _ReadData call, so the order of these assignments matters.
        Dim _DataBase As New ClsDataBase
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' A successful select of Col2161 leads to dropping Tb118, so the existence probe below
        ' fails and the create path runs instead.
        _DataBase._StrSql = "Select Col2161 From Tb118"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Result = True Then
            _DataBase._StrSql = "Drop Table Tb118"
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

        ' This probe steers everything after it: False is treated as "no table", so the table is
        ' created; True leads to checking existing columns. Its result also seeds the loop
        ' conditions.
        _DataBase._StrSql = "Select * From Tb118"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)


        ' All other kinds, Receive included, take the typed layout in the Else part.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

            If _Result = False Then
                ' Within this branch only the Network/Local_SqlExperss case can match, giving
                ' Col2361 a numeric identity key and Col2362 varbinary(max); the other twelve
                ' columns are all varbinary(max) null.
                _DataBase._StrSql = "Create Table Tb118("
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col2361 numeric(18,0) identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col2362 varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col2361 Bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col2362 Numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        _DataBase._StrSql &= "Col2362 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col2361 bigint,"
                End Select
                _DataBase._StrSql &= "Col2356 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2358 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2359 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2364 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2365 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2357 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2363 varbinary(max) Null,"
                _DataBase._StrSql &= "Col2360 varbinary(max) Null ,"
                _DataBase._StrSql &= "Col2366 varbinary(max) Null ,"
                _DataBase._StrSql &= "Col2367 varbinary(max) Null ,"
                _DataBase._StrSql &= "Col2368 varbinary(max) Null ,"
                _DataBase._StrSql &= "Col2422 varbinary(max) Null )"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

            Else

                ' Lists every column of Tb118 except the key Col2361, read from the database named
                ' "misarele" followed by _CurrentMantaghe.
                _DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _DataBase._StrSql &= " where TABLE_NAME ='Tb118'"
                _DataBase._StrSql &= " and COLUMN_NAME <>'Col2361'"

                Dim dt As New DataTable("Tb118")
                ' Read through the kind and path passed in.
                _DataBase._ReadData(dt, _Var_Type_DataBase, _strPath, False)

                ' Any row left after the filter is an existing non-key column whose type is not
                ' varbinary, meaning the table still has typed columns and is converted instead of
                ' altered in place.
                Dim dv1 As New DataView
                dv1.Table = dt
                dv1.RowFilter = "DATA_TYPE<>'varbinary'"
                If dv1.Count <> 0 Then

                    ' Temp_Tb118 gets the same typed layout the Else part creates for other kinds,
                    ' except that Col2361 here is a plain numeric(18,0) with no identity or key.
                    _DataBase._StrSql = " create Table Temp_Tb118 ( "
                    _DataBase._StrSql &= "Col2361 numeric(18,0) ,"
                    _DataBase._StrSql &= "Col2362 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2356 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2358 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2359 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2364 numeric(18,11) Null,"
                    _DataBase._StrSql &= "Col2365 numeric(18,11) Null,"
                    _DataBase._StrSql &= "Col2357 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col2363 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col2366 bit null,"
                    _DataBase._StrSql &= "Col2367 bit null,"
                    _DataBase._StrSql &= "Col2368 bit null,"
                    _DataBase._StrSql &= "Col2360 Numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2422 Numeric(18,0) null)"
                    ' AndAlso runs _Modify_Table only when Temp_Tb118 was created. dv1.Table is
                    ' the unfiltered dt, so it holds every listed column except Col2361, with its
                    ' type. Returning here skips the message box at the end even when the result
                    ' is False.
                    Return _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb118", "Col2361", dv1.Table, Nothing, _Var_Type_DataBase, _strPath)


                End If

                ' Reached only when no listed non-key column has a type other than varbinary; each
                ' schema column is then selected, and then added or altered.
                Dim i As Integer = 0
                ' The loop stops at the first failed statement, because the condition also
                ' requires _Result.
                While i < _TbSchema.Columns.Count And _Result = True
                    ' A failed select is taken to mean the column is missing, which switches the
                    ' statement below from alter Column to Add.
                    _DataBase._StrSql = "Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._ColumnName(_TbSchema.Columns(i).ColumnName) & " From Tb118"
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' For example, an existing data column gives " Alter Table Tb118 alter Column
                    ' <ColNNNN> varbinary(max) NULL  ", while a missing one gives " Add " instead;
                    ' in this branch the " Add Column " form never applies.
                    _DataBase._StrSql = " Alter Table Tb118" + IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._ColumnName(_TbSchema.Columns(i).ColumnName)
                    Select Case _TbSchema.Columns(i).ColumnName
                        Case "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _DataBase._StrSql &= " Bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint "
                            End Select
                        Case Else
                            _DataBase._StrSql &= " varbinary(max) NULL  "
                    End Select

                    ' Every column except the ID column is executed here; the _Transfer exception
                    ' for Receive cannot arise in this branch. When no statement runs, _Result
                    ' keeps the select outcome from above.
                    If _TbSchema.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi".ToLower And (_Var_Type_DataBase <> _TypeDataBase.Receive Or (_Var_Type_DataBase = _TypeDataBase.Receive And _TbSchema.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer".ToLower)) Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf _Result = False And _TbSchema.Columns(i).ColumnName.ToLower = "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi".ToLower Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    End If
                    ' After a failure the loop ends; the check at the end shows the message.
                    If _Result = False Then
                        Exit While
                    End If
                    i += 1
                End While
            End If

        Else

            ' Kinds other than Network and Local_SqlExperss use numeric(18,0), numeric(18,11),
            ' nvarchar(4000) and bit columns instead of varbinary(max).
            If _Result = False Then
                _DataBase._StrSql = "Create Table Tb118("
                ' Send makes Col2362 the identity key and keeps Col2361 as a plain bigint, the
                ' reverse of the other kinds; Receive matches no case, so its table starts at
                ' Col2356 with neither Col2361 nor Col2362.
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col2361 numeric(18,0) identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col2362 varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col2361 Bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col2362 Numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        _DataBase._StrSql &= "Col2362 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col2361 bigint,"
                End Select
                _DataBase._StrSql &= "Col2356 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col2358 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col2359 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2364 numeric(18,11) Null,"
                _DataBase._StrSql &= "Col2365 numeric(18,11) Null,"
                _DataBase._StrSql &= "Col2357 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col2363 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col2366 bit null,"
                _DataBase._StrSql &= "Col2367 bit null,"
                _DataBase._StrSql &= "Col2368 bit null,"
                _DataBase._StrSql &= "Col2360 Numeric(18,0) null,"
                _DataBase._StrSql &= "Col2422 Numeric(18,0) null)"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

            Else
                ' Same select-then-add-or-alter loop as above, but each column gets its typed
                ' definition, and missing columns use " Add Column " because the kind is neither
                ' Network nor Local_SqlExperss.
                Dim i As Integer = 0
                While i < _TbSchema.Columns.Count And _Result = True
                    _DataBase._StrSql = "Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._ColumnName(_TbSchema.Columns(i).ColumnName) & " From Tb118"
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _DataBase._StrSql = " Alter Table Tb118" + IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._ColumnName(_TbSchema.Columns(i).ColumnName)

                    ' For example, ScoreNew_... missing from a Local database gives " Alter Table
                    ' Tb118 Add Column <ColNNNN> numeric(18,11) NULL ".
                    Select Case _TbSchema.Columns(i).ColumnName
                        Case "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            _DataBase._StrSql &= " bit null "
                        Case "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        Case "ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            _DataBase._StrSql &= " numeric(18,11) NULL "
                        Case "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                            _DataBase._StrSql &= " Numeric(18,0) null "
                        ' The _Transfer column is matched here first; Send gets the identity key,
                        ' every other kind Numeric(18,0) null in this branch.
                        Case "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                            _DataBase._StrSql &= IIf(_Var_Type_DataBase = _TypeDataBase.Send, " bigint identity(1,1) primary key ", " Numeric(18,0) null ")
                        Case "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _DataBase._StrSql &= " Bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint "
                            End Select
                        Case "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " Numeric(18,0) null "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _DataBase._StrSql &= " Numeric(18,0) null "
                                Case _TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                            _DataBase._StrSql &= " nvarchar(4000) null "
                    End Select
                    ' For Receive the _Transfer column is left untouched; _Result then keeps its
                    ' select outcome, so if that column is missing the loop stops and the function
                    ' returns False with the message.
                    If _TbSchema.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi".ToLower And (_Var_Type_DataBase <> _TypeDataBase.Receive Or (_Var_Type_DataBase = _TypeDataBase.Receive And _TbSchema.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer".ToLower)) Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf _Result = False And _TbSchema.Columns(i).ColumnName.ToLower = "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi".ToLower Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    End If
                    If _Result = False Then
                        Exit While
                    End If
                    i += 1
                End While
            End If
        End If

        ' Any False reaching here, from the create, a select, or an add or alter, shows the fixed
        ' error message once before returning.
        If _Result = False Then
            MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی")
        End If
        Return _Result

    End Function


End Class
