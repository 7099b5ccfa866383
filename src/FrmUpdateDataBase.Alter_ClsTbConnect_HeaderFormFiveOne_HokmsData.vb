' Brings table Tb74 into line with the columns of ClsTbConnect_HeaderFormFiveOne_HokmsData. It
' creates the table when a probe query fails, and otherwise adds or alters its columns one by one.
' The database type decides the layout: Network and Local_SqlExperss store the data columns as
' varbinary(max), while other types keep numeric and nvarchar columns. On those two types, a table
' that still holds non-varbinary columns is not altered in place; a Temp_Tb74 with the typed
' layout is created and the work passes to _Modify_Table. Every statement runs through one
' ClsDataBase object by setting _StrSql and calling _ExecuteDatabase, and its Boolean result
' drives each branch and becomes the return value.
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form
 
    ''' <summary>
    ''' Returns True when the table and its columns end in the expected state. With default
    ''' arguments it works on _Current_DataBase and the default path. A failed probe or DDL
    ''' statement shows a message, ends the column loop and makes the result False.
    ''' </summary>
    Public Shared Function _Alter_ClsTbConnect_HeaderFormFiveOne_HokmsData(Optional ByVal _Var_Type_DaTabase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData As New ClsTbConnect_HeaderFormFiveOne_HokmsData
        Dim _Obj_DataBase As New ClsDataBase
        Dim _Blnexists As Boolean
        Dim _DT As DataTable
        Dim _DV As DataView
        Dim _Int_Index, i As Integer
        ' Selecting from the table serves as an existence test: _Blnexists is the success flag of
        ' _ExecuteDatabase, not a row count.
        _Obj_DataBase._StrSql = "Select * From Tb74"
        _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
        ' None is first resolved to _Current_DataBase, so the test and the cases below see the
        ' actual database type.
        If _Var_Type_DaTabase = _TypeDataBase.None Then _Var_Type_DaTabase = _Current_DataBase
        ' Network and Local_SqlExperss take the varbinary layout; every other type falls to the
        ' Else branch and its typed layout.
        If (_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss) Then
            If _Blnexists = False Then
                _Obj_DataBase._StrSql = " create Table Tb74 ( "
                Select Case _Var_Type_DaTabase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        ' Col1006 is the identity key here; in the Send case below the roles swap,
                        ' so Col1012 becomes the identity key and Col1006 a plain bigint.
                        _Obj_DataBase._StrSql += "Col1006 numeric(18,0) identity(1,1) primary key,"
                        _Obj_DataBase._StrSql += "Col1012 varbinary(max) null,"
                    Case _TypeDataBase.Transfer, _TypeDataBase.Local
                        _Obj_DataBase._StrSql += "Col1006 bigint identity(1,1) primary key,"
                        _Obj_DataBase._StrSql += "Col1012 numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        _Obj_DataBase._StrSql += "Col1012 bigint identity(1,1) primary key,"
                        _Obj_DataBase._StrSql += "Col1006 bigint,"
                End Select
                _Obj_DataBase._StrSql += "Col1007 varbinary(max) null,"
                _Obj_DataBase._StrSql += "Col1011 varbinary(max) not null,"
                _Obj_DataBase._StrSql += "Col1010 varbinary(max) not null,"
                _Obj_DataBase._StrSql += "Col1009 varbinary(max) null,"
                _Obj_DataBase._StrSql += "Col1008 varbinary(max) null ) "
                ' The IIf changes the argument only if _Current_DataBase is itself None; the
                ' CREATE result becomes the return value.
                _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else
                ' Reads the names and types of Tb74's columns from INFORMATION_SCHEMA in the
                ' catalog named misarele plus _CurrentMantaghe, leaving out the key Col1006.
                _Obj_DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" + CType(_CurrentMantaghe, String) + "].INFORMATION_SCHEMA.COLUMNS "
                _Obj_DataBase._StrSql += " where TABLE_NAME ='Tb74'"
                _Obj_DataBase._StrSql += " and COLUMN_NAME <>'Col1006'"

                _DT = New DataTable("Tb74")
                _Obj_DataBase._ReadData(_DT, _Var_Type_DaTabase, _strPath, False)
                _DV = New DataView
                _DV.Table = _DT
                ' Any row left after this filter means a data column is not yet varbinary, that
                ' is, the table still has the typed layout that the Else branch builds.
                _DV.RowFilter = "DATA_TYPE<>'varbinary'"
                If _DV.Count <> 0 Then
                    ' Temp_Tb74 copies the typed layout, but Col1006 is a plain nullable numeric
                    ' with no identity or primary key.
                    _Obj_DataBase._StrSql = " create Table Temp_Tb74 ( "
                    _Obj_DataBase._StrSql += "Col1006 numeric(18,0) null,"
                    _Obj_DataBase._StrSql += "Col1012 numeric(18,0) null,"
                    _Obj_DataBase._StrSql += "Col1007 numeric(18,0) null,"
                    _Obj_DataBase._StrSql += "Col1011 numeric(18,0) not null,"
                    _Obj_DataBase._StrSql += "Col1010 numeric(18,0) not null,"
                    _Obj_DataBase._StrSql += "Col1009 numeric(8,0) null,"
                    _Obj_DataBase._StrSql += "Col1008 nvarchar(10) null   ) "
                    ' AndAlso calls _Modify_Table only when Temp_Tb74 was created. _DV.Table is
                    ' the whole unfiltered column list in _DT, not just the non-varbinary rows.
                    Return _Obj_DataBase._ExecuteDatabase(_Var_Type_DaTabase, _strPath, False) AndAlso _Modify_Table("Tb74", "Col1006", _DV.Table, Nothing, _Var_Type_DaTabase, _strPath)
                Else
                    _Int_Index = 0
                    ' Walks the class's columns in order; because the condition also tests
                    ' _Blnexists, the first failed probe or change ends the loop.
                    While _Int_Index < Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Count And _Blnexists
                        ' Probes one column by name: success means it exists, so the statement
                        ' built next alters it; failure means it has to be added.
                        _Obj_DataBase._StrSql = "Select " + ClsTbConnect_HeaderFormFiveOne_HokmsData.Get_ColumnName(Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName) + " From Tb74"
                        _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        _Obj_DataBase._StrSql = " Alter Table Tb74" + IIf(_Blnexists, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbConnect_HeaderFormFiveOne_HokmsData.Get_ColumnName(Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName)

                        ' The ID column gets an identity key definition, and every other column
                        ' becomes nullable varbinary(max), matching the CREATE above.
                        Select Case Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName
                            Case "ID_TbConnect_HeaderFormFiveOne_Hokms"
                                Select Case _Var_Type_DaTabase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        _Obj_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                    Case _TypeDataBase.Local
                                        _Obj_DataBase._StrSql += " bigint identity(1,1) primary key "
                                    Case _TypeDataBase.Send
                                        _Obj_DataBase._StrSql += " bigint null "
                                    Case _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Transfer, _TypeDataBase.Network_Read, _TypeDataBase.Receive, _TypeDataBase.Network_Demo, _TypeDataBase.FromTemp

                                End Select

                            Case Else
                                _Obj_DataBase._StrSql += " varbinary(max) Null "
                        End Select

                        ' An existing ID column is left untouched, so _Blnexists keeps the probe's
                        ' True. The ID column is only added when the probe found it missing.
                        If Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName.ToLower <> "ID_TbConnect_HeaderFormFiveOne_Hokms".ToLower Then
                            _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        ElseIf _Blnexists = False And Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName.ToLower = "ID_TbConnect_HeaderFormFiveOne_Hokms".ToLower Then
                            _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                        End If
                        If _Blnexists = False Then
                            ' A failed change shows the update error message and, through
                            ' _Blnexists, ends the loop and makes the function return False.
                            MsgBox("خطا در به روزرسانی رابط پنج یک و احکام")

                        End If
                        _Int_Index += 1
                    End While
                End If
            End If
        Else
            ' Typed layout for Local, Transfer, Send, Receive and the other types outside the SQL
            ' Server pair.
            If _Blnexists = False Then
                _Obj_DataBase._StrSql = " create Table Tb74 ( "
                Select Case _Var_Type_DaTabase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _Obj_DataBase._StrSql += "Col1006 numeric(18,0) identity(1,1) primary key,"
                        _Obj_DataBase._StrSql += "Col1012 varbinary(max) null,"
                    Case _TypeDataBase.Transfer, _TypeDataBase.Local
                        _Obj_DataBase._StrSql += "Col1006 bigint identity(1,1) primary key,"
                        _Obj_DataBase._StrSql += "Col1012 numeric(18,0) null,"
                    ' Send and Receive swap the keys: Col1012 is the identity key and Col1006 a
                    ' plain bigint.
                    Case _TypeDataBase.Send, _TypeDataBase.Receive
                        _Obj_DataBase._StrSql += "Col1012 bigint identity(1,1) primary key,"
                        _Obj_DataBase._StrSql += "Col1006 bigint,"
                End Select
                _Obj_DataBase._StrSql += "Col1007 numeric(18,0) null,"
                _Obj_DataBase._StrSql += "Col1011 numeric(18,0) not null,"
                _Obj_DataBase._StrSql += "Col1010 numeric(18,0) not null,"
                _Obj_DataBase._StrSql += "Col1009 numeric(8,0) null,"
                _Obj_DataBase._StrSql += "Col1008 nvarchar(10) null   ) "
                _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
            Else

                _Int_Index = 0
                While _Int_Index < Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Count And _Blnexists
                    _Obj_DataBase._StrSql = "Select " + ClsTbConnect_HeaderFormFiveOne_HokmsData.Get_ColumnName(Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName) + " From Tb74"
                    _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ' Example for Local: an existing column gives " Alter Table Tb74 alter Column
                    ' <name>", and a missing one gives " Alter Table Tb74 Add Column <name>".
                    ' Network would use " Add " instead.
                    _Obj_DataBase._StrSql = " Alter Table Tb74" + IIf(_Blnexists, " alter Column ", IIf(_Var_Type_DaTabase = _TypeDataBase.Network Or _Var_Type_DaTabase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbConnect_HeaderFormFiveOne_HokmsData.Get_ColumnName(Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName)

                    Select Case Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName
                        Case "ID_TbConnect_HeaderFormFiveOne_Hokms"
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    _Obj_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local
                                    _Obj_DataBase._StrSql += " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    _Obj_DataBase._StrSql += " bigint null "
                                Case _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Transfer, _TypeDataBase.Network_Read, _TypeDataBase.Receive, _TypeDataBase.Network_Demo, _TypeDataBase.FromTemp

                            End Select
                        ' Under Send, the transfer ID column is the identity key, matching
                        ' Col1012's role in the CREATE above; the other listed types keep it as a
                        ' nullable numeric.
                        Case "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"
                            Select Case _Var_Type_DaTabase
                                Case _TypeDataBase.Network, _TypeDataBase.Transfer, _TypeDataBase.Local_SqlExperss
                                    _Obj_DataBase._StrSql += " numeric(18,0) null "
                                Case _TypeDataBase.Local
                                    _Obj_DataBase._StrSql += " numeric(18,0) null "
                                Case _TypeDataBase.Send
                                    _Obj_DataBase._StrSql += " bigint identity(1,1) primary key "
                                Case _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Network_Read, _TypeDataBase.Receive, _TypeDataBase.Network_Demo, _TypeDataBase.FromTemp

                            End Select
                        ' The remaining reference columns are nullable numeric(18,0); the time and
                        ' log-date columns below become numeric(8,0) and nvarchar(10).
                        Case "ID_Log_TbConnect_HeaderFormFiveOne_Hokms", "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer", "ID_TbHokms", "ID_TbHeaderFormFiveOne"
                            _Obj_DataBase._StrSql += " numeric(18,0) null "
                        Case "Time_TbConnect_HeaderFormFiveOne_Hokms"
                            _Obj_DataBase._StrSql += " numeric(8,0) null "
                        Case "DtLog_TbConnect_HeaderFormFiveOne_Hokms"
                            _Obj_DataBase._StrSql += " nvarchar(10) null "

                    End Select

                    ' Skips the ALTER for the ID column and, under Send, for an existing transfer
                    ' ID column, so neither identity key is altered in place; in both cases
                    ' _Blnexists keeps the probe's True.
                    If Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName.ToLower <> "ID_TbConnect_HeaderFormFiveOne_Hokms".ToLower And Not (_Blnexists And _Var_Type_DaTabase = _TypeDataBase.Send And Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName.ToLower = "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer".ToLower) Then
                        _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    ElseIf _Blnexists = False And Obj_New_ClsTbConnect_HeaderFormFiveOne_HokmsData.Columns.Item(_Int_Index).ColumnName.ToLower = "ID_TbConnect_HeaderFormFiveOne_Hokms".ToLower Then
                        _Blnexists = _Obj_DataBase._ExecuteDatabase(IIf(_Var_Type_DaTabase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DaTabase), _strPath, False)
                    End If
                    If _Blnexists = False Then
                        MsgBox("خطا در به روزرسانی رابط پنج یک و احکام")

                    End If
                    _Int_Index += 1
                End While
            End If
        End If
        ' Reached after the CREATE or the column loop; holds the result of the last statement or
        ' probe that ran.
        Return _Blnexists
    End Function

End Class
