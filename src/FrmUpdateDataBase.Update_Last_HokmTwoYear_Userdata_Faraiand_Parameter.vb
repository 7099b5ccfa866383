' Brings several tables up to date by probing each with a query and then creating, altering or
' filling it depending on whether the probe succeeds and which database type is in use. Each
' function resolves a None type argument to _Current_DataBase and passes the type and path to
' every ClsDataBase call. Success flows through one Boolean flag, and each later step either runs
' only while it holds or overwrites it. Server-type databases (Network, Local_SqlExperss) store
' Tb17 and Col723 values as varbinary filled through EncryptByPassPhrase, while other types keep
' plain text and numeric columns. _alter_Parameter is shared and only deletes fixed rows from Tb20
' and Tb19.
Imports misarel.ClsGlobal
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    
    ''' <summary>
    ''' Returns True when Tb21 ends up with no NULL Col723, or the result of _Alter_ClsHokm when
    ''' Tb21 could not be read at all.
    ''' </summary>
    Function _Update_Last_HokmTwoYear(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Co_Hokm As New ClsHokm
        Dim _Co_DataBase As New ClsDataBase
        _Co_DataBase._StrSql = "Select * From Tb21"
        ' The select serves only as a probe: success means Tb21 exists and can be queried.
        Dim _Bl_Flag As Boolean = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        If Not _Bl_Flag Then
            ' When the probe fails, the function's result is whatever _Alter_ClsHokm returns, and
            ' no backfill is tried.
            _Bl_Flag = _Alter_ClsHokm(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        Else
            ' _Alter_ClsHokm runs on this branch too, but its result is overwritten by the
            ' backfill below, so a failure there does not reach the caller.
            _Bl_Flag = _Alter_ClsHokm(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
            ' A None argument is resolved to the current database type first, so the test below
            ' follows the database actually in use.
            If _Var_Type_DataBase = _TypeDataBase.None Then
                _Var_Type_DataBase = _Current_DataBase
            End If
            ' Server types store Col723 as the passphrase-encrypted form of the string '1', not as
            ' a plain number.
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                _Co_DataBase._StrSql = "Declare @str nvarchar(max);"
                _Co_DataBase._StrSql &= "set @str='1';"
                _Co_DataBase._StrSql &= "Update Tb21 set Col723=EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str) where Col723 IS NULL "
                ' First try a single statement covering every NULL row; the batched loop below
                ' runs only if this fails.
                _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                If Not _Bl_Flag Then
                    ' The flag is reset so the loop can start; from here on each batch's result
                    ' decides whether the next batch runs.
                    _Bl_Flag = True
                    Dim _Int_count As Int32 = 0
                    ' Batch size: with 250 NULL rows the loop fills 100, then 100, then 50,
                    ' rereading the remaining NULL rows after each pass.
                    Dim _Int_LimitCount As Int32 = 100
                    Dim Tb_flag As New DataTable("Temp")
                    _Co_DataBase._StrSql = "Select Col131,Col723 from Tb21"
                    _Co_DataBase._StrSql &= " where Col723 IS NULL "

                    _Co_DataBase._ReadData(Tb_flag, _Var_Type_DataBase, _strPath)
                    ' The loop ends when a reread returns no rows or when any batch update fails,
                    ' which leaves the function returning False.
                    While Not Tb_flag.Rows.Count = 0 And (_Bl_Flag)
                        _Co_DataBase._StrSql = "Declare @str nvarchar(max);"
                        _Co_DataBase._StrSql &= "set @str='1';"
                        _Co_DataBase._StrSql &= "Update Tb21 set Col723=EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str) where Col723 IS NULL "
                        ' The Top(n) subquery picks which Col131 keys this pass updates, so each
                        ' statement touches at most _Int_LimitCount rows.
                        _Co_DataBase._StrSql &= " and Col131 in ( Select Top(" & _Int_LimitCount & ")Col131 from  Tb21"
                        _Co_DataBase._StrSql &= " where Col723 IS NULL )"
                        _Bl_Flag = _Co_DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath)
                        _Co_DataBase._StrSql = "Select Col131,Col723 from Tb21"
                        _Co_DataBase._StrSql &= " where Col723 IS NULL "
                        _Co_DataBase._ReadData(Tb_flag, _Var_Type_DataBase, _strPath)
                    End While
                End If

            Else
                ' Other database types keep Col723 as a plain numeric 1.
                _Co_DataBase._StrSql = "Update Tb21 set Col723=1 where Col723 IS NULL"
                _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
            End If
        End If

        Return _Bl_Flag
    End Function
    ''' <summary>
    ''' Creates Tb17 if the probe fails, otherwise reconciles its columns with ClsTbUserData;
    ''' returns False as soon as any statement fails.
    ''' </summary>
    Function _Alter_ClsTbUserdata(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Co_TbUserdata As New ClsTbUserData
        Dim _Co_DataBase As New ClsDataBase
        _Co_DataBase._StrSql = "Select * From Tb17"
        ' Probe result: True means Tb17 exists and decides between creating it and altering it.
        Dim _Bl_Flag As Boolean = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        If _Var_Type_DataBase = _TypeDataBase.None Then
            _Var_Type_DataBase = _Current_DataBase
        End If
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            If Not _Bl_Flag Then
                _Co_DataBase._StrSql = " create Table Tb17 ( "
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _Co_DataBase._StrSql &= "Col86 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _Co_DataBase._StrSql &= "Col86 bigint identity(1,1) primary key,"
                End Select
                ' On server types every data column is varbinary so that it can hold encrypted
                ' values.
                _Co_DataBase._StrSql &= "Col90 varbinary(max) null,"
                _Co_DataBase._StrSql &= "Col91 varbinary(max) null,"
                _Co_DataBase._StrSql &= "Col89 varbinary(max) null,"
                _Co_DataBase._StrSql &= "Col87 varbinary(max) null,"
                _Co_DataBase._StrSql &= "Col88 varbinary(max) null,"
                _Co_DataBase._StrSql &= "Col92 varbinary(max) null,"
                _Co_DataBase._StrSql &= "Col844 varbinary(max) NULL,"
                _Co_DataBase._StrSql &= "Col93 varbinary(max) )"
                _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
            Else

                ' The catalog is read from the database named misarele plus the region code. That
                ' name must match the database in use, or no columns come back.
                _Co_DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from [misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Co_DataBase._StrSql &= " where TABLE_NAME ='Tb17'"
                _Co_DataBase._StrSql &= " and COLUMN_NAME <>'Col86'"

                Dim _Tb_Columns As New DataTable("Tb17")
                _Co_DataBase._ReadData(_Tb_Columns, _Var_Type_DataBase, _strPath)
                Dim _dv As New DataView
                _dv.Table = _Tb_Columns
                ' Any column that is not varbinary shows the table still has the plain layout and
                ' needs a full migration instead of per-column alters.
                _dv.RowFilter = "DATA_TYPE<>'varbinary'"
                If _dv.Count <> 0 Then
                    ' Temp_Tb17 mirrors the plain layout, giving _Modify_Table a staging table for
                    ' the rows of Tb17 during the migration.
                    _Co_DataBase._StrSql = " create Table Temp_Tb17 ( "
                    _Co_DataBase._StrSql &= "Col86 numeric(18,0) ,"
                    _Co_DataBase._StrSql &= "Col90 nvarchar(200) null,"
                    _Co_DataBase._StrSql &= "Col91 numeric(18,0) null,"
                    _Co_DataBase._StrSql &= "Col89 nvarchar(200) null,"
                    _Co_DataBase._StrSql &= "Col87 nvarchar(20) null,"
                    _Co_DataBase._StrSql &= "Col88 nvarchar(20) null,"
                    _Co_DataBase._StrSql &= "Col92 nvarchar(500) null,"
                    _Co_DataBase._StrSql &= "Col844 numeric(18,0) null,"
                    _Co_DataBase._StrSql &= "Col93 numeric(18,0)null )"
                    ' AndAlso means _Modify_Table runs only if Temp_Tb17 was created, and this
                    ' return skips the column loop below.
                    Return _Co_DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath) AndAlso _Modify_Table("Tb17", "Col86", _dv.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                Dim i As Int32 = 0
                ' Walks the columns defined by ClsTbUserData in order and stops at the first
                ' failed statement.
                While i < _Co_TbUserdata.Columns.Count And (_Bl_Flag)
                    ' Selecting a single column acts as a probe for whether that column already
                    ' exists in Tb17.
                    _Co_DataBase._StrSql = "Select " & ClsTbUserData._AddColumns(_Co_TbUserdata.Columns.Item(i).ColumnName) & " From Tb17"
                    _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ' An existing column is altered in place, a missing one is added; server types
                    ' use "Add" and others use "Add Column".
                    _Co_DataBase._StrSql = " Alter Table Tb17" & IIf(_Bl_Flag, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbUserData._AddColumns(_Co_TbUserdata.Columns.Item(i).ColumnName)
                    Select Case _Co_TbUserdata.Columns.Item(i).ColumnName
                        Case "ID_TbUser"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Co_DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _Co_DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case Else
                            _Co_DataBase._StrSql &= " varbinary(max) Null "
                    End Select

                    ' The ID column is executed only when missing, so an existing identity key is
                    ' never altered and the flag stays True for the next column.
                    If _Co_TbUserdata.Columns.Item(i).ColumnName.ToLower <> "ID_TbUser".ToLower Then
                        _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ElseIf Not _Bl_Flag And _Co_TbUserdata.Columns.Item(i).ColumnName.ToLower = "ID_TbUser".ToLower Then
                        _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    ' A message box is shown for the failing column, then the loop condition ends
                    ' the walk.
                    If Not _Bl_Flag Then
                        MsgBox("خطا در به روزرسانی کاربران")
                    End If
                    i += 1
                End While
            End If
        Else
            ' Non-server types create Tb17 with plain text and numeric columns instead of
            ' varbinary.
            If Not _Bl_Flag Then
                _Co_DataBase._StrSql = " create Table Tb17 ( "
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _Co_DataBase._StrSql &= "Col86 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _Co_DataBase._StrSql &= "Col86 bigint identity(1,1) primary key,"
                End Select
                _Co_DataBase._StrSql &= "Col90 nvarchar(200) null,"
                _Co_DataBase._StrSql &= "Col91 numeric(18,0) null,"
                _Co_DataBase._StrSql &= "Col89 nvarchar(200) null,"
                _Co_DataBase._StrSql &= "Col87 nvarchar(20) null,"
                _Co_DataBase._StrSql &= "Col88 nvarchar(20) null,"
                _Co_DataBase._StrSql &= "Col92 nvarchar(500) null,"
                _Co_DataBase._StrSql &= "Col844 numeric(18,0) null,"
                _Co_DataBase._StrSql &= "Col93 numeric(18,0)null )"
                _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' Same probe-then-alter walk as the server path, but each column gets a plain type
                ' chosen by its ClsTbUserData name.
                Dim i As Int32 = 0
                While i < _Co_TbUserdata.Columns.Count And (_Bl_Flag)
                    _Co_DataBase._StrSql = "Select " & ClsTbUserData._AddColumns(_Co_TbUserdata.Columns.Item(i).ColumnName) & " From Tb17"
                    _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    _Co_DataBase._StrSql = " Alter Table Tb17" & IIf(_Bl_Flag, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbUserData._AddColumns(_Co_TbUserdata.Columns.Item(i).ColumnName)
                    Select Case _Co_TbUserdata.Columns.Item(i).ColumnName
                        Case "ID_Group", "Type_TbUser", "ID_Log_TbUser"
                            _Co_DataBase._StrSql &= " numeric(18,0) null "
                        Case "Family_TbUser", "Name_TbUser"
                            _Co_DataBase._StrSql &= " nvarchar(200) null "
                        Case "NameK", "Pass"
                            _Co_DataBase._StrSql &= " nvarchar(20) null "
                        Case "ID_TbUser"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Co_DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    _Co_DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "NameK", "Post"
                            _Co_DataBase._StrSql &= " nvarchar(500) null "
                    End Select
                    If _Co_TbUserdata.Columns.Item(i).ColumnName.ToLower <> "ID_TbUser".ToLower Then
                        _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    ElseIf Not _Bl_Flag And _Co_TbUserdata.Columns.Item(i).ColumnName.ToLower = "ID_TbUser".ToLower Then
                        _Bl_Flag = _Co_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    If Not _Bl_Flag Then
                        MsgBox("خطا در به روزرسانی کاربران")
                    End If
                    i += 1
                End While
            End If
        End If
        ' True only if every executed statement succeeded, or if the single create succeeded.
        Return _Bl_Flag
    End Function

    ''' <summary>
    ''' Delegates to _Alter_Table, passing each column as its name with a text or numeric type
    ''' suffix appended, plus the message to show on failure.
    ''' </summary>
    Function _Alter_ClsTbFaraiandData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
            Return _Alter_Table(ClsTbFaraiandData._TablesName, ClsTbFaraiandData._Col_ID_TbFaraiand, {ClsTbFaraiandData._Col_Name & _Sql_Text, ClsTbFaraiandData._Col_Type & _Sql_Number},
                                _Var_Type_DataBase, _strPath, "خطا در به روزرسانی فرآیندها")
    End Function
    ''' <summary>
    ''' Removes fixed parameter rows; results of the deletes are ignored and the default database
    ''' type and path are used for each call.
    ''' </summary>
    Shared Sub _alter_Parameter()
        Dim _Co_DataBase As New ClsDataBase
        ' The first two characters are compared numerically with 11, so a four-character code such
        ' as 1105 matches while 113 or 11050 does not.
        If CStr(_CurrentMantaghe).Substring(0, 2) = 11 And CStr(_CurrentMantaghe).Length = 4 Then
            _Co_DataBase._StrSql = "Delete FROM Tb20 Where Col106 = " & 79
            _Co_DataBase._ExecuteDatabase()
        End If
        ' This delete runs for every region code, whether or not the one above ran.
        _Co_DataBase._StrSql = "Delete FROM Tb20"
        _Co_DataBase._StrSql &= " Where Col106 = " & 65
        _Co_DataBase._ExecuteDatabase()

        ' Deletes Tb19 rows for ten fixed Col104 values in one statement.
        _Co_DataBase._StrSql = "Delete FROM Tb19 Where Col104 in ( "
        _Co_DataBase._StrSql &= 22 & "," & 164 & "," & 173 & "," & 182 & "," & 119 & "," & 155 & "," & 21 & "," & 23 & "," & 24 & "," & 25 & ")"
        _Co_DataBase._ExecuteDatabase()
    End Sub

End Class
