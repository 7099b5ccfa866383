' Brings table Tb76 into line with the column set of ClsTbDetailFormFiveOneData on the chosen
' database kind, creating the table when it is missing and adjusting its columns when it exists. A
' plain select on Tb76 is used as an existence probe, and its success picks between the create and
' alter paths. Network and Local_SqlExperss databases keep the non-key columns as varbinary(max),
' while the other kinds use numeric and nvarchar types. On those two kinds, an existing table that
' still has non-varbinary columns is handed to _Modify_Table with a Temp_Tb76 layout instead of
' being altered column by column. The method's own statements share one ClsDataBase whose _StrSql
' is rebuilt before each execute.
Imports System.Data.SqlClient
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the last statement it ran succeeded, or, on the conversion path, the
    ''' combined result of creating Temp_Tb76 and _Modify_Table. Leaving the path empty passes an
    ''' empty string on to every database call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbDetailFormFiveOneData(Optional ByVal _Var_Type_DaTabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Is_Valid As Boolean
        Dim _DataBase As ClsDataBase
        ' Only the Columns collection of this instance and the shared Get_ColumnName mapping are
        ' used, to list the logical columns and turn each into its stored name.
        Dim _ClsTbDetailFormFiveOneData As New ClsTbDetailFormFiveOneData(True)
        _DataBase = New ClsDataBase
        ' After this line the type is None only if the current database is None, so the IIf guards
        ' below repeat this same substitution.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.None Then _Var_Type_DaTabase = ClsGlobal._Current_DataBase
        _DataBase._StrSql = "Select * From Tb76"
        ' The probe's outcome is reused as the create-or-alter decision: False is read as "Tb76
        ' does not exist", though any other failure of the select leads to the same branch.
        _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
        ' This tests the resolved type, so a None argument follows the current database.
        If _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not _Is_Valid Then
                ' Only the Network and Local_SqlExperss cases of the Select below can be reached
                ' under the outer condition. Both give Col1030 an identity key and store Col1040
                ' and the rest as varbinary(max).
                _DataBase._StrSql = " create Table Tb76 ( "
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col1030 numeric(18,0) identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col1040 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col1030 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col1040 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _DataBase._StrSql &= "Col1040 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col1030 bigint,"
                End Select
                _DataBase._StrSql &= "Col1031 varbinary(max) null,"
                _DataBase._StrSql &= "Col1032 varbinary(max) null,"
                _DataBase._StrSql &= "Col1033 varbinary(max) null,"
                _DataBase._StrSql &= "Col1034 varbinary(max) null,"
                _DataBase._StrSql &= "Col1035 varbinary(max) null,"
                _DataBase._StrSql &= "Col1036 varbinary(max) null,"
                _DataBase._StrSql &= "Col1037 varbinary(max) null,"
                _DataBase._StrSql &= "Col1038 varbinary(max) null,"
                _DataBase._StrSql &= "Col1041 varbinary(max) null,"
                _DataBase._StrSql &= "Col1042 varbinary(max) null,"
                ' Col1039 is the only column declared not null, and the closing parenthesis must
                ' come last because each earlier fragment ends in a comma.
                _DataBase._StrSql &= "Col1039 varbinary(max) not null ) "
                _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                '---------- get  table Table --------------------------
                _DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & CType(ClsGlobal._CurrentMantaghe, Integer) & "].INFORMATION_SCHEMA.COLUMNS "
                ' The schema query reads the database whose name is built from a fixed prefix and
                ' ClsGlobal._CurrentMantaghe as an integer, not necessarily the one reached
                ' through _strPath. It leaves out the key column Col1030.
                _DataBase._StrSql &= " where TABLE_NAME ='Tb76'"
                _DataBase._StrSql &= " and COLUMN_NAME <>'Col1030'"
                Dim _Table As New DataTable("Tb76")
                ' The column types are read with the resolved type and the path passed in.
                _DataBase._ReadData(_Table, _Var_Type_DaTabase, _strPath, False)
                Dim _dataview As New DataView
                _dataview.Table = _Table
                ' Keeps only the columns whose stored type is not varbinary; on a table already in
                ' the varbinary layout the view is empty.
                _dataview.RowFilter = "DATA_TYPE<>'varbinary'"
                ' For example, one numeric column left in Tb76 gives a count of 1 and takes the
                ' conversion path, which returns at once and skips the per-column loop.
                If _dataview.Count <> 0 Then
                    ' Temp_Tb76 uses the typed numeric/nvarchar layout, with Col1030 having no
                    ' identity and Col1039 nullable.
                    _DataBase._StrSql = " create Table Temp_Tb76 ( "
                    _DataBase._StrSql &= "Col1030 numeric(18,0) ,"
                    _DataBase._StrSql &= "Col1040 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1031 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1032 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col1033 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1034 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1035 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1036 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1037 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1038 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1041 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1042 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col1039 numeric(18,0)  null ) "
                    ' AndAlso means _Modify_Table runs only if Temp_Tb76 was created.
                    ' _dataview.Table is the full unfiltered column list, not only the
                    ' non-varbinary rows.
                    Return _DataBase._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) AndAlso _Modify_Table("Tb76", "Col1030", _dataview.Table, Nothing, _Var_Type_DaTabase, _strPath)
                End If
                Dim _Index_Column As Integer = 0
                ' The loop stops after the first failing statement, once its message has been
                ' shown.
                Do While _Index_Column < _ClsTbDetailFormFiveOneData.Columns.Count And _Is_Valid
                    ' This is a per-column existence probe: success means the column is present,
                    ' and the next line then builds an alter rather than an add.
                    _DataBase._StrSql = "Select " & ClsTbDetailFormFiveOneData.Get_ColumnName(_ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName) & " From Tb76"
                    _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ' For example, a present column gives " Alter Table Tb76 alter Column <name>",
                    ' and a missing one on SQL Server gives " Alter Table Tb76 Add <name>". On the
                    ' other kinds it gives " Add Column <name>".
                    _DataBase._StrSql = " Alter Table Tb76" & IIf(_Is_Valid, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbDetailFormFiveOneData.Get_ColumnName(_ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName)

                    ' Every column except the key becomes varbinary(max) null, which matches the
                    ' layout created above.
                    Select Case _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName
                        Case "ID_TbDetailFormFiveOne"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint null "
                            End Select
                        Case Else
                            _DataBase._StrSql &= " varbinary(max) null"
                    End Select
                    ' The key column is never altered once it exists. The ElseIf adds it only when
                    ' its probe failed, so an existing identity key is left untouched.
                    If _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName.ToLower <> "ID_TbDetailFormFiveOne".ToLower Then
                        _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not _Is_Valid And _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName.ToLower = "ID_TbDetailFormFiveOne".ToLower Then 'Col Ident
                        _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' A failure leaves _Is_Valid False, which ends the loop and becomes the return
                    ' value.
                    If Not _Is_Valid Then MsgBox("خطا در به روزرسانی جزئیات فرم پنج یک")
                    _Index_Column += 1
                Loop
            End If
        Else
            ' Reached for Local, Transfer, Send and Receive, and for None when the current
            ' database is None.
            If Not _Is_Valid Then
                _DataBase._StrSql = " create Table Tb76 ( "
                ' The Network/Local_SqlExperss case cannot be reached here. Local and Transfer
                ' make Col1030 the identity key, while Send and Receive move the identity to
                ' Col1040 and keep Col1030 as a plain bigint.
                Select Case _Var_Type_DaTabase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col1030 numeric(18,0) identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col1040 varbinary(max) null,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col1030 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col1040 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _DataBase._StrSql &= "Col1040 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col1030 bigint,"
                End Select
                ' These kinds store the non-key columns as numeric(18,0), except Col1032, which is
                ' nvarchar(10).
                _DataBase._StrSql &= "Col1031 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1032 nvarchar(10) null,"
                _DataBase._StrSql &= "Col1033 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1034 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1035 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1036 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1037 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1038 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1041 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1042 numeric(18,0) null,"
                _DataBase._StrSql &= "Col1039 numeric(18,0) not null ) "
                _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                Dim _Index_Column As Integer = 0
                ' Same probe-then-alter-or-add loop as the SQL Server branch, but each logical
                ' column gets its own declared type.
                Do While _Index_Column < _ClsTbDetailFormFiveOneData.Columns.Count And _Is_Valid
                    _DataBase._StrSql = "Select " & ClsTbDetailFormFiveOneData.Get_ColumnName(_ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName) & " From Tb76"
                    _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    _DataBase._StrSql = " Alter Table Tb76" & IIf(_Is_Valid, " alter Column ", IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbDetailFormFiveOneData.Get_ColumnName(_ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName)

                    Select Case _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName
                        Case "ID_TbDetailFormFiveOne"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint null "
                            End Select
                        ' On Send databases the transfer id is the identity key, mirroring the
                        ' create statement above. The other kinds keep it as a nullable numeric.
                        Case "ID_TbDetailFormFiveOne_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local
                                    _DataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        ' These logical columns all map to nullable numeric(18,0). A column name
                        ' matching no case gets no type appended to the statement.
                        Case "ID_TbHeaderFormFiveOne", "ID_TbUser_TbDetailFormFiveOne", "Code_TbDetailFormFiveOne", "FiCurrentMonth_TbDetailFormFiveOne", "FiLastMonth_TbDetailFormFiveOne", "FiLastYear_TbDetailFormFiveOne", "ID_TbPrs", "Month_TbDetailFormFiveOne",
                            "Year_TbDetailFormFiveOne"

                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "DtRegister_TbDetailFormFiveOne"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "TimeRegister_TbDetailFormFiveOne"
                            _DataBase._StrSql &= " numeric(18,0) null  "
                    End Select
                    ' Skips two statements: changes to an existing ID_TbDetailFormFiveOne, and
                    ' changes to an existing ID_TbDetailFormFiveOne_Transfer on Send, where that
                    ' column is the identity key. The ElseIf still adds a missing
                    ' ID_TbDetailFormFiveOne.
                    If _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName.ToLower <> "ID_TbDetailFormFiveOne".ToLower And Not (_Is_Valid And _Var_Type_DaTabase = ClsGlobal._TypeDataBase.Send And _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName.ToLower = "ID_TbDetailFormFiveOne_Transfer".ToLower) Then
                        _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf Not _Is_Valid And _ClsTbDetailFormFiveOneData.Columns(_Index_Column).ColumnName.ToLower = "ID_TbDetailFormFiveOne".ToLower Then 'Col Ident
                        _Is_Valid = _DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    ' The message is shown for each failing step, and the loop then exits because
                    ' _Is_Valid is False.
                    If Not _Is_Valid Then MsgBox("خطا در به روزرسانی جزئیات فرم پنج یک")
                    _Index_Column += 1
                Loop
            End If
        End If
        ' On the create paths this is the result of the create statement. On the alter paths it is
        ' the result of the last executed step, so True means every column was processed.
        Return _Is_Valid
    End Function

End Class
