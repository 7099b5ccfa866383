' Brings table Tb78 up to the column layout of ClsTbInputRowHokm_ForForm580Data, either by
' creating it in one statement or by altering it column by column. The target database type is the
' argument, or _Current_DataBase when None is passed. Every statement goes through one
' ClsDataBase: _StrSql is set, then _ExecuteDatabase runs it, and its Boolean result is read as
' whether the statement worked. A table that still has a column literally named
' ID_TbInputRowHokm_ForForm580 is dropped first, so it is rebuilt through the create branch.
' Option Strict Off lets the Object returned by IIf be passed as a database type and used in
' Select Case.
Option Strict Off
Option Explicit On

Imports misarel.ClsGlobal


Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form
   
   
    ''' <summary>
    ''' Returns True when the create statement, or every statement run by the alter loop, succeeded.
    ''' Returns False as soon as one statement fails. With both arguments at their defaults, the
    ''' current database type and an empty path are passed on.
    ''' </summary>
    Public Function _Alter_ClsTbInputRowHokm_ForForm580(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Holds the outcome of the latest executed statement. Each step overwrites it, and its
        ' final value goes back to the caller.
        Dim _Res As Boolean
        ' Serves only as a column list: its Columns collection drives the alter loop in index
        ' order.
        Dim _Cls As New ClsTbInputRowHokm_ForForm580Data
        Dim _ClsDataBase As New ClsDataBase
        ' For FromTemp, Tb78 is first dropped through the Local type. This result is overwritten
        ' by the next call, so a missing table does not stop the method.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _ClsDataBase._StrSql = "Drop Table Tb78"
            _Res = _ClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)
        End If
        ' Probes for the old layout. The logical ID name is used literally here, not through
        ' _AddColumns, so success means the table still carries that exact column name.
        _ClsDataBase._StrSql = "Select ID_TbInputRowHokm_ForForm580 From Tb78"
        _Res = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' The drop's own result is not kept; the Select * probe that follows decides the next
        ' branch.
        If _Res = True Then
            _ClsDataBase._StrSql = "Drop Table Tb78"
            _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' A False result is taken to mean Tb78 does not exist and leads to the create branch. True
        ' leads to the per-column alter loop.
        _ClsDataBase._StrSql = "Select * From Tb78"
        _Res = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Dim i As Integer
        If _Res = False Then
            _ClsDataBase._StrSql = " create Table Tb78 ( "
            ' Only the key column's type depends on the database type. Network and
            ' Local_SqlExperss get numeric(18,0), while Send, Transfer, Local and FromTemp get
            ' bigint, both as identity(1,1) primary keys.
            Select Case IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _ClsDataBase._StrSql &= "Col1105 numeric(18,0) identity(1,1) primary key "
                Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.FromTemp
                    _ClsDataBase._StrSql &= "Col1105 bigint identity(1,1) primary key "
            End Select
            ' Every column after the key is nullable, and the create statement uses the physical
            ' ColNNNN names rather than the data class's logical names.
            _ClsDataBase._StrSql &= ",Col1106 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1107 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1108 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1109 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1110 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1111 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1112 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1113 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col2138 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1114 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1115 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1170 nvarchar(1000) null "

            _ClsDataBase._StrSql &= ",Col1169 nvarchar(10) null "
            _ClsDataBase._StrSql &= ",Col1171 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1172 nvarchar(4000) null "


            _ClsDataBase._StrSql &= ",Col1116 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1117 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1118 nvarchar(4000) null "
            _ClsDataBase._StrSql &= ",Col1119 nvarchar(4000) null "
            ' numeric(18,3) keeps three decimal places, so a value such as 12.345 is stored
            ' exactly.
            _ClsDataBase._StrSql &= ",Col1120 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1121 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1122 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1123 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1124 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1125 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1126 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1127 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1128 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1129 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1130 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1131 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1132 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1133 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1134 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1135 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1136 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1137 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1138 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1139 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1140 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1141 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1142 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1143 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1144 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1145 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1146 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1147 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1148 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1149 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1150 numeric(18,0) null "

            _ClsDataBase._StrSql &= ",Col1151 numeric(18,0) null "
            ' numeric(18,11) keeps eleven decimal places within 18 digits, leaving at most seven
            ' digits before the point.
            _ClsDataBase._StrSql &= ",Col1152 numeric(18,11) NULL "
            _ClsDataBase._StrSql &= ",Col1153 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1154 numeric(18,11) NULL "
            _ClsDataBase._StrSql &= ",Col1155 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1156 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1157 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1158 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1159 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1160 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col2244 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col2245 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col2246 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col2247 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col2248 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col2249 numeric(18,0) null "




            _ClsDataBase._StrSql &= ",Col1161 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1162 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1164 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1163 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1165 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1166 numeric(18,3) NULL "
            _ClsDataBase._StrSql &= ",Col1167 numeric(18,0) null "
            _ClsDataBase._StrSql &= ",Col1168 numeric(18,0) null   ) "
            ' The table is created by this single statement. If it fails, _Res is False and,
            ' unlike in the alter loop, no message box is shown.
            _Res = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' In the alter branch, each pass probes one column, builds an ALTER statement for it
            ' and runs it.
            i = 0
            ' The loop ends after the last column or right after the first failing statement,
            ' because _Res is part of the condition.
            Do While i < _Cls.Columns.Count And _Res

                ' _AddColumns turns the data-class column name into the name used in Tb78. Whether
                ' this probe succeeds decides between altering and adding the column.
                _ClsDataBase._StrSql = "Select " & ClsTbInputRowHokm_ForForm580Data._AddColumns(_Cls.Columns(i).ColumnName) & " From Tb78"
                _Res = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                ' If the probe succeeded, the column is altered in place; otherwise it is added,
                ' using "Add" for Network and Local_SqlExperss and "Add Column" for the other
                ' types. Example: a missing column on a Local database yields "Alter Table Tb78
                ' Add Column" plus the mapped name, followed by the type appended below.
                _ClsDataBase._StrSql = " Alter Table Tb78" & IIf(_Res = True, " alter Column ", IIf(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase) = ClsGlobal._TypeDataBase.Network Or IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase) = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbInputRowHokm_ForForm580Data._AddColumns(_Cls.Columns(i).ColumnName)

                ' The appended type is chosen by the logical column name, not by the physical name
                ' returned from _AddColumns.
                Select Case _Cls.Columns(i).ColumnName
                    Case "ID_TbInputRowHokm_ForForm580"
                        Select Case IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase)
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.FromTemp
                                _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    ' These logical names become nvarchar(4000) null columns.
                    Case "Post", "Madrak", "ReshteMadrak", "TypeEstekhdam", "Raste", "TypeIsargari", "RotbehShoghli", "PerfectTalent", "RotbeHerfei", "Rank", "Course"
                        _ClsDataBase._StrSql &= " nvarchar(4000) null "


                    Case "NoSodor"
                        _ClsDataBase._StrSql &= " nvarchar(1000) null "

                    Case "DtSodor"
                        _ClsDataBase._StrSql &= " nvarchar(10) null "


                    ' DtEjra and DtTimeModified_TbInputRowHokm_ForForm580 are numeric(18,0) here,
                    ' while DtSodor above is nvarchar(10).
                    Case "ID_TbPrs", "Serial", "EventCode", "DtEjra", "Tabaghe", "GradeRotbe", "Fi_Shoghl", "Fi_Shoghl_Herfei", "Fi_FogholadeModiriat", "Fi_Shaghel", "Fi_TafavotTatbigh", "Fi_TafavotTatbighHedeaghlAfzayesh", "Fi_AfzayeshJezeBBand11", "Fi_TafavotTatbighIsargaran", "Fi_TafavotTatbighModiriat", "Fi_TafavotTatbigh_Maghamat", "Fi_TafavotTatbighKalanshahr", "Fi_ToseaYafteh", "Fi_BadiAbohava", "Fi_FogholadeIsargari", "Fi_MabeoTefavoteT2BandZM87Isaragran", "Fi_KhGang", "Fi_Aelemandi", "Fi_Olad", "Fi_FogholadeSakhtiKar", "Fi_Vige", "Fi_FogholadeShoghl", "Fi_FogholadeIsargari51", "Fi_TafavotBandYe98", "Fi_Tadil", "Fi_FogholAdeNeshanhaiDolai", "Fi_FogholadeRotbeBandi", "Fi_Tarmim", "Fi_FogholadeTakhassosi", "Fi_FogholadeKhas", "Fi_FogholadeMashaghelKhadamati", "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", "Fi_HadeaghlDaryafti", "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399", "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401", "Fi_TafavotTatbighSal90", "Fi_FogholadeHemayatGhazai", "DtTimeModified_TbInputRowHokm_ForForm580"
                        _ClsDataBase._StrSql &= " numeric(18,0) null "


                    ' These scores get three decimal places.
                    Case "Score_Shoghl", "Score_Shoghl_Herfei", "Score_Shaghel", "Score_FogholadeModiriat", "Score_FogholadeIsargari", "Score_KhGang", "Score_FogholadeSakhtiKar", "Score_FogholadeShoghl", "Score_FogholAdeNeshanhaiDolai", "Score_Tarmim", "Score_FogholadeTakhassosi", "Score_FogholadeKhas", "Score_FogholadeMashaghelKhadamati", "Score_FogholadeHemayatGhazai", "Score_Aelemandi", "Score_Olad"


                        _ClsDataBase._StrSql &= " numeric(18,3) Null "

                    ' Only these two scores get eleven decimal places.
                    Case "Score_TafavotBandYe98", "Score_Tadil"

                        _ClsDataBase._StrSql &= " numeric(18,11) Null "
                End Select

                ' The key column is sent only when its probe found it missing. When it exists,
                ' nothing runs and _Res stays True, so the loop goes on to the next column.
                If _Cls.Columns(i).ColumnName.ToLower = "ID_TbInputRowHokm_ForForm580".ToLower Then

                    If _Res = False And _Cls.Columns(i).ColumnName.ToLower = "ID_TbInputRowHokm_ForForm580".ToLower Then
                        _Res = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                Else
                    ' Every other column is either altered or added, so an existing column is set
                    ' to the type chosen above on each run.
                    _Res = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If

                ' A message box appears on the first failure, and the loop condition then ends the
                ' loop, so each call shows at most one message.
                If _Res = False Then
                    MsgBox("خطا در به روزرسانی احکام تجمعی", MsgBoxStyle.OkOnly)
                End If
                i += 1
            Loop
        End If
        ' If _Cls has no columns, the loop never runs and the True from the Select * probe is
        ' returned.
        Return _Res
    End Function
   
End Class
