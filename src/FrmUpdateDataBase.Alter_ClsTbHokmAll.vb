' Ensures that two tables, Tb59 and Tb60, exist in the chosen database and carry the expected
' columns. Each function first probes its table with a SELECT. If the probe fails, it builds and
' runs one CREATE TABLE statement. If the table is there, it walks the columns of a
' table-definition object: it probes each column, then issues ALTER COLUMN when the column is
' present, or ADD / ADD COLUMN when it is absent, with a fixed type per column. The walk stops at
' the first failed statement after showing a message box, and the Boolean result reports whether
' the last executed statement succeeded.
Partial Public Class FrmUpdateDataBase
    Inherits Form

    Function _Alter_ClsTbHokmAllData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Var_Exist As Boolean
        Dim _clsDataBase As New ClsDataBase
        Dim _clsTable As New ClsTbHokmAllData
        _Var_Exist = True
        ' After this substitution the type is None only when _Current_DataBase is None, so every
        ' IIf below passes _ExecuteDatabase this same value.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        'جدول  
        _clsDataBase._StrSql = "Select * From Tb59"
        ' A successful SELECT * is taken as proof that Tb59 exists; a failure sends control to the
        ' CREATE branch, and a success sends it to the column-by-column update.
        _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If Not _Var_Exist Then
            'ایجاد جدول
            _clsDataBase._StrSql = " create Table Tb59 ( "
            ' The identity key type depends on the database kind: numeric(18,0) for Network and
            ' Local_SqlExperss, bigint for Local and Transfer. For any other kind, no key column
            ' text is appended.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network
                    _clsDataBase._StrSql &= "Col658 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local_SqlExperss
                    _clsDataBase._StrSql &= "Col658 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local
                    _clsDataBase._StrSql &= "Col658 bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Transfer
                    _clsDataBase._StrSql &= "Col658 bigint identity(1,1) primary key,"
            End Select

            ' The remaining columns are nullable nvarchar(100), except Col666, which is
            ' nvarchar(4000). Each fragment ends with a comma, so the order only matters for the
            ' final one.
            _clsDataBase._StrSql &= "Col628 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col629 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col630 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col631 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col632 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col633 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col634 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col635 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col636 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col637 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col638 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col639 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col640 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col641 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col642 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col643 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col644 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col645 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col646 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col647 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col648 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col649 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col650 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col651 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col652 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col653 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col654 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col655 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col656 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col657 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col666 nvarchar(4000) null,"
            _clsDataBase._StrSql &= "Col667 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col669 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col670 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col671 nvarchar(100) null,"
            ' Col659 is the last fragment: it has no comma, omits the null clause, and closes the
            ' column list.
            _clsDataBase._StrSql &= "Col659 nvarchar(100) ) "

            ' In the create path, the outcome of CREATE TABLE becomes the return value directly,
            ' and no per-column pass follows it.
            _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' _Var_Exist is True on entry here, so the loop starts. Each iteration overwrites it,
            ' and a False value ends the loop after the current column.
            Dim i As Integer = 0
            While i < _clsTable.Columns.Count And _Var_Exist
                ' Selecting just this column serves as an existence test: success means the column
                ' is present, and failure means it must be added.
                _clsDataBase._StrSql = "Select " & ClsTbHokmAllData._AddColumns(_clsTable.Columns(i).ColumnName) & " From Tb59"
                _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' The probe result picks the verb. For example, if "Post" is missing on Network,
                ' the statement starts " Alter Table Tb59 Add " followed by the name from
                ' _AddColumns, whereas Local or Transfer get " Add Column ". If the column exists,
                ' " alter Column " is used instead. The type text is appended next.
                _clsDataBase._StrSql = " Alter Table Tb59" & IIf(_Var_Exist, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHokmAllData._AddColumns(_clsTable.Columns(i).ColumnName)
                ' Only the names listed here receive a type suffix; a column name not listed
                ' leaves the statement with no type.
                Select Case _clsTable.Columns(i).ColumnName
                    ' The key column reuses the same per-kind identity definitions as the CREATE
                    ' branch.
                    Case "ID_TbHokmAll"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network
                                _clsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local_SqlExperss
                                _clsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local
                                _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Transfer
                                _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "Post"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Sal"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Mah"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Roz"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "DtShoro"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Tabaghe"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Goroh"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Paye"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Madrak"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Reshte_Madrak"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Ostan_Sodor"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Shahrestan_Sodor"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Bakhsh_Sodor"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Dehestan_Sodor"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Ostan_Khedmat"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Shahrestan_Khedmat"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Bakhsh_Khedmat"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Dehestan_Khedmat"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "VahedSazmani"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "RadifEstekdam"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "DtEjra"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "DtSodor"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Sn"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "DtGozinesh"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "SnGozinesh"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "NameMasol"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "FamilyMasol"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "PostMasol"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "ReshtehShoghli"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Rasteh"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    ' Sharh is widened to nvarchar(4000) and, unlike every other column here,
                    ' carries no null clause.
                    Case "Sharh"
                        _clsDataBase._StrSql &= " nvarchar(4000) "
                    Case "TypeHokm"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "ID_TbPrs"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "TypeGhanon"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Taahol"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "Olad"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                End Select
                ' The lowercase comparison matches the key column regardless of case. Every
                ' non-key column is always executed, whether it is being added or altered.
                If (_clsTable.Columns(i).ColumnName.ToLower() <> "ID_TbHokmAll".ToLower()) Then
                    ' This result replaces the probe result, so a failed ALTER or ADD stops the
                    ' loop.
                    _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf (Not (_Var_Exist) And _clsTable.Columns(i).ColumnName.ToLower() = "ID_TbHokmAll".ToLower()) Then
                    ' The key column is executed only when its probe failed, meaning it is added.
                    ' An existing key is never altered, and _Var_Exist keeps the successful probe
                    ' value.
                    _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                ' On failure the message appears once, and the loop condition then ends the walk,
                ' leaving any later columns untouched.
                If (Not (_Var_Exist)) Then
                    MsgBox("خطا در به روزرسانی همه احکام")
                End If
                i += 1
            End While
        End If
        ' True means the last statement run (the create, or the final column's probe or change)
        ' succeeded.
        Return _Var_Exist
    End Function

    ''' <summary>
    ''' Same procedure as the Tb59 function, applied to Tb60 and the column list of
    ''' ClsTbHokmAllItemData.
    ''' </summary>
    Function _Alter_ClsTbHokmAllItemData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Var_Exist As Boolean
        Dim _clsDataBase As ClsDataBase
        Dim _clsTable As New ClsTbHokmAllItemData
        _clsDataBase = New ClsDataBase
        ' As in the first function, after this line every IIf below resolves to this same value.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        'جدول  
        _clsDataBase._StrSql = "Select * From Tb60"
        ' A successful SELECT * on Tb60 routes to the per-column update, and a failure routes to
        ' CREATE TABLE.
        _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If Not _Var_Exist Then
            'ایجاد جدول
            _clsDataBase._StrSql = " create Table Tb60 ( "

            ' The key column type follows the same four-way choice as Tb59; other kinds get no key
            ' column.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network
                    _clsDataBase._StrSql &= "Col665 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local_SqlExperss
                    _clsDataBase._StrSql &= "Col665 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local
                    _clsDataBase._StrSql &= "Col665 bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Transfer
                    _clsDataBase._StrSql &= "Col665 bigint identity(1,1) primary key,"
            End Select

            _clsDataBase._StrSql &= "Col660 nvarchar(100) null,"
            _clsDataBase._StrSql &= "Col668 nvarchar(4000) null,"
            _clsDataBase._StrSql &= "Col662 nvarchar(100) null,"
            ' Col664 is the only non-key numeric column, numeric(18,0); it is also the last column
            ' and closes the list.
            _clsDataBase._StrSql &= "Col664 numeric(18,0) null   ) "
            ' The outcome of CREATE TABLE is returned without running the per-column pass.
            _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim i As Integer = 0
            ' _Var_Exist is True on entry, and the loop ends once any probe-driven statement
            ' fails.
            While i < _clsTable.Columns.Count And _Var_Exist
                _clsDataBase._StrSql = "Select " & ClsTbHokmAllItemData._AddColumns(_clsTable.Columns(i).ColumnName) & " From Tb60"
                _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' The verb is " alter Column " if the single-column probe succeeded. Otherwise it
                ' is " Add " for Network or Local_SqlExperss, and " Add Column " for the other
                ' kinds.
                _clsDataBase._StrSql = " Alter Table Tb60" & IIf(_Var_Exist, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHokmAllItemData._AddColumns(_clsTable.Columns(i).ColumnName)
                Select Case _clsTable.Columns(i).ColumnName
                    Case "ID_TbHokmAllItem"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network
                                _clsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local_SqlExperss
                                _clsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local
                                _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Transfer
                                _clsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "CodePardakht"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    Case "SharhPardakht"
                        _clsDataBase._StrSql &= " nvarchar(4000) null "
                    Case "FiNew"
                        _clsDataBase._StrSql &= " nvarchar(100) null "
                    ' Id_TbHokmAll gets numeric(18,0) here, while the Tb59 key is numeric(18,0)
                    ' only on Network and Local_SqlExperss, and bigint on the other two kinds.
                    Case "Id_TbHokmAll"
                        _clsDataBase._StrSql &= " numeric(18,0) null "
                End Select
                ' Non-key columns are always executed. The key column is run only when its probe
                ' failed, so an existing key is left as it is.
                If (_clsTable.Columns(i).ColumnName.ToLower() <> "ID_TbHokmAllItem".ToLower()) Then
                    _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf (Not (_Var_Exist) And _clsTable.Columns(i).ColumnName.ToLower() = "ID_TbHokmAllItem".ToLower()) Then
                    _Var_Exist = _clsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                ' The message shows once, and the loop then stops because _Var_Exist is False.
                If (Not (_Var_Exist)) Then
                    MsgBox("خطا در به روزرسانی مبالغ همه احکام ")
                End If
                i += 1
            End While
        End If
        ' The result reflects only the last statement executed, not a summary of every column.
        Return _Var_Exist
    End Function
End Class
