' Brings the insurance table Tb01 into the layout the chosen database type expects, creating it
' when a probe query fails and otherwise adjusting it column by column. One ClsDataBase instance
' carries each SQL text in _StrSql and runs it through _ExecuteDatabase, whose Boolean result is
' both the success flag and the existence test for the table and for each column. Server types
' (Network, Local_SqlExperss) store the data columns as varbinary(max), and a server table that
' still holds other types goes to _Modify_Table after Temp_Tb01 is built. The remaining types keep
' numeric and nvarchar columns. The column list comes from a new ClsTbInsuranceData, and
' Get_ColumnName maps each entry to its stored name.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when Tb01 is created, or when every column step succeeds. Passing None for the
    ''' type means the current database, and _strPath goes unchanged to every database call.
    ''' </summary>
    Public Function _Alter_ClsTbInsuranceData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        ' Supplies the logical columns that both update loops walk; only its Columns collection is
        ' used.
        Dim _TbStruck As New ClsTbInsuranceData

        ' One instance is reused throughout, so each statement must be fully built in _StrSql
        ' before its execute, because the next step overwrites it.
        Dim _Cls As New ClsDataBase
        ' None is replaced by the current type once here, so every later IIf already sees a
        ' concrete type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' Probe: if selecting from Tb01 fails, the table counts as missing, and _Result False
        ' selects the create path.
        _Cls._StrSql = "Select * From Tb01"
        _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        ' The branch tests the resolved type, so None takes this path when the current database
        ' is a server one.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not _Result Then
                ' Server layout: apart from the identity key, every column is varbinary(max),
                ' unlike the numeric layout created further down for other types.
                _Cls._StrSql = " create Table Tb01 ( "

                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls._StrSql &= "Col006 numeric(18,0) identity(1,1) primary key,"
                        _Cls._StrSql &= "Col015 varbinary(max) NULL,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls._StrSql &= "Col006 bigint identity(1,1) primary key,"
                        _Cls._StrSql &= "Col015 Numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _Cls._StrSql &= "Col015 bigint identity(1,1) primary key,"
                        _Cls._StrSql &= "Col006 bigint,"
                End Select
                _Cls._StrSql &= "Col013 varbinary(max) null,"
                _Cls._StrSql &= "Col007 varbinary(max) NULL,"
                _Cls._StrSql &= "Col008 varbinary(max) null,"
                _Cls._StrSql &= "Col014 varbinary(max) null,"
                _Cls._StrSql &= "Col010 varbinary(max) Null,"
                _Cls._StrSql &= "Col009 varbinary(max) NULL,"
                _Cls._StrSql &= "Col012 varbinary(max) Null,"
                _Cls._StrSql &= "Col011 varbinary(max) Null ) "
                ' The create outcome becomes the return value, and no per-column pass follows a
                ' fresh create.
                _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Lists Tb01's columns other than Col006 from the schema views of the database
                ' named by the fixed prefix plus ClsGlobal._CurrentMantaghe, so that database must
                ' exist on the server.
                _Cls._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Cls._StrSql &= " where TABLE_NAME ='Tb01'"
                _Cls._StrSql &= " and COLUMN_NAME <>'Col006'"
                Dim _TbTemp As New DataTable("Tb01")
                ' Reads the schema with the resolved type and the path passed in.
                _Cls._ReadData(_TbTemp, _Var_Type_DataBase, _strPath, False)

                Dim _DvTemp As New DataView
                _DvTemp.Table = _TbTemp
                ' Keeps only the columns whose type is not varbinary. For example, if one data
                ' column still reports numeric, Count is 1 and the table goes through the
                ' Temp_Tb01 conversion instead of the alter loop.
                _DvTemp.RowFilter = "DATA_TYPE<>'varbinary'"
                If _DvTemp.Count <> 0 Then
                    ' Temp_Tb01 gets the numeric and nvarchar layout that non-server types use,
                    ' with Col006 as plain numeric(18,0) and no identity.
                    _Cls._StrSql = " create Table Temp_Tb01 ( "

                    _Cls._StrSql &= "Col006 numeric(18,0) ,"
                    _Cls._StrSql &= "Col015 Numeric(18,0) null,"
                    _Cls._StrSql &= "Col013 nvarchar(10) null,"
                    _Cls._StrSql &= "Col007 Numeric(18,0) null,"
                    _Cls._StrSql &= "Col008 Numeric(18,0) null,"
                    _Cls._StrSql &= "Col014 Numeric(18,0) null,"
                    _Cls._StrSql &= "Col010 Numeric(2,0) null,"
                    _Cls._StrSql &= "Col009 Numeric(2,0) null,"
                    _Cls._StrSql &= "Col012 Numeric(2,0) null,"
                    _Cls._StrSql &= "Col011 Numeric(2,0) null   ) "
                    ' Returns here without running the per-column loop. _Modify_Table runs only if
                    ' Temp_Tb01 was created, and both run against the database the arguments name.
                    Return _Cls._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb01", "Col006", _DvTemp.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If

                ' Reached only when every listed column is already varbinary. Each pass probes one
                ' column, then alters it if it is present or adds it if it is absent.
                Dim I As Integer = 0
                ' Ends after the first failed step, because _Result is then False.
                While I < _TbStruck.Columns.Count And _Result
                    ' Probes this one column; its success decides between alter and add in the
                    ' statement built next.
                    _Cls._StrSql = "Select " & ClsTbInsuranceData.Get_ColumnName(_TbStruck.Columns(I).ColumnName) & " From Tb01"
                    _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Here the type is always a server one, so a missing column gets " Add ". For
                    ' example, an existing column yields " Alter Table Tb01 alter Column <name>
                    ' varbinary(max) null ".
                    _Cls._StrSql = " Alter Table Tb01" & _
                                   IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                   ClsTbInsuranceData.Get_ColumnName(_TbStruck.Columns(I).ColumnName)


                    ' The type text depends on the logical column name; every column other than
                    ' the two IDs becomes varbinary(max) null.
                    Select Case _TbStruck.Columns(I).ColumnName

                        Case "ID_TbInsurance"
                            Select Case _Var_Type_DataBase

                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls._StrSql &= " numeric(18,0) identity(1,1) primary key"
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls._StrSql &= " bigint "
                            End Select

                        Case "ID_TbInsurance_Transfer"
                            Select Case _Var_Type_DataBase

                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls._StrSql &= " varbinary(max) NULL "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _Cls._StrSql &= " Numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _Cls._StrSql &= " bigint identity(1,1) primary key "

                            End Select


                        Case Else
                            _Cls._StrSql &= " varbinary(max) null "
                    End Select
                    ' Runs the statement for every column except ID_TbInsurance, since the type is
                    ' never Receive here. The identity key is never altered; the ElseIf adds it
                    ' only when its probe failed.
                    If _TbStruck.Columns(I).ColumnName.ToLower <> "ID_TbInsurance".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _TbStruck.Columns(I).ColumnName.ToLower <> "ID_TbInsurance_Transfer".ToLower)) Then
                        _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ElseIf Not _Result And _TbStruck.Columns(I).ColumnName.ToLower = "ID_TbInsurance".ToLower Then
                        _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    ' Shows a fixed error message box on any failed step; the loop then stops at
                    ' its next test.
                    If Not _Result Then MsgBox("خطا در به روزرسانی بیمه")

                    I += 1
                End While
            End If
            ' Server databases always end here; the code below handles every other type.
            Return _Result
        End If

        ' Non-server types: a missing Tb01 is created with numeric and nvarchar columns instead of
        ' varbinary.
        If Not _Result Then
            _Cls._StrSql = " create Table Tb01 ( "

            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _Cls._StrSql &= "Col006 numeric(18,0) identity(1,1) primary key,"
                    _Cls._StrSql &= "Col015 varbinary(max) NULL,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    _Cls._StrSql &= "Col006 bigint identity(1,1) primary key,"
                    _Cls._StrSql &= "Col015 Numeric(18,0) null,"
                ' Send and Receive swap the keys: Col015 becomes the identity primary key and
                ' Col006 a plain bigint, the reverse of Local and Transfer.
                Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                    _Cls._StrSql &= "Col015 bigint identity(1,1) primary key,"
                    _Cls._StrSql &= "Col006 bigint,"
            End Select
            _Cls._StrSql &= "Col013 nvarchar(10) null,"
            _Cls._StrSql &= "Col007 Numeric(18,0) null,"
            _Cls._StrSql &= "Col008 Numeric(18,0) null,"
            _Cls._StrSql &= "Col014 Numeric(18,0) null,"
            _Cls._StrSql &= "Col010 Numeric(2,0) null,"
            _Cls._StrSql &= "Col009 Numeric(2,0) null,"
            _Cls._StrSql &= "Col012 Numeric(2,0) null,"
            _Cls._StrSql &= "Col011 Numeric(2,0) null   ) "
            ' As on the server path, a fresh create returns its own result without the column
            ' pass.
            _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim I As Integer = 0
            While I < _TbStruck.Columns.Count And _Result
                ' The same probe-then-alter-or-add pass as the server loop, but each column gets
                ' its own numeric or nvarchar type.
                _Cls._StrSql = "Select " & ClsTbInsuranceData.Get_ColumnName(_TbStruck.Columns(I).ColumnName) & " From Tb01"
                _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                ' Non-server types use " Add Column ". For example, Local with a missing column
                ' yields " Alter Table Tb01 Add Column <name> numeric(18,0) null ".
                _Cls._StrSql = " Alter Table Tb01" & _
                               IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                               ClsTbInsuranceData.Get_ColumnName(_TbStruck.Columns(I).ColumnName)


                Select Case _TbStruck.Columns(I).ColumnName

                    Case "ID_TbInsurance"
                        Select Case _Var_Type_DataBase

                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _Cls._StrSql &= " numeric(18,0) identity(1,1) primary key"
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _Cls._StrSql &= " bigint identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Send
                                _Cls._StrSql &= " bigint "
                        End Select

                    ' Select Case takes the first matching case, so this one sets the type of
                    ' ID_TbInsurance_Transfer. Receive gets no type text here, and the condition
                    ' below keeps that statement from running.
                    Case "ID_TbInsurance_Transfer"
                        Select Case _Var_Type_DataBase

                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _Cls._StrSql &= " Numeric(18,0) null "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _Cls._StrSql &= " Numeric(18,0) null "
                            Case ClsGlobal._TypeDataBase.Send
                                _Cls._StrSql &= " bigint identity(1,1) primary key "

                        End Select

                    Case "DtModified_TbInsurance"

                        _Cls._StrSql &= " nvarchar(10) null "


                    Case "ID_Log_TbInsurance", "ID_TbPrs", "ID_TbUser", "ID_TbInsurance_Transfer"

                        _Cls._StrSql &= " numeric(18,0) null "

                    ' Two-digit numeric(2,0) columns.
                    Case "One_TbInsurance", "Primary_TbInsurance", "Three_TbInsurance", "Two_TbInsurance"
                        _Cls._StrSql &= " numeric(2,0) null "

                End Select
                ' Executes for every column except ID_TbInsurance, the transfer ID on Receive, and
                ' an existing transfer ID on Send. On Send its type text is the identity primary
                ' key, so it is only added when missing.
                If _TbStruck.Columns(I).ColumnName.ToLower <> "ID_TbInsurance".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _TbStruck.Columns(I).ColumnName.ToLower <> "ID_TbInsurance_Transfer".ToLower)) And Not (_Result And _Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And _TbStruck.Columns(I).ColumnName.ToLower = "ID_TbInsurance_Transfer".ToLower) Then
                    _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                ElseIf Not _Result And _TbStruck.Columns(I).ColumnName.ToLower = "ID_TbInsurance".ToLower Then
                    ' ID_TbInsurance runs only when its probe failed, which adds it as the key in
                    ' the type's form; an existing key is left as it is.
                    _Result = _Cls._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If


                ' Same stop-on-failure message as the server loop.
                If Not _Result Then MsgBox("خطا در به روزرسانی بیمه")

                I += 1
            End While
        End If

        ' True after a successful create or after every column step succeeded; also True when the
        ' probe succeeded and the column list is empty.
        Return _Result
    End Function

End Class
