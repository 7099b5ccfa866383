' Creates table Tb79, or brings an existing one up to date, in the database that the type and path
' passed in select. The function first probes Tb79 with a select and treats a failed select as a
' missing table. It then either runs one create statement or walks every column of
' ClsTbTempTakafolData, adding or altering each through ClsTbTempTakafolData._AddColumns names. On
' SQL Server types (Network, Local_SqlExperss), an existing table with non-varbinary columns gets
' a Temp_Tb79 of typed columns, and the work is handed to _Modify_Table. Every statement shares
' one ClsDataBase, so each step overwrites _StrSql and _Execut before the next runs.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports Janus.Data.Interop


Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the last statement run succeeded. A failed add or alter stops the column
    ''' loop early, so False means Tb79 may be only partly updated.
    ''' </summary>
    Public Function _Alter_ClsTbTempTakafolData(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _strPath As String = "") As Boolean
        ' Holds the outcome of the most recent _ExecuteDatabase call. Its value after the probe at
        ' the select decides create versus update, and later it ends the column loops.
        Dim _Execut As Boolean
        Dim _ClsTbTempTakafolData As New ClsTbTempTakafolData
        Dim _ClsDataBase As New ClsDataBase

        ' For FromTemp, Tb79 is dropped through the Local type with the same path before the
        ' probe. This drop's result is never checked, because the select below overwrites _Execut.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _ClsDataBase._StrSql = "Drop Table Tb79"
            _Execut = _ClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)
        End If
        ' Resolving None here lets every later branch and Select Case compare against a concrete
        ' database type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' This query is only an existence probe. Its rows are not used; only whether
        ' _ExecuteDatabase succeeds matters.
        _ClsDataBase._StrSql = "Select * From Tb79"
        _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Network and Local_SqlExperss, None resolved above included, take this branch, where
        ' every data column is varbinary(max). Every other value builds typed nvarchar and
        ' numeric columns.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The table is missing, so it is built in one statement: the key plus twelve
            ' varbinary(max) data columns.
            If Not _Execut Then
                _ClsDataBase._StrSql = " create Table Tb79 ( "
                ' Only the Network and Local_SqlExperss arms can match inside this branch, so the
                ' key here is numeric(18,0) identity(1,1).
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql += "Col025 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql += "Col025 bigint identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Send
                        _ClsDataBase._StrSql += "Col025 bigint,"
                End Select
                _ClsDataBase._StrSql += "Col018 varbinary(max) null,"
                _ClsDataBase._StrSql += "Col024 varbinary(max) null,"
                _ClsDataBase._StrSql += "Col019 varbinary(max) NULL,"
                _ClsDataBase._StrSql += "Col016 varbinary(max) NULL,"
                _ClsDataBase._StrSql += "Col021 varbinary(max) null,"
                _ClsDataBase._StrSql += "Col030 varbinary(max) NULL,"
                _ClsDataBase._StrSql += "Col020 varbinary(max) NULL,"
                _ClsDataBase._StrSql += "Col017 varbinary(max) NULL,"
                _ClsDataBase._StrSql += "Col023 varbinary(max) null,"
                _ClsDataBase._StrSql += "Col022 varbinary(max) null,"
                _ClsDataBase._StrSql += "Col500 varbinary(max) null,"
                _ClsDataBase._StrSql += "Col501 varbinary(max))"

                _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Lists the type of every Tb79 column except the key. The catalog database name is
                ' built from ClsGlobal._CurrentMantaghe; the read goes through the type and path
                ' passed.
                _ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql += " where TABLE_NAME ='Tb79'"
                ' Col025 is left out so that only data columns decide whether the table still
                ' holds typed (non-varbinary) columns.
                _ClsDataBase._StrSql += " and COLUMN_NAME <>'Col025'"
                Dim _Tb As New DataTable("Tb79")
                _ClsDataBase._ReadData(_Tb, _Var_Type_DataBase, _strPath, False)
                Dim _DatV As New DataView
                _DatV.Table = _Tb
                ' The filter counts rows whose DATA_TYPE is anything but varbinary. A Tb79 first
                ' created by the typed branch below, with for example Col018 as nvarchar, leaves
                ' at least one row, so it takes the conversion path.
                _DatV.RowFilter = "DATA_TYPE<>'varbinary'"
                If Not _DatV.Count = 0 Then
                    ' Temp_Tb79 mirrors Tb79's columns with typed definitions, and its Col025 has
                    ' no identity or key. It is built before _Modify_Table is called with Tb79 and
                    ' Col025.
                    _ClsDataBase._StrSql = " create Table Temp_Tb79 ( "
                    _ClsDataBase._StrSql += "Col025 numeric(18,0) ,"

                    ' Each width or precision comes from _GetMaxLength on the matching
                    ' ClsTbTempTakafolData column. If it returned 10 for Code_TbTempTakafol,
                    ' Col018 would be nvarchar(10).
                    _ClsDataBase._StrSql += "Col018 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("Code_TbTempTakafol") & ") NULL,"
                    _ClsDataBase._StrSql += "Col024 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("CodePrs_TbTempTakafol") & ") NULL,"
                    _ClsDataBase._StrSql += "Col019 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("DtBorn_TbTempTakafol") & ") NULL,"
                    _ClsDataBase._StrSql += "Col016 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("Family_TbTempTakafol") & ") NULL,"
                    _ClsDataBase._StrSql += "Col021 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Jensiat_TbTempTakafol") & ",0) null,"
                    _ClsDataBase._StrSql += "Col030 Nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("Name_TbTempTakafol") & ") NULL,"
                    _ClsDataBase._StrSql += "Col020 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Nesbat_TbTempTakafol") & ",0) null,"
                    _ClsDataBase._StrSql += "Col017 Nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("NFather_TbTempTakafol") & ") NULL,"
                    _ClsDataBase._StrSql += "Col023 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Status_Taahol_TbTempTakafol") & ",0) null,"
                    _ClsDataBase._StrSql += "Col022 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("OccupationState_TbTempTakafol") & ",0) null,"
                    ' Col500 and Col501 reuse the lengths of Status_Taahol and OccupationState but
                    ' keep one decimal place. With a length of 2, Numeric(2,1) holds values up to
                    ' 9.9.
                    _ClsDataBase._StrSql += "Col500 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Status_Taahol_TbTempTakafol") & ",1) NULL,"
                    _ClsDataBase._StrSql += "Col501 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("OccupationState_TbTempTakafol") & ",1) NULL)"

                    _Execut = _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False)
                    ' AndAlso means _Modify_Table runs only if Temp_Tb79 was created.
                    ' DataView.Table is the underlying _Tb, so it receives the whole column
                    ' listing, not just the filtered rows.
                    Return _Execut AndAlso _Modify_Table("Tb79", "Col025", _DatV.Table, Nothing, _Var_Type_DataBase, _strPath)
                Else
                    ' Every column already stored as varbinary, so each column of
                    ' ClsTbTempTakafolData is checked and added or altered one at a time.
                    Dim i As Integer = 0
                    While i < _ClsTbTempTakafolData.Columns.Count And _Execut
                        ' Selecting the single mapped column is a probe: success means the column
                        ' exists in Tb79.
                        _ClsDataBase._StrSql = "Select " & ClsTbTempTakafolData._AddColumns(_ClsTbTempTakafolData.Columns.Item(i).ColumnName) & " From Tb79"
                        _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                        ' An existing column is altered in place. A missing one is added with "
                        ' Add " on SQL Server types and " Add Column " otherwise. With an existing
                        ' mapped column, the text starts " Alter Table Tb79 alter Column <name>".
                        _ClsDataBase._StrSql = " Alter Table Tb79" & IIf(_Execut, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTempTakafolData._AddColumns(_ClsTbTempTakafolData.Columns.Item(i).ColumnName)
                        Select Case _ClsTbTempTakafolData.Columns.Item(i).ColumnName
                            ' The ID column becomes the key, with identity on Network and
                            ' Local_SqlExperss. Every other column is forced to varbinary(max)
                            ' NULL.
                            Case "ID_TbTempTakafol"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _ClsDataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.FromTemp
                                        _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql += " bigint "
                                End Select
                            Case Else
                                _ClsDataBase._StrSql += " varbinary(max) NULL "
                        End Select
                        ' Any non-ID column always has its add or alter run. The ID column runs
                        ' only when the probe failed, so an existing key is never altered.
                        If Not _ClsTbTempTakafolData.Columns.Item(i).ColumnName.ToLower = "ID_TbTempTakafol".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive) Then
                            _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ElseIf Not _Execut And _ClsTbTempTakafolData.Columns.Item(i).ColumnName.ToLower = "ID_TbTempTakafol".ToLower Then
                            _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                        ' The message is shown for the column that failed. Because the While
                        ' condition also tests _Execut, no later column is processed.
                        If Not _Execut Then
                            MsgBox("خطا در به روزرسانی تحت تکفل موقت")
                        End If
                        ' The index advances even after a failure; the loop then ends on the
                        ' _Execut test.
                        i += 1
                    End While
                End If
            End If
        Else
            ' For every other database type, a missing table is created with typed nvarchar and
            ' numeric columns instead of varbinary.
            If Not _Execut Then
                _ClsDataBase._StrSql = " create Table Tb79 ( "
                ' Local, Transfer and FromTemp get a bigint identity key. Send and Receive get a
                ' plain bigint, so key values can be copied in from another table.
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql += "Col025 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.FromTemp
                        _ClsDataBase._StrSql += "Col025 bigint identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                        _ClsDataBase._StrSql += "Col025 bigint,"
                End Select
                ' Widths and precisions come from _GetMaxLength as in Temp_Tb79. A length of 3 for
                ' Jensiat would give Col021 Numeric(3,0).
                _ClsDataBase._StrSql += "Col018 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("Code_TbTempTakafol") & ") Null,"
                _ClsDataBase._StrSql += "Col024 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("CodePrs_TbTempTakafol") & ") Null,"
                _ClsDataBase._StrSql += "Col019 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("DtBorn_TbTempTakafol") & ") NULL,"
                _ClsDataBase._StrSql += "Col016 nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("Family_TbTempTakafol") & ") NULL,"
                _ClsDataBase._StrSql += "Col021 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Jensiat_TbTempTakafol") & ",0) null,"
                _ClsDataBase._StrSql += "Col030 Nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("Name_TbTempTakafol") & ") NULL,"
                _ClsDataBase._StrSql += "Col020 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Nesbat_TbTempTakafol") & ",0) null,"
                _ClsDataBase._StrSql += "Col017 Nvarchar(" & _ClsTbTempTakafolData._GetMaxLength("NFather_TbTempTakafol") & ") NULL,"
                _ClsDataBase._StrSql += "Col023 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Status_Taahol_TbTempTakafol") & ",0) null,"
                _ClsDataBase._StrSql += "Col022 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("OccupationState_TbTempTakafol") & ",0) null,"
                _ClsDataBase._StrSql += "Col500 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("Status_Taahol_TbTempTakafol") & ",1) Null,"
                _ClsDataBase._StrSql += "Col501 Numeric(" & _ClsTbTempTakafolData._GetMaxLength("OccupationState_TbTempTakafol") & ",1))"

                _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' The existing table is updated column by column as in the varbinary loop, but
                ' each column receives its typed definition.
                Dim i As Integer = 0
                While i < _ClsTbTempTakafolData.Columns.Count And _Execut
                    _ClsDataBase._StrSql = "Select " & ClsTbTempTakafolData._AddColumns(_ClsTbTempTakafolData.Columns.Item(i).ColumnName) & " From Tb79"
                    _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _ClsDataBase._StrSql = " Alter Table Tb79" & IIf(_Execut, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTempTakafolData._AddColumns(_ClsTbTempTakafolData.Columns.Item(i).ColumnName)
                    Select Case _ClsTbTempTakafolData.Columns.Item(i).ColumnName
                        Case "ID_TbTempTakafol"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.FromTemp
                                    _ClsDataBase._StrSql += " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _ClsDataBase._StrSql += " bigint "
                            End Select
                        ' Code, DtBorn and CodePrs become nvarchar sized by _GetMaxLength. The
                        ' name cases below follow the same rule.
                        Case "Code_TbTempTakafol", "DtBorn_TbTempTakafol", "CodePrs_TbTempTakafol"
                            _ClsDataBase._StrSql += " nvarchar(" & _ClsTbTempTakafolData._GetMaxLength(_ClsTbTempTakafolData.Columns.Item(i).ColumnName) & ") Null "
                        Case "Family_TbTempTakafol", "Name_TbTempTakafol", "NFather_TbTempTakafol"
                            _ClsDataBase._StrSql += " nvarchar(" & _ClsTbTempTakafolData._GetMaxLength(_ClsTbTempTakafolData.Columns.Item(i).ColumnName) & ") Null "
                        ' Numeric columns get precision from _GetMaxLength and no decimals. A
                        ' length of 2 gives numeric(2,0), which holds values up to 99.
                        Case "Nesbat_TbTempTakafol", "OccupationState_TbTempTakafol", "Nesbat_TbTempTakafol", "Status_Taahol_TbTempTakafol", "Jensiat_TbTempTakafol"
                            _ClsDataBase._StrSql += " numeric(" & _ClsTbTempTakafolData._GetMaxLength(_ClsTbTempTakafolData.Columns.Item(i).ColumnName) & ",0) null "
                        Case "DeadAlive_TbTempTakafol", "Lawful_TbTempTakafol"
                            _ClsDataBase._StrSql += " numeric(" & _ClsTbTempTakafolData._GetMaxLength(_ClsTbTempTakafolData.Columns.Item(i).ColumnName) & ",0) null "
                    End Select
                    ' As in the varbinary loop, non-ID columns are always added or altered, and
                    ' the ID column is only added when the probe shows it missing.
                    If Not _ClsTbTempTakafolData.Columns.Item(i).ColumnName.ToLower = "ID_TbTempTakafol".ToLower And (_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive) Then
                        _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf Not _Execut And _ClsTbTempTakafolData.Columns.Item(i).ColumnName.ToLower = "ID_TbTempTakafol".ToLower Then
                        _Execut = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' Any failure shows the message once and ends the loop through the While test.
                    If Not _Execut Then
                        MsgBox("خطا در به روزرسانی تحت تکفل موقت")
                    End If
                    i += 1
                End While
            End If
        End If

        ' This is the result of whichever statement ran last: the create, the final column step,
        ' or the failed step that stopped the loop.
        Return _Execut
    End Function
End Class
