' Brings table Tb121 in line with the columns of ClsTbItemHokmHazineSafarTransferData for the
' database kind the caller picks, and returns whether every statement it ran succeeded. The kind
' is resolved first, a Tb121 holding Col2161 is dropped, and a probe query then decides between
' creating the table and upgrading it. Network and Local_SqlExperss get a layout where most data
' columns are varbinary(max); a table there with other types is rebuilt through Temp_Tb121 and
' _Modify_Table. Other kinds get numeric, nvarchar and bit columns. Each upgrade loop probes, then
' adds or alters one column at a time, and stops at the first failure.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _strPath goes with every statement, together with the resolved kind.
    ''' </summary>
    Public Function _Alter_ClsTbItemHokmHazineSafarTransferData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                                                 Optional ByVal _strPath As String = "") As Boolean
        ' Only the Columns list of this instance is used; its order sets the order in which the
        ' loops below add or alter columns.
        Dim _class As New ClsTbItemHokmHazineSafarTransferData

        ' Holds different things at different steps: first whether Tb121 exists, then whether the
        ' last statement succeeded. The final message and the return value read its last state.
        Dim _Exist_Col As Boolean
        ' One ClsDataBase is reused for every statement, so each _StrSql must be fully built
        ' before its _ExecuteDatabase call.
        Dim _ClsD As New ClsDataBase
        ' After this line the kind is only None if _Current_DataBase is None too.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        _ClsD._StrSql = "Select Col2161 From Tb121"
        ' Used as a probe: success means Tb121 has a Col2161 column.
        _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Exist_Col Then
            _ClsD._StrSql = "Drop Table Tb121"
            ' When the drop succeeds, the probe below fails and the create path rebuilds Tb121
            ' from scratch. Its result is overwritten on the next call.
            _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

        _ClsD._StrSql = "Select * From Tb121"
        ' A successful Select * means Tb121 exists. False here leads to a Create Table; True leads
        ' to the upgrade path.
        _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' None has already been replaced with _Current_DataBase, so this tests the resolved kind.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' Builds a single Create Table statement. The key columns come from the Select Case,
            ' and the remaining columns are all varbinary(max) null.
            If _Exist_Col = False Then
                '******************************************************************
                _ClsD._StrSql = "Create Table Tb121("
                ' Sets the types of the two key columns. For Send, Col2414 becomes the identity
                ' key and Col2413 a plain bigint, the reverse of the other cases.
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2413 numeric(18,0) identity(1,1) primary key,"
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2414 varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2413 Bigint identity(1,1) primary key,"
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2414 Numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        '*****************************
                        _ClsD._StrSql &= "Col2414 bigint identity(1,1) primary key,"
                        '********************
                        _ClsD._StrSql &= "Col2413 bigint,"
                End Select
                '********************
                _ClsD._StrSql &= "Col2408 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2410 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2411 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2416 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2417 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2409 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2415 varbinary(max) Null,"
                '********************
                _ClsD._StrSql &= "Col2412 varbinary(max) Null ,"
                '********************
                _ClsD._StrSql &= "Col2418 varbinary(max) Null ,"
                '********************
                _ClsD._StrSql &= "Col2419 varbinary(max) Null ,"
                '********************
                _ClsD._StrSql &= "Col2420 varbinary(max) Null ,"
                '********************
                _ClsD._StrSql &= "Col2421 varbinary(max) Null )"
                '******************************************************************
                _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                '******************************************************************
                _ClsD._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                '********************
                _ClsD._StrSql &= " where TABLE_NAME ='Tb121'"
                '********************
                _ClsD._StrSql &= " and COLUMN_NAME <>'Col2413'"
                '******************************************************************
                Dim _Table As New DataTable("Tb121")
                ' The column types are read with the resolved kind and the path passed in.
                _ClsD._ReadData(_Table, _Var_Type_DataBase, _strPath, False)
                ' The query above leaves out Col2413, so the key's numeric type is not counted.
                ' For example, if Col2408 is numeric and every other column is varbinary, Count is
                ' 1 and the table is rebuilt. If all are varbinary, Count is 0 and the column loop
                ' runs.
                Dim _View As New DataView
                _View.Table = _Table
                _View.RowFilter = "DATA_TYPE<>'varbinary'"
                ' AndAlso calls _Modify_Table only after Temp_Tb121 is created. This path returns
                ' straight away, so the message at the end is not shown here. _View.Table is the
                ' whole unfiltered _Table, including the varbinary rows.
                If _View.Count <> 0 Then
                    '--------------------------------------------------------------------
                    _ClsD._StrSql = " create Table Temp_Tb121 ( "
                    '*********************************************************
                    _ClsD._StrSql &= "Col2413 numeric(18,0) ,"
                    '********************
                    _ClsD._StrSql &= "Col2414 numeric(18,0) null,"
                    '********************
                    _ClsD._StrSql &= "Col2408 Numeric(18,0) null,"
                    '********************
                    _ClsD._StrSql &= "Col2410 Numeric(18,0) null,"
                    '********************
                    _ClsD._StrSql &= "Col2411 numeric(18,0) null,"
                    '********************
                    _ClsD._StrSql &= "Col2416 numeric(18,11) Null,"
                    '********************
                    _ClsD._StrSql &= "Col2417 numeric(18,11) Null,"
                    '********************
                    _ClsD._StrSql &= "Col2409 nvarchar(4000) null,"
                    '********************
                    _ClsD._StrSql &= "Col2415 nvarchar(4000) null,"
                    '********************
                    _ClsD._StrSql &= "Col2418 bit null,"
                    '********************
                    _ClsD._StrSql &= "Col2419 bit null,"
                    '********************
                    _ClsD._StrSql &= "Col2420 bit null,"
                    '********************
                    _ClsD._StrSql &= "Col2412 Numeric(18,0) null,"
                    '********************
                    _ClsD._StrSql &= "Col2421 Numeric(18,0) null)"
                    '--------------------------------------------------------
                    Return _ClsD._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb121", "Col2413", _View.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                '--------------------------------------------------------------------
                Dim i As Integer = 0
                ' On entry _Exist_Col is True because the table probe succeeded. After that, each
                ' pass needs the previous column's statement to have succeeded.
                While i < _class.Columns.Count And _Exist_Col
                    ' Probes one column, using the name that _ColumnName gives for the class
                    ' column. Success means the column is already there.
                    _ClsD._StrSql = "Select " & ClsTbItemHokmHazineSafarTransferData._ColumnName(_class.Columns(i).ColumnName) & " From Tb121"
                    _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' An existing column is altered and a missing one is added. This branch only
                    ' runs for Network and Local_SqlExperss, so the add form used here is always "
                    ' Add ".
                    _ClsD._StrSql = " Alter Table Tb121" & IIf(_Exist_Col, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbItemHokmHazineSafarTransferData._ColumnName(_class.Columns(i).ColumnName)
                    ' Only the ID column gets a key type. Every other class column is set to
                    ' varbinary(max) NULL, the same type the create path uses.
                    Select Case _class.Columns(i).ColumnName
                        Case "ID_TbItemHokmHazineSafarTransfer"
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    '********************
                                    _ClsD._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    '********************
                                    _ClsD._StrSql &= " Bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    '********************
                                    _ClsD._StrSql &= " bigint "
                                ' For these kinds nothing is appended, so the statement ends at
                                ' the column name.
                                Case _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Network_Read, _TypeDataBase.Receive, _TypeDataBase.Network_Demo, _TypeDataBase.FromTemp
                            End Select
                        Case Else
                            '--------------------------------------------------------
                            _ClsD._StrSql &= " varbinary(max) NULL  "
                    End Select
                    ' And binds tighter than Or. The test reads: not the ID column, and either the
                    ' kind is not Receive, or the column is not the _Transfer one. For a Receive
                    ' kind the _Transfer column is never run, so its probe result stands.
                    If _class.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmHazineSafarTransfer".ToLower And (_Var_Type_DataBase <> _TypeDataBase.Receive Or _Var_Type_DataBase = _TypeDataBase.Receive And _class.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmHazineSafarTransfer_Transfer".ToLower) Then
                        _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf _Exist_Col = False And _class.Columns(i).ColumnName.ToLower = "ID_TbItemHokmHazineSafarTransfer".ToLower Then
                        _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' This leaves the loop at the failing column, and the check at the end shows
                    ' the warning once.
                    If Not _Exist_Col Then Exit While
                    ' The counter only moves on after a success, so a failure leaves i at that
                    ' column.
                    i += 1
                End While
            End If
        Else
            ' For Local, Transfer and Send this creates typed columns rather than varbinary ones.
            ' For any other kind, neither Col2413 nor Col2414 is written into the
            ' statement.
            If _Exist_Col = False Then
                '******************************************************************
                _ClsD._StrSql = "Create Table Tb121("
                ' Every kind outside Network and Local_SqlExperss reaches this point. Only Local,
                ' Transfer and Send add the two key columns.
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2413 numeric(18,0) identity(1,1) primary key,"
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2414 varbinary(max) null,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2413 Bigint identity(1,1) primary key,"
                        '***************************************************************************
                        _ClsD._StrSql &= "Col2414 Numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        '*****************************
                        _ClsD._StrSql &= "Col2414 bigint identity(1,1) primary key,"
                        '********************
                        _ClsD._StrSql &= "Col2413 bigint,"
                End Select
                '********************
                _ClsD._StrSql &= "Col2408 Numeric(18,0) null,"
                '********************
                _ClsD._StrSql &= "Col2410 Numeric(18,0) null,"
                '********************
                _ClsD._StrSql &= "Col2411 numeric(18,0) null,"
                '********************
                _ClsD._StrSql &= "Col2416 numeric(18,11) Null,"
                '********************
                _ClsD._StrSql &= "Col2417 numeric(18,11) Null,"
                '********************
                _ClsD._StrSql &= "Col2409 nvarchar(4000) null,"
                '********************
                _ClsD._StrSql &= "Col2415 nvarchar(4000) null,"
                '********************
                _ClsD._StrSql &= "Col2418 bit null,"
                '********************
                _ClsD._StrSql &= "Col2419 bit null,"
                '********************
                _ClsD._StrSql &= "Col2420 bit null,"
                '********************
                _ClsD._StrSql &= "Col2412 Numeric(18,0) null,"
                '********************
                _ClsD._StrSql &= "Col2421 Numeric(18,0) null)"
                '******************************************************************
                _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Works like the loop above, but gives each column a typed definition instead of
                ' varbinary.
                Dim i As Integer = 0
                While i < _class.Columns.Count And _Exist_Col
                    _ClsD._StrSql = "Select " & ClsTbItemHokmHazineSafarTransferData._ColumnName(_class.Columns(i).ColumnName) & " From Tb121"
                    ' The probe result picks alter or add. For kinds other than Network and
                    ' Local_SqlExperss the add form is " Add Column ".
                    _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    _ClsD._StrSql = " Alter Table Tb121" & IIf(_Exist_Col, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbItemHokmHazineSafarTransferData._ColumnName(_class.Columns(i).ColumnName)
                    ' Maps each class column to the type of its Tb121 counterpart in the create
                    ' statement. For example, ScoreNew and ScoreOld get numeric(18,11), which
                    ' keeps 11 decimal places. A class column that matches no case gets no type
                    ' appended.
                    Select Case _class.Columns(i).ColumnName
                        Case "CodePardakht_TbItemHokmHazineSafarTransfer", "Id_TbUser_TbItemHokmHazineSafarTransfer"
                            '********************
                            _ClsD._StrSql &= " Numeric(18,0) null "
                        Case "IsGhanon_TbItemHokmHazineSafarTransfer", "IsOptions_TbItemHokmHazineSafarTransfer", "IsMisarel_TbItemHokmHazineSafarTransfer"
                            '********************
                            _ClsD._StrSql &= " bit null "
                        Case "FiNew_TbItemHokmHazineSafarTransfer", "FiOld_TbItemHokmHazineSafarTransfer"
                            '********************
                            _ClsD._StrSql &= " Numeric(18,0) null "
                        Case "ScoreNew_TbItemHokmHazineSafarTransfer", "ScoreOld_TbItemHokmHazineSafarTransfer"
                            '********************
                            _ClsD._StrSql &= " numeric(18,11) NULL "
                        Case "ID_TbHHazineSafarTransfer"
                            '********************
                            _ClsD._StrSql &= " Numeric(18,0) null "
                        Case "ID_TbItemHokmHazineSafarTransfer_Transfer"
                            '********************
                            _ClsD._StrSql &= " Numeric(18,0) null "
                        Case "ID_TbItemHokmHazineSafarTransfer"
                            ' The ID column keeps the same per-kind key types as the create path.
                            ' For Key, Setup, Network_Read, Receive, Network_Demo and FromTemp
                            ' nothing is appended.
                            Select Case _Var_Type_DataBase
                                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                    '********************
                                    _ClsD._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                    '********************
                                    _ClsD._StrSql &= " Bigint identity(1,1) primary key "
                                Case _TypeDataBase.Send
                                    '********************
                                    _ClsD._StrSql &= " bigint "
                                Case _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Network_Read, _TypeDataBase.Receive, _TypeDataBase.Network_Demo, _TypeDataBase.FromTemp
                            End Select
                        Case "SharhePardakht_TbItemHokmHazineSafarTransfer", "Sharh_TbItemHokmHazineSafarTransfer"
                            '********************
                            _ClsD._StrSql &= " nvarchar(4000) null "
                    End Select
                    ' The same filter as above. Here Receive can be the kind, so its _Transfer
                    ' column is skipped. If that column is missing, the False probe ends the loop
                    ' and the method returns False.
                    If _class.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmHazineSafarTransfer".ToLower And (_Var_Type_DataBase <> _TypeDataBase.Receive Or _Var_Type_DataBase = _TypeDataBase.Receive And _class.Columns(i).ColumnName.ToLower <> "ID_TbItemHokmHazineSafarTransfer_Transfer".ToLower) Then
                        _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ElseIf _Exist_Col = False And _class.Columns(i).ColumnName.ToLower = "ID_TbItemHokmHazineSafarTransfer".ToLower Then
                        _Exist_Col = _ClsD._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' Leaving the loop early means the columns after a failing one are neither
                    ' probed nor changed.
                    If Not _Exist_Col Then Exit While
                    i += 1
                End While
            End If
        End If
        ' Reached after the create and loop paths, but not the Temp_Tb121 path, which has already
        ' returned. The message is shown once, whichever statement failed.
        If Not _Exist_Col Then MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی")
        ' True only if the last statement run succeeded. On the loop paths, that means every
        ' column's statement succeeded.
        Return _Exist_Col
    End Function


End Class
