' Brings two database tables into line with the columns of in-memory data classes, one function
' per table. Each function resolves its target database as the passed type, or
' ClsGlobal._Current_DataBase when None is passed. It probes the table with a query and, if that
' fails, creates it from a fixed column list. Otherwise it walks the data class's columns in
' order, probing each one and then altering it or adding it. On the first failed step it shows a
' message box and stops, and it returns that last result.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every step it ran succeeded. The DataTable-like _DT is used only for
    ''' its Columns collection, which drives the update branch.
    ''' </summary>
    Public Function _Alter_ClsTbHokmBazneshastegiConfirmed_FullItemData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Res As Boolean
        Dim _DT As New ClsTbHokmBazneshastegiConfirmed_FullItemData
        Dim _db As New ClsDataBase
        ' With FromTemp the table is dropped from the Local database first, so the probe below
        ' fails and the table is rebuilt from scratch. The drop's result is discarded, because the
        ' next assignment overwrites _Res.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _db._StrSql = "Drop Table Tb83"
            _Res = _db._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)
        End If
        _db._StrSql = "Select * From Tb83"
        ' The probe's success decides the path. When the select fails, the code treats Tb83 as
        ' absent and creates it; when it succeeds, the code upgrades it column by column.
        _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Res = False Then
            _db._StrSql = "Create Table Tb83("
            ' The identity key type depends on the database kind: numeric(18,0) for Network and
            ' Local_SqlExperss, Bigint for Local, Transfer, Send and FromTemp.
            Select Case IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase)
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _db._StrSql &= "Col1194 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                    _db._StrSql &= "Col1194 Bigint identity(1,1) primary key,"
            End Select
            _db._StrSql &= "Col1197 nvarchar(10) null,"
            _db._StrSql &= "Col1195 Numeric(18,0) null,"
            _db._StrSql &= "Col1204 nvarchar(4000) null,"
            _db._StrSql &= "Col1213 nvarchar(4000) null,"
            _db._StrSql &= "Col1214 nvarchar(4000) null,"
            _db._StrSql &= "Col1212 nvarchar(1000) null,"
            _db._StrSql &= "Col1211 nvarchar(10) null,"
            _db._StrSql &= "Col1202 numeric(18,0) null,"
            _db._StrSql &= "Col1203 numeric(18,0) null,"
            _db._StrSql &= "Col1196 numeric(18,0) null,"
            _db._StrSql &= "Col1200 numeric(18,0) null,"
            _db._StrSql &= "Col1199 numeric(18,0) null,"
            _db._StrSql &= "Col1201 numeric(18,0) null,"
            _db._StrSql &= "Col1205 numeric(18,0) null,"
            _db._StrSql &= "Col1207 numeric(18,0) null,"
            _db._StrSql &= "Col1209 numeric(18,0) null,"
            _db._StrSql &= "Col1208 numeric(2,0) null,"
            _db._StrSql &= "Col1206 numeric(18,0) null,"
            _db._StrSql &= "Col1198 numeric(18,0) null,"
            _db._StrSql &= "Col1215 numeric(18,0) null,"
            For I As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
                _db._StrSql &= ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & I) & " numeric(18,0) null,"
                _db._StrSql &= ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Code_" & I) & " numeric(18,0) null,"
                _db._StrSql &= ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Score_" & I) & " numeric(18,11) Null,"
            Next
            ' This column closes the parenthesis, so the loop above can end each of its fragments
            ' with a comma.
            _db._StrSql &= "Col1210 numeric(18,0) null   )"
            _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim I As Integer = 0
            ' Loops while the previous step succeeded, so the first failing probe-and-alter ends
            ' the walk.
            While I < _DT.Columns.Count And _Res = True
                ' Probes one column. Success means it exists, and the statement built next alters
                ' its type; failure means it must be added.
                _db._StrSql = "Select " & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns(_DT.Columns.Item(I).ColumnName) & " From Tb83"
                _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' The add keyword tests the passed argument rather than the resolved database.
                ' With None, it therefore uses " Add Column " whatever the current database kind
                ' is.
                _db._StrSql = " Alter Table Tb83" & IIf(_Res = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns(_DT.Columns.Item(I).ColumnName)
                ' Maps each known column name to its SQL type. Names not listed fall to substring
                ' checks below.
                Select Case _DT.Columns.Item(I).ColumnName
                    Case "DtEjra"
                        _db._StrSql &= " nvarchar(10) null "
                    Case "Post", "Madrak", "ReshteMadrak"
                        _db._StrSql &= " nvarchar(4000) null "
                    Case "NoSodor"
                        _db._StrSql &= " nvarchar(1000) null "
                    Case "DtSodor"
                        _db._StrSql &= " nvarchar(100) null "
                    Case "RotbehShoghli"
                        _db._StrSql &= " numeric(18,0) null "
                    Case "Tabaghe", "StatusTaahol"
                        _db._StrSql &= " numeric(18,0) null "
                    Case "GradeRotbe", "Course"
                        _db._StrSql &= " numeric(18,0) null "
                    Case "DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem"
                        _db._StrSql &= " numeric(18,0) null "
                    Case "Serial"
                        _db._StrSql &= " numeric(18,0) null "
                    Case "ID_TbPrs"
                        _db._StrSql &= " Numeric(18,0) null "
                    Case "Raste", "TypeEstekhdam", "TypeIsargari", "RotbeHerfei", "ChildNo", "EventCode", "Rank", "EventCode"
                        _db._StrSql &= " Numeric(18,0) null "
                    Case "ID_TbHokmBazneshastegiConfirmed_FullItem"
                        Select Case IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase)
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                                _db._StrSql &= " Bigint identity(1,1) primary key "
                        End Select
                    Case Else
                        ' The order of the checks matters because a name can match several
                        ' patterns. Score is tested before Fi and Code, so "Score_3" gets
                        ' numeric(18,11), "Fi_3" gets numeric(18,0), and "Code_3" falls through to
                        ' the last test.
                        If _DT.Columns.Item(I).ColumnName.Contains("Score") Then
                            _db._StrSql &= " numeric(18,11) NULL "
                        ElseIf _DT.Columns.Item(I).ColumnName.Contains("Fi") Then
                            _db._StrSql &= " numeric(18,0) null "
                        ElseIf _DT.Columns.Item(I).ColumnName.Contains("Code") Then
                            _db._StrSql &= " numeric(18,0) null "
                        End If
                End Select
                ' The key column is sent only when its probe failed, which adds it. An existing
                ' identity key is never altered, and _Res keeps the probe's True so the loop
                ' continues.
                If _DT.Columns(I).ColumnName.ToLower <> "ID_TbHokmBazneshastegiConfirmed_FullItem".ToLower Then
                    _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf _Res = False And _DT.Columns(I).ColumnName.ToLower = "ID_TbHokmBazneshastegiConfirmed_FullItem".ToLower Then
                    _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                ' A failure here also ends the loop through the While condition, so at most one
                ' message is shown per call.
                If _Res = False Then MsgBox("خطا در به روزرسانی احکام پردازش شده")
                I += 1
            End While
        End If
        Return _Res
    End Function

    ''' <summary>
    ''' Does the same create-or-upgrade work for Tb63, driven by ClsTbItemHokmBazneshastegiTempData.
    ''' Unlike the first function, its altered types carry no explicit null clause.
    ''' </summary>
    Public Function _Alter_ClsTbItemHokmBazneshastegiTempData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Res As Boolean
        Dim _DT As New ClsTbItemHokmBazneshastegiTempData
        Dim _db As New ClsDataBase
        ' As above, FromTemp drops Tb63 in the Local database so the probe fails and the create
        ' branch rebuilds it.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _db._StrSql = "Drop Table Tb63"
            _Res = _db._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)
        End If
        _db._StrSql = "Select * From Tb63"
        _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Res = False Then
            _db._StrSql = " create Table Tb63 ( "
            ' Key type by database kind: numeric(18,0) for Network and Local_SqlExperss, bigint
            ' for Local, Transfer, Send and FromTemp.
            Select Case IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase)
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _db._StrSql &= "Col705 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                    _db._StrSql &= "Col705 bigint identity(1,1) primary key,"
            End Select
            _db._StrSql &= "Col696 nvarchar(100) null,"
            _db._StrSql &= "Col697 nvarchar(100) null,"
            _db._StrSql &= "Col698 nvarchar(100) null,"
            _db._StrSql &= "Col699 nvarchar(100) null,"
            _db._StrSql &= "Col704 nvarchar(100) null,"
            _db._StrSql &= "Col701 nvarchar(4000) null,"
            _db._StrSql &= "Col72 nvarchar(100) null,"
            _db._StrSql &= "Col700  numeric(18,2) null,"
            _db._StrSql &= "Col706 nvarchar(100) null,"
            _db._StrSql &= "Col832 numeric(18,0) null,"
            _db._StrSql &= "Col806 numeric(18,0) null,"
            _db._StrSql &= "Col807 numeric(18,0) null,"
            _db._StrSql &= "Col808 numeric(18,0) null,"
            ' The last column ends the statement, so every earlier fragment carries a trailing
            ' comma.
            _db._StrSql &= "Col703 nvarchar(100) ) "
            _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim I As Integer = 0
            ' The walk stops at the first failed probe-and-alter, leaving the remaining columns
            ' untouched.
            While I < _DT.Columns.Count And _Res = True
                _db._StrSql = "Select " & ClsTbItemHokmBazneshastegiTempData._AddColumns(_DT.Columns.Item(I).ColumnName) & " From Tb63"
                _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Builds "alter Column" when the probe succeeded; otherwise it builds " Add " or "
                ' Add Column " based on the passed argument, exactly as in the first function.
                _db._StrSql = " Alter Table Tb63" & IIf(_Res = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbItemHokmBazneshastegiTempData._AddColumns(_DT.Columns.Item(I).ColumnName)
                Select Case _DT.Columns.Item(I).ColumnName
                    ' Every name here becomes nvarchar(100). Post gets nvarchar(4000), and Score
                    ' gets numeric(18,2), matching the Col700 definition in the create branch.
                    Case "Code", "CodePardakht", "Dt", "Fi", "RotbeShoghli", "Tabaghe", "Serial"
                        _db._StrSql &= " nvarchar(100) "
                    Case "Post"
                        _db._StrSql &= " nvarchar(4000) "
                    Case "ID_TbItemHokmBazneshastegiTemp"
                        ' In this key mapping only Local, Transfer and FromTemp map to bigint.
                        Select Case IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase)
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.FromTemp
                                _db._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "ID_TbPrs", "Raste_TbItemHokmBazneshastegiTemp", "TypeEstekhdam_TbItemHokmBazneshastegiTemp", "TypeIsar_TbItemHokmBazneshastegiTemp", "RotbeHerfei_TbItemHokmBazneshastegiTemp"
                        _db._StrSql &= " numeric(18,0) "
                    Case "Score"
                        _db._StrSql &= " numeric(18,2) "
                End Select
                ' The key column is executed only to add it after a failed probe. If it exists, it
                ' is skipped and the loop proceeds.
                If _DT.Columns.Item(I).ColumnName.ToLower <> "ID_TbItemHokmBazneshastegiTemp".ToLower Then
                    _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf _Res = False And _DT.Columns.Item(I).ColumnName.ToLower = "ID_TbItemHokmBazneshastegiTemp".ToLower Then
                    _Res = _db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                ' The message shown on failure differs from the first function's, so the two
                ' tables' errors can be told apart.
                If _Res = False Then MsgBox("خطا در به روزرسانی مبالغ احکام دریافتی")
                I += 1
            End While
        End If
        ' Holds the result of the last statement executed: the create, the final alter, or the
        ' first failure.
        Return _Res
    End Function

End Class
