' Brings table Tb57 into the layout that ClsTbMasolOkBedehiOKosorData describes, picking column
' types by database type. A select first probes whether the table exists; a missing table is
' created. For network or SQL Express databases that already hold the table, any non-key column
' that is not varbinary sends it through _Modify_Table; otherwise each listed column is altered or
' added in turn. Every statement runs through one ClsDataBase whose _StrSql is overwritten before
' each call, and one Boolean carries success from step to step.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ensures Tb57 exists and has the expected columns. Returns True when the table is usable and
    ''' False after the first failed statement. When the type is None, the database calls and the
    ''' branch below use the current database type.
    ''' </summary>
    Public Function _Alter_ClsTbMasolOkBedehiOKosorData(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _strPath As String = "") As Boolean
        ' Supplies the ordered Columns list and the _ColumnName mapping that the per-column loops
        ' turn into Tb57 column names.
        Dim ClsTbMasolOkBedehiOKosorData As New ClsTbMasolOkBedehiOKosorData
        Dim _flag As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Select * From Tb57"
        ' _flag records whether the probe select succeeded, which is how the branches below tell
        ' an existing table from a missing one.
        _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' The None default is resolved only after the probe, which resolved it inline, so every
        ' later branch compares against a concrete type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' Network and SQL Express databases keep the three data columns as varbinary(max); every
        ' other type goes to the Else branch with nvarchar and numeric columns.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Not _flag Then
                _DB._StrSql = "Create Table Tb57("
                ' Only the key column's identity type depends on the database type: numeric(18,0)
                ' or bigint.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DB._StrSql &= "Col617 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DB._StrSql &= "Col617 bigint identity(1,1) primary key,"
                End Select
                _DB._StrSql &= "Col614 varbinary(max) NULL,"
                _DB._StrSql &= "Col615 varbinary(max) NULL,"
                _DB._StrSql &= "Col616 varbinary(max) NULL)"
                _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Reads column names and types for Tb57 from the schema of the database whose name
                ' ends with ClsGlobal._CurrentMantaghe, leaving out the key column Col617.
                _DB._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "]" & ".INFORMATION_SCHEMA.COLUMNS "
                _DB._StrSql &= " where TABLE_NAME ='Tb57'"
                _DB._StrSql &= " and COLUMN_NAME <>'Col617'"
                Dim _DT As New DataTable("Tb57")
                _DB._ReadData(_DT, _Var_Type_DataBase, _strPath, False)
                Dim _DV As New DataView
                _DV.Table = _DT
                ' Any remaining row means a data column still has a non-varbinary type.
                _DV.RowFilter = "DATA_TYPE<>'varbinary'"
                If _DV.Count <> 0 Then
                    ' Temp_Tb57 takes the nvarchar and numeric layout, with a plain Col617 that
                    ' has no identity.
                    _DB._StrSql = " create Table Temp_Tb57 ( "
                    _DB._StrSql &= "Col617 numeric(18,0) ,"
                    _DB._StrSql &= "Col614 nvarchar(500) null,"
                    _DB._StrSql &= "Col615 nvarchar(500) null,"
                    _DB._StrSql &= "Col616 Numeric(18,0))"
                    ' AndAlso skips _Modify_Table when the temp table cannot be created. Returning
                    ' here ends the function, so the per-column loop below never runs after a
                    ' rebuild.
                    Return _DB._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb57", "Col617", _DV.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                Dim _IndexColumns As Integer = 0
                ' The loop stops at the first failed step because _flag becomes False.
                While _IndexColumns < ClsTbMasolOkBedehiOKosorData.Columns.Count And _flag
                    _DB._StrSql = "Select " & ClsTbMasolOkBedehiOKosorData._ColumnName(ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName) & " From Tb57"
                    ' _flag now tells whether this one column already exists, and it picks alter
                    ' or add on the next line.
                    _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' An existing column is altered; a missing one is added, with " Add " for SQL
                    ' Server types and " Add Column " for the others.
                    _DB._StrSql = " Alter Table Tb57" + IIf(_flag, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbMasolOkBedehiOKosorData._ColumnName(ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName)
                    ' The ID column keeps its identity key type; every other column becomes
                    ' varbinary(max) null.
                    Select Case ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName
                        Case "ID_TbMasolOkBedehiOKosor"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DB._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DB._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case Else
                            _DB._StrSql &= " varbinary(max) null "
                    End Select
                    ' Sn and Dt are skipped and count as success. The ID column runs only when
                    ' missing, so an existing key is never altered. Every other column always
                    ' runs. For example, a missing Post column gives an Add with varbinary(max).
                    If (ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower = "Sn".ToLower Or ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower = "Dt".ToLower) Then
                        _flag = True
                    ElseIf ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower <> "ID_TbMasolOkBedehiOKosor".ToLower Then
                        _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not _flag And (ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower = "ID_TbMasolOkBedehiOKosor".ToLower) Then
                        _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' The user sees the message, and then the loop exits because _flag is False.
                    If Not _flag Then MsgBox("خطا در به روزرسانی مسئولین تایید کننده بدهی کسور")
                    _IndexColumns += 1
                End While
            End If
        Else
            ' When the table already exists here, no column is checked and the True from the probe
            ' is returned as is.
            If Not _flag Then
                _DB._StrSql = "Create Table Tb57("
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DB._StrSql &= "Col617 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DB._StrSql &= "Col617 bigint identity(1,1) primary key,"
                End Select
                ' This layout matches the one Temp_Tb57 uses in the varbinary branch.
                _DB._StrSql &= "Col614 nvarchar(500) null,"
                _DB._StrSql &= "Col615 nvarchar(500) null,"
                _DB._StrSql &= "Col616 Numeric(18,0))"
                _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                Dim _IndexColumns As Integer = 0
                ' The column walk runs only if the Create succeeded, so it fills in or retypes
                ' columns on the new table.
                While _IndexColumns < ClsTbMasolOkBedehiOKosorData.Columns.Count And _flag
                    _DB._StrSql = "Select " & ClsTbMasolOkBedehiOKosorData._ColumnName(ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName) & " From Tb57"
                    _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    _DB._StrSql = " Alter Table Tb57" + IIf(_flag, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbMasolOkBedehiOKosorData._ColumnName(ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName)
                    ' Only the ID, Name_Family, Post and Type columns get a type suffix. Any other
                    ' name leaves the statement without one.
                    Select Case ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName
                        Case "ID_TbMasolOkBedehiOKosor"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DB._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DB._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "Name_Family"
                            _DB._StrSql &= " nvarchar(500) null "
                        Case "Post"
                            _DB._StrSql &= " nvarchar(500) null "
                        Case "Type"
                            _DB._StrSql &= " numeric(18,0) null "
                    End Select
                    ' The same skip rules as the varbinary branch apply: Sn and Dt are skipped,
                    ' and the ID column runs only when the probe found it missing.
                    If (ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower = "Sn".ToLower Or ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower = "Dt".ToLower) Then
                        _flag = True
                    ElseIf ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower <> "ID_TbMasolOkBedehiOKosor".ToLower Then
                        _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not _flag And (ClsTbMasolOkBedehiOKosorData.Columns(_IndexColumns).ColumnName.ToLower = "ID_TbMasolOkBedehiOKosor".ToLower) Then
                        _flag = _DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _flag Then MsgBox("خطا در به روزرسانی مسئولین تایید کننده بدهی کسور")
                    _IndexColumns += 1
                End While
            End If
        End If
        ' True only if the probe, or the create together with every column step that ran,
        ' succeeded.
        Return _flag
    End Function

End Class
