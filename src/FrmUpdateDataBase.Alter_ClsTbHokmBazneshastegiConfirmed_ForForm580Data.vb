' Creates or brings up to date table Tb62 in the chosen database so its columns match the schema
' held by ClsTbHokmBazneshastegiConfirmed_ForForm580Data. A probe query decides the path. If
' selecting from Tb62 fails, the whole table is created from a fixed column list. Otherwise each
' schema column is probed in turn, then altered if present or added if absent. All SQL goes
' through one ClsDataBase instance whose _StrSql is set just before each _ExecuteDatabase call,
' and the target database is the argument when given, else ClsGlobal._Current_DataBase.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the outcome of the last statement run: True when the table was created or every
    ''' column was probed and altered or added, False as soon as one step fails. _strPath is passed
    ''' unchanged to every call.
    ''' </summary>
    Public Function _Alter_ClsTbHokmBazneshastegiConfirmed_ForForm580Data(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Only its Columns collection is used, as the list of columns the table should have in the
        ' update path.
        Dim _TbSchema As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data
        Dim _Class As New ClsDataBase
        Dim _Result As Boolean
        Dim i As Integer

        ' FromTemp rebuilds the table from scratch. The drop is sent to the Local database, and
        ' its result is overwritten by the probe below, so a drop that fails, for instance because
        ' Tb62 does not exist, does not stop the method.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _Class._StrSql = "Drop Table Tb62"
            _Result = _Class._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)
        End If

        ' This probe only tests whether Tb62 exists. A failure is taken as a missing table, and
        ' success sends control to the per-column update instead.
        _Class._StrSql = "Select * From Tb62"
        ' None means use ClsGlobal._Current_DataBase; the same choice is repeated at every call
        ' below.
        _Result = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If Not _Result Then
            _Class._StrSql = "Create Table Tb62("
            ' The key column type depends on the engine: numeric(18,0) for Network and
            ' Local_SqlExperss, Bigint for the others listed. A database type not listed here gets
            ' no key clause, so the statement starts directly with Col687.
            Select Case CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase)
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _Class._StrSql &= "Col694 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                    _Class._StrSql &= "Col694 Bigint identity(1,1) primary key,"
            End Select
            ' Columns here use the stored names, not schema names, and this list is separate from
            ' the type cases in the loop below. A newly created table never enters that loop, so a
            ' new column needs an entry in both places.
            _Class._StrSql &= "Col687 Numeric(18,0) null,"
            _Class._StrSql &= "Col676 nvarchar(10) null,"
            _Class._StrSql &= "Col675 nvarchar(10) null,"
            _Class._StrSql &= "Col689 Numeric(18,0) null,"
            _Class._StrSql &= "Col688 Numeric(18,0) null,"
            _Class._StrSql &= "Col674 Numeric(18,0) null,"
            _Class._StrSql &= "Col685 Numeric(18,0) null,"
            _Class._StrSql &= "Col686 Numeric(18,0) null,"
            _Class._StrSql &= "Col682 Numeric(18,0) null,"
            _Class._StrSql &= "Col677 Numeric(18,0) null,"
            _Class._StrSql &= "Col680 nvarchar(4000) null,"
            _Class._StrSql &= "Col1075 nvarchar(4000) null,"
            _Class._StrSql &= "Col1076 nvarchar(4000) null,"
            _Class._StrSql &= "Col1072 nvarchar(1000) null,"
            _Class._StrSql &= "Col1071 nvarchar(10) null,"
            _Class._StrSql &= "Col679 numeric(18,0) null,"
            _Class._StrSql &= "Col2139 numeric(18,0) null,"
            _Class._StrSql &= "Col691 numeric(18,0) null,"
            _Class._StrSql &= "Col692 numeric(18,0) null,"
            _Class._StrSql &= "Col683 numeric(18,0) null,"
            _Class._StrSql &= "Col681 numeric(18,0) null,"
            _Class._StrSql &= "Col678 numeric(18,0) null,"
            _Class._StrSql &= "Col690 numeric(18,0) null,"
            _Class._StrSql &= "Col684 numeric(18,0) null,"
            _Class._StrSql &= "Col1077 numeric(18,0) null,"
            _Class._StrSql &= "Col1186 numeric(18,0) null,"
            _Class._StrSql &= "Col1187 numeric(18,0) null,"
            _Class._StrSql &= "Col1188 numeric(18,0) null,"
            _Class._StrSql &= "Col693 numeric(18,0) null,"
            ' Scale sets the decimals kept: numeric(18,5) stores values such as 12.34567, with 13
            ' digits left for the integer part.
            _Class._StrSql &= "Col934 numeric(18,5) Null,"
            _Class._StrSql &= "Col695 numeric(18,0) null,"
            _Class._StrSql &= "Col707 numeric(18,0) null,"
            _Class._StrSql &= "Col708 numeric(18,0) null,"
            _Class._StrSql &= "Col709 numeric(18,0) null,"
            _Class._StrSql &= "Col710 numeric(18,0) null,"
            _Class._StrSql &= "Col809 numeric(18,0) null,"
            _Class._StrSql &= "Col810 numeric(18,0) null,"
            _Class._StrSql &= "Col811 numeric(18,0) null,"
            _Class._StrSql &= "Col831 numeric(18,0) null,"
            _Class._StrSql &= "Col896 numeric(18,0) null,"
            _Class._StrSql &= "Col897 numeric(18,0) null,"
            _Class._StrSql &= "Col898 numeric(18,0) null,"
            _Class._StrSql &= "Col899 numeric(18,0) null,"
            _Class._StrSql &= "Col943 numeric(18,0) null,"
            _Class._StrSql &= "Col944 numeric(18,0) null,"
            _Class._StrSql &= "Col946 numeric(18,0) null,"
            _Class._StrSql &= "Col945 numeric(18,0) null,"
            _Class._StrSql &= "Col959 numeric(18,0) null,"
            _Class._StrSql &= "Col960 numeric(18,0) null,"
            _Class._StrSql &= "Col961 numeric(18,0) null,"
            _Class._StrSql &= "Col2000 numeric(18,0) null,"
            ' numeric(18,11) keeps 11 decimals and only 7 integer digits, so values of 10,000,000
            ' or more do not fit.
            _Class._StrSql &= "Col942 numeric(18,11) Null,"
            _Class._StrSql &= "Col901 numeric(18,11) Null,"
            _Class._StrSql &= "Col947 numeric(18,3) Null,"
            _Class._StrSql &= "Col948 numeric(18,3) Null,"
            _Class._StrSql &= "Col949 numeric(18,3) Null,"
            _Class._StrSql &= "Col950 numeric(18,3) Null,"
            _Class._StrSql &= "Col951 numeric(18,3) Null,"
            _Class._StrSql &= "Col952 numeric(18,3) Null,"
            _Class._StrSql &= "Col953 numeric(18,3) Null,"
            _Class._StrSql &= "Col2001 numeric(18,3) Null,"
            _Class._StrSql &= "Col954 numeric(18,3) Null,"
            _Class._StrSql &= "Col955 numeric(18,3) Null,"
            _Class._StrSql &= "Col956 numeric(18,3) Null,"
            _Class._StrSql &= "Col957 numeric(18,3) Null,"
            _Class._StrSql &= "Col958 numeric(18,3) Null,"
            _Class._StrSql &= "Col1054 numeric(18,3) Null,"
            _Class._StrSql &= "Col2239 numeric(18,3) Null,"
            _Class._StrSql &= "Col2241 numeric(18,3) Null,"
            _Class._StrSql &= "Col2243 numeric(18,3) Null,"
            ' numeric(2,0) holds whole numbers from -99 to 99.
            _Class._StrSql &= "Col1052 numeric(2,0) null,"
            _Class._StrSql &= "Col1053 numeric(18,0) null,"
            _Class._StrSql &= "Col2238 numeric(18,0) null,"
            _Class._StrSql &= "Col2240 numeric(18,0) null,"
            _Class._StrSql &= "Col2242 numeric(18,0) null,"
            _Class._StrSql &= "Col1056 numeric(18,0) null,"
            _Class._StrSql &= "Col1057 numeric(18,5) Null,"
            _Class._StrSql &= "Col964 numeric(18,0) null,"
            _Class._StrSql &= "Col834 numeric(18,0) null,"
            _Class._StrSql &= "Col1062 numeric(18,0) null,"
            ' The last column ends with the closing parenthesis instead of a comma.
            _Class._StrSql &= "Col1067 numeric(18,0) null   )"
            ' The create result becomes the return value; the column loop does not run after a
            ' create.
            _Result = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            i = 0
            ' _Result is True here from the table probe. The loop stops at the first failed
            ' statement, leaving the remaining columns untouched and False as the return value.
            While i < _TbSchema.Columns.Count And _Result
                ' Probing one column tells whether it already exists, and its result selects alter
                ' or add in the next statement. _ColumnName gives the name used in SQL for the
                ' schema column name.
                _Class._StrSql = "Select " & ClsTbHokmBazneshastegiConfirmed_ForForm580Data._ColumnName(_TbSchema.Columns(i).ColumnName) & " From Tb62"
                _Result = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Example: an existing DtEnd column gives " Alter Table Tb62 alter Column " plus
                ' its name and " nvarchar(10) null ", while a missing one on Network gives " Add "
                ' instead. The Add form is chosen from the argument as passed, so None picks " Add
                ' Column " whatever the current database is.
                _Class._StrSql = " Alter Table Tb62" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbHokmBazneshastegiConfirmed_ForForm580Data._ColumnName(_TbSchema.Columns(i).ColumnName)
                ' Cases are matched on the schema name exactly, case included. The appended type
                ' should agree with the create list above so both paths give the same table.
                Select Case _TbSchema.Columns(i).ColumnName
                    Case "Fi_Barjestegi"
                        _Class._StrSql &= " Numeric(18,0) null "
                    Case "DtEnd"
                        _Class._StrSql &= " nvarchar(10) null "
                    Case "Dtstart"
                        _Class._StrSql &= " nvarchar(10) null "
                    Case "Fi_FogholadeSakhtiKar"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_FogholadeShoghl"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_FogholadeIsargari"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_KhGang"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_FogholadeModiriat"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Per"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Post", "Madrak", "ReshteMadrak"
                        _Class._StrSql &= " nvarchar(4000) null "
                    Case "NoSodor"
                        _Class._StrSql &= " nvarchar(1000) null "
                    Case "DtSodor"
                        _Class._StrSql &= " nvarchar(100) null "
                    Case "RotbehShoghli", "PerfectTalent"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_FogholadeIsargari51"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_MabeoTefavoteT2BandZM87Isaragran"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_Shaghel"
                        _Class._StrSql &= " numeric(18,3) NULL "
                    Case "Fi_Shoghl"
                        _Class._StrSql &= " numeric(18,3) NULL "
                    Case "Tabaghe"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_Tadil"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_TafavotTatbigh"
                        _Class._StrSql &= " numeric(18,0) null "
                    ' The four yearly columns share one type and differ only in the year suffix.
                    Case "TafavotTatbigh_J_1_B_Alef_T_12_1402", "TafavotTatbigh_J_1_B_Alef_T_12_1401", "TafavotTatbigh_J_1_B_Alef_T_12_1400", "TafavotTatbigh_J_1_B_Alef_T_12_1399"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Fi_Vige", "Fi_TafavotTatbighHedeaghlAfzayesh", "Fi_TafavotTatbighIsargaran", "Fi_TafavotTatbighModiriat", "Fi_AfzayeshJezeBBand11", "Fi_Aelemandi", "Fi_Olad", "Fi_BadiAbohava", "Fi_ToseaYafteh", "GradeRotbe", "Course", "Fi_TafavotTatbigh_Maghamat", "Fi_Tarmim", "Fi_FogholadeTakhassosi", "Fi_FogholadeKhas", "Fi_FogholadeMashaghelKhadamati", "Fi_FogholadeRotbeBandi", "DtTimeModified"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Score_Tadil", "Score_TafavotBandYe98"
                        _Class._StrSql &= " numeric(18,11) NULL "
                    Case "Score_Shoghl", "Score_Shoghl_Herfei", "Score_Shaghel", "Score_FogholadeModiriat", "Score_Shaghel", "Score_FogholadeIsargari", "Score_FogholadeShoghl", "Score_FogholadeSakhtiKar", "Score_KhGang", "Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", "Score_FogholAdeNeshanhaiDolai", "Score_Aelemandi", "Score_Olad", "Score_Tarmim", "Score_FogholadeTakhassosi", "Score_FogholadeKhas", "Score_FogholadeMashaghelKhadamati", "Score_FogholadeHemayatGhazai"
                        _Class._StrSql &= " numeric(18,3) NULL "
                    Case "Serial"
                        _Class._StrSql &= " numeric(18,0) null "
                    Case "Score_Vige", "Score_FogholadeRotbeBandi"
                        _Class._StrSql &= " numeric(18,5) NULL "
                    Case "ID_TbPrs"
                        _Class._StrSql &= " Numeric(18,0) null "
                    Case "Raste_TbItemHokmBazneshastegiConfirmed", "TypeEstekhdam_TbItemHokmBazneshastegiConfirmed", "TypeIsar_TbItemHokmBazneshastegiConfirmed", "RotbeHerfei", "Fi_Shoghl_Herfei", "Fi_FogholAdeNeshanhaiDolai", "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", "Fi_HadeaghlDaryafti", "Fi_TafavotBandYe98", "Fi_FogholadeHemayatGhazai", "ChildNo", "EventCode"
                        _Class._StrSql &= " Numeric(18,0) null "
                    Case "Rank"
                        _Class._StrSql &= " Numeric(18,0) null "
                    Case "EventCode"
                        _Class._StrSql &= " Numeric(18,0) null "
                    ' The key column gets the same engine-dependent identity type as in the create
                    ' statement.
                    Case "ID_TbHokmBazneshastegiConfirmed_ForForm580"
                        Select Case CType(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), ClsGlobal._TypeDataBase)
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _Class._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                                _Class._StrSql &= " Bigint identity(1,1) primary key "
                        End Select
                End Select
                ' The key column is only run when the probe found it missing, so an existing
                ' identity key is never altered. In that case _Result stays True from the probe
                ' and the loop goes on.
                If Not _TbSchema.Columns(i).ColumnName.ToLower = "ID_TbHokmBazneshastegiConfirmed_ForForm580".ToLower Then
                    _Result = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf Not _Result And _TbSchema.Columns(i).ColumnName.ToLower = "ID_TbHokmBazneshastegiConfirmed_ForForm580".ToLower Then
                    _Result = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                ' The message box appears once, for the column that failed, since the loop then
                ' ends.
                If Not _Result Then
                    MsgBox("خطا در به روزرسانی احکام پردازش شده")
                End If
                i += 1
            End While
        End If
        ' In the create path this is the create result; in the update path it is True only if
        ' every column passed.
        Return _Result
    End Function

End Class
