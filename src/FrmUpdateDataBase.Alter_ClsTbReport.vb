' Brings four report tables, Tb65 to Tb68, into line with the column lists of their data classes,
' for the database type passed in or the current one. Each function probes its table with a
' select. If the probe fails it creates the table with fixed columns. Otherwise it walks the
' class's Columns, probes each column and issues an alter when the column exists or an add when it
' doesn't; the identity key is only ever added. SQL is built in _StrSql on a fresh ClsDataBase per
' call and run through _ExecuteDatabase, whose Boolean result drives every branch. The header
' function may first drop Tb65 for certain version and region pairs, so that the create path
' rebuilds it.
Imports System.Data.SqlClient
Imports Janus.Windows.Common
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Synchronises Tb65 with the columns of ClsTbHdrReport. It returns True when the create, or
    ''' every per-column statement, succeeded. On the first failed statement it shows a message box
    ''' and returns False.
    ''' </summary>
    Public Function _Alter_ClsTbHdrReport(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        ' Only its Columns collection is used, as the list of column names to check against the
        ' table.
        Dim _classTbHdrReport As New ClsTbHdrReport()
        Dim _DataBase As New ClsDataBase()
        Dim _Count_Column As Integer
        ' Resolves None here. Every later IIf(... None ...) therefore passes the same value that
        ' _Var_Type_DataBase already holds, whichever way the IIf falls.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' For these version and region pairs the header table is dropped so the steps below
        ' rebuild it. The drop's result is not used, because the existence probe below overwrites
        ' _Result.
        If My.Application.Info.Version.ToString = "5.0.96.0" And ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_Baharestan1 Then
            _DataBase._StrSql = "Drop Table Tb65"
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        If My.Application.Info.Version.ToString = "5.0.96.3" And ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_Pishva Then
            _DataBase._StrSql = "Drop Table Tb65"
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' MajorRevision and MinorRevision are the high and low 16 bits of Revision, so this
        ' matches Major 4, Minor 0, Revision 23 with any Build, for example 4.0.10.23. Unlike the
        ' two checks above, it drops Tb65 without looking at the region.
        If My.Application.Info.Version.Major = 4 And My.Application.Info.Version.MajorRevision = 0 And My.Application.Info.Version.Minor = 0 And My.Application.Info.Version.MinorRevision = 23 Then
            _DataBase._StrSql = "Drop Table Tb65"
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        If My.Application.Info.Version.Major = 5 And My.Application.Info.Version.MajorRevision = 0 And My.Application.Info.Version.Build = 97 And My.Application.Info.Version.MinorRevision = 6 Then
            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_JavadAbad Then
                _DataBase._StrSql = "Drop Table Tb65"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            End If
        End If
        ' Any failure of this select is read as a missing table and leads to the create branch.
        _DataBase._StrSql = "Select * From Tb65"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Result = False Then
            ' The new table uses the Col7xx names directly, while the alter path probes the names
            ' returned by _AddColumns. For a later run to find these columns, the two sets of
            ' names must agree.
            _DataBase._StrSql = " create Table Tb65 ( "
            ' Network and Local_SqlExperss get a numeric(18,0) identity key, and Local and
            ' Transfer get a bigint one. Only these four types add the key column.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _DataBase._StrSql &= "Col727 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    _DataBase._StrSql &= "Col727 bigint identity(1,1) primary key,"
            End Select
            _DataBase._StrSql &= "Col724 nvarchar(4000) null,"
            _DataBase._StrSql &= "Col725 nvarchar(4000) null,"
            _DataBase._StrSql &= "Col726 numeric(18,0) ) "
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' Reached only after a successful probe, so _Result is True and the loop runs at least
            ' once when the class has columns.
            _Count_Column = 0
            ' _Result is part of the loop condition, so the first failed add or alter stops the loop
            ' and later columns are left untouched. A failed probe alone does not stop it, because
            ' the statement that follows overwrites _Result.
            While _Count_Column < _classTbHdrReport.Columns.Count And _Result = True
                ' Probes a single column by selecting the name that _AddColumns returns for the
                ' class column name. Success means the column already exists.
                _DataBase._StrSql = "Select " & ClsTbHdrReport._AddColumns(_classTbHdrReport.Columns(_Count_Column).ColumnName) & " From Tb65"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Network and Local_SqlExperss use the SQL Server form "Add". Every other type
                ' gets "Add Column".
                _DataBase._StrSql = " Alter Table Tb65" & IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHdrReport._AddColumns(_classTbHdrReport.Columns(_Count_Column).ColumnName)
                ' Appends the column type. For example, NameReport with a successful probe gives "
                ' Alter Table Tb65 alter Column " plus the mapped name plus " nvarchar(4000) null
                ' ". On a Network database with a failed probe it gives " Alter Table Tb65 Add "
                ' plus the name and the same type. A name not listed here gets no type.
                Select Case _classTbHdrReport.Columns(_Count_Column).ColumnName
                    Case "Id_TbHdrReport"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _DataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "NameReport"
                        _DataBase._StrSql &= " nvarchar(4000) null "
                    Case "SharhReport"
                        _DataBase._StrSql &= " nvarchar(4000) null  "
                    Case "CodeReport"
                        _DataBase._StrSql &= " numeric(18,0) null  "
                End Select
                ' Every non-key column is either altered or added. The key is handled apart
                ' because an identity primary key is only added when it is missing. When it
                ' exists, nothing runs and _Result keeps the probe's True.
                If _classTbHdrReport.Columns(_Count_Column).ColumnName.ToLower <> "Id_TbHdrReport".ToLower Then
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                Else
                    ' The name test repeats the branch condition, so only _Result decides whether
                    ' the key column is added.
                    If _Result = False And _classTbHdrReport.Columns(_Count_Column).ColumnName.ToLower = "Id_TbHdrReport".ToLower Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                End If
                ' _Result is False at this point, so the loop ends right after this pass and only
                ' one message box is shown.
                If _Result = False Then
                    MsgBox("خطا در به روزرسانی سربرگ گزارش")
                End If
                _Count_Column += 1
            End While
        End If
        ' Returns one of three values: the create result, the last add or alter result, or True
        ' when the table existed and the class has no columns.
        Return _Result
    End Function
    ''' <summary>
    ''' Runs the same probe, create or per-column alter sequence for Tb66 against
    ''' ClsTbTablesReportData, with no version-based drop first.
    ''' </summary>
    Public Function _Alter_ClsTbTablesReport(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _classTbTablesReportData As New ClsTbTablesReportData()
        Dim _DataBase As New ClsDataBase()
        Dim _Count_Column As Integer
        ' After this line, the IIf checks below always pass the resolved type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _DataBase._StrSql = "Select * From Tb66"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' A failed probe is read as a missing table, and Tb66 is created with a key and four
        ' numeric(18,0) columns.
        If _Result = False Then
            _DataBase._StrSql = " create Table Tb66 ( "
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _DataBase._StrSql &= "Col729 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    _DataBase._StrSql &= "Col729 bigint identity(1,1) primary key,"
            End Select
            _DataBase._StrSql &= "Col728 numeric(18,0) null,"
            _DataBase._StrSql &= "Col730 numeric(18,0) null,"
            _DataBase._StrSql &= "Col732 numeric(18,0) null,"
            _DataBase._StrSql &= "Col731 numeric(18,0) ) "
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' The probe succeeded, so _Result starts True and the loop can run.
            _Count_Column = 0
            ' Because _Result is in the condition, the loop stops at the first failed add or
            ' alter, as in the header function.
            While _Count_Column < _classTbTablesReportData.Columns.Count And _Result = True
                ' Selects the name that _AddColumns returns for the column; success marks the
                ' column as present.
                _DataBase._StrSql = "Select " & ClsTbTablesReportData._AddColumns(_classTbTablesReportData.Columns(_Count_Column).ColumnName) & " From Tb66"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' A present column gets "alter Column". A missing one gets "Add" on Network and
                ' Local_SqlExperss, or "Add Column" on other types.
                _DataBase._StrSql = " Alter Table Tb66" & IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTablesReportData._AddColumns(_classTbTablesReportData.Columns(_Count_Column).ColumnName)
                ' Every non-key type here is numeric(18,0) and carries no null clause, unlike the
                ' columns in the create path.
                Select Case _classTbTablesReportData.Columns(_Count_Column).ColumnName
                    Case "Id_TbTablesReport"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _DataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "CodeTables"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "Id_TbHdrReport"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "_Index"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "Type"
                        _DataBase._StrSql &= " numeric(18,0) "
                End Select
                ' Non-key columns always run their statement. The identity key runs only when the
                ' probe found it missing.
                If _classTbTablesReportData.Columns(_Count_Column).ColumnName.ToLower <> "Id_TbTablesReport".ToLower Then
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                Else
                    If _Result = False And _classTbTablesReportData.Columns(_Count_Column).ColumnName.ToLower = "Id_TbTablesReport".ToLower Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                End If
                ' The message refers to the report tables' table, and the loop exits after this
                ' pass.
                If _Result = False Then
                    MsgBox("خطا در به روزرسانی جداول گزارش")
                End If
                _Count_Column += 1
            End While
        End If
        ' Returns the create result or the last executed statement's result.
        Return _Result
    End Function
    ''' <summary>
    ''' Runs the same sequence for Tb67 against ClsTbColumnsReportData, whose fresh table has a key
    ''' and two numeric columns.
    ''' </summary>
    Public Function _Alter_ClsTbColumnsReport(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _classTbColumnsReportData As New ClsTbColumnsReportData()
        Dim _DataBase As New ClsDataBase()
        Dim _Count_Column As Integer
        ' Resolves None so that the IIf checks below always receive the resolved type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _DataBase._StrSql = "Select * From Tb67"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Result = False Then
            ' Reached when the probe of Tb67 fails. The key type depends on the database type, as
            ' for the other tables.
            _DataBase._StrSql = " create Table Tb67 ( "
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _DataBase._StrSql &= "Col734 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    _DataBase._StrSql &= "Col734 bigint identity(1,1) primary key,"
            End Select
            _DataBase._StrSql &= "Col733 numeric(18,0) null,"
            _DataBase._StrSql &= "Col735 numeric(18,0) ) "
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' The probe succeeded, so the loop starts with _Result True.
            _Count_Column = 0
            ' The first failed add or alter ends the loop, and the remaining columns stay as they
            ' are.
            While _Count_Column < _classTbColumnsReportData.Columns.Count And _Result = True
                _DataBase._StrSql = "Select " & ClsTbColumnsReportData._AddColumns(_classTbColumnsReportData.Columns(_Count_Column).ColumnName) & " From Tb67"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Chooses alter for a present column and the type-specific add form for a missing
                ' one.
                _DataBase._StrSql = " Alter Table Tb67" & IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbColumnsReportData._AddColumns(_classTbColumnsReportData.Columns(_Count_Column).ColumnName)
                ' Both non-key columns get numeric(18,0) with no null clause.
                Select Case _classTbColumnsReportData.Columns(_Count_Column).ColumnName
                    Case "Id_TbColumnsReport"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _DataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "CodeColumns"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "Id_TbTablesReport"
                        _DataBase._StrSql &= " numeric(18,0) "
                End Select
                ' Only a missing key is added; an existing identity key is never altered.
                If _classTbColumnsReportData.Columns(_Count_Column).ColumnName.ToLower <> "Id_TbColumnsReport".ToLower Then
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                Else
                    If _Result = False And _classTbColumnsReportData.Columns(_Count_Column).ColumnName.ToLower = "Id_TbColumnsReport".ToLower Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                End If
                ' Reports the failure once, and the loop then ends.
                If _Result = False Then
                    MsgBox("خطا در به روزرسانی ستون های گزارش")
                End If
                _Count_Column += 1
            End While
        End If
        ' Returns the create result, the last statement's result, or True when the class has no
        ' columns.
        Return _Result
    End Function
    ''' <summary>
    ''' Runs the same sequence for Tb68 against ClsTbIfReportData, which mixes numeric and text
    ''' columns.
    ''' </summary>
    Public Function _Alter_ClsTbIFReport(Optional _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Result As Boolean
        Dim _classTbIfReportData As New ClsTbIfReportData()
        Dim _DataBase As New ClsDataBase()
        Dim _Count_Column As Integer
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _DataBase._StrSql = "Select * From Tb68"
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' A failed probe is read as a missing Tb68.
        If _Result = False Then
            ' The fresh table has a key, four numeric(18,0) columns and three nvarchar(4000)
            ' columns; only the last numeric column omits null.
            _DataBase._StrSql = " create Table Tb68 ( "
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _DataBase._StrSql &= "Col737 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    _DataBase._StrSql &= "Col737 bigint identity(1,1) primary key,"
            End Select
            _DataBase._StrSql &= "Col739 numeric(18,0) null,"
            _DataBase._StrSql &= "Col736 numeric(18,0) null,"
            _DataBase._StrSql &= "Col741 numeric(18,0) null,"
            _DataBase._StrSql &= "Col740 nvarchar(4000) null,"
            _DataBase._StrSql &= "Col742 nvarchar(4000) null,"
            _DataBase._StrSql &= "Col743 nvarchar(4000) null,"
            _DataBase._StrSql &= "Col738 numeric(18,0) ) "
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' The probe succeeded, so the loop starts with _Result True.
            _Count_Column = 0
            ' The loop stops at the first failed add or alter.
            While _Count_Column < _classTbIfReportData.Columns.Count And _Result = True
                _DataBase._StrSql = "Select " & ClsTbIfReportData._AddColumns(_classTbIfReportData.Columns(_Count_Column).ColumnName) & " From Tb68"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' A present column is altered; a missing one is added with "Add" or "Add Column"
                ' depending on the database type.
                _DataBase._StrSql = " Alter Table Tb68" & IIf(_Result = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbIfReportData._AddColumns(_classTbIfReportData.Columns(_Count_Column).ColumnName)
                Select Case _classTbIfReportData.Columns(_Count_Column).ColumnName
                    Case "Id_TbIfReport"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                _DataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "CodeIF"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "Id_TbTablesReport"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "CodeColumns"
                        _DataBase._StrSql &= " numeric(18,0) "
                    Case "TypeConnection_TbIfReport"
                        _DataBase._StrSql &= " numeric(18,0) "
                    ' The three text columns get nvarchar(4000) with no null clause, while the
                    ' create path marks them null.
                    Case "Values_TbIfReport"
                        _DataBase._StrSql &= " nvarchar(4000) "
                    Case "AfterParantez_TbIfReport"
                        _DataBase._StrSql &= " nvarchar(4000) "
                    Case "BeforeParantez_TbIfReport"
                        _DataBase._StrSql &= " nvarchar(4000) "
                End Select
                ' Non-key columns always run their statement. The key runs only when its probe
                ' failed, so _Result otherwise keeps the probe's True.
                If _classTbIfReportData.Columns(_Count_Column).ColumnName.ToLower <> "Id_TbIfReport".ToLower Then
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                Else
                    If _Result = False And _classTbIfReportData.Columns(_Count_Column).ColumnName.ToLower = "Id_TbIfReport".ToLower Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                End If
                ' The message refers to the report conditions' table and is shown once before the
                ' loop ends.
                If _Result = False Then
                    MsgBox("خطا در به روزرسانی شرایط گزارش")
                End If
                _Count_Column += 1
            End While
        End If
        ' Returns the create result or the last executed statement's result.
        Return _Result
    End Function
End Class
