' Copies the settings held in one online license row into the local parameter store, one setting
' at a time. Each setting gets a fresh ClsParameter.InfoTable filled from row 0 of the license
' view and a new ClsParameterAccess that runs one _Insert or _Update call. Control runs straight
' down the routine with no loops, so the order of the blocks is the order of the writes. The only
' state carried from one setting to the next is the _boolean flag and the reused locals, and every
' entry also reads the shared ClsGlobal._CurrentMantaghe. Each call derives its database type from
' _Var_TypeDatabase with the same inline mapping, so any change to that mapping has to be repeated
' in every call.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Drawing.Drawing2D
Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one online license row into the settings table, one entry per setting. For each
    ''' setting, the ID column of the same name in row 0 of _Var_ClsParameterView decides the write.
    ''' No row, DBNull or -1 means a new entry is inserted; any other value is the ID of the entry
    ''' to update. A Modiran file writes only the Form580, Misarel and Riasat names and posts. Any
    ''' other file type writes the counter, the dates, IP, IS_Main, MaxValue, computer name, region,
    ''' database type and download addresses, plus the two version entries when _Var_TypeDatabase is
    ''' License. _Var_ClsParameterView must not be Nothing. _Var_OnlineLicense must hold at least
    ''' one row, because only its row 0 is read and indexing an empty DataView throws. There is no
    ''' Try block here, so an exception from any read or write ends the routine, and the entries
    ''' after it are not written.
    ''' </summary>
    Public Shared Sub _Update_LicenseFile_By_Online_License(ByVal _Var_ClsParameterView As ClsParameterView _
                                             , ByVal _Var_OnlineLicense As DataView _
                                             , ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase _
                                             , ByVal _var_Type_File_Recieve_From_Site As ClsGlobal._Type_File_Recieve_From_Site)

        ' Built anew for every setting, so no field from the previous setting carries into the
        ' next one. _Id_TbPara in particular is assigned only on the update path, never on the
        ' insert path.
        Dim _InfoTable As ClsParameter.InfoTable
        ' Replaced by a new instance just before every _Insert or _Update call, so no two writes
        ' share an instance.
        Dim _Access As ClsParameterAccess
        ' True selects the insert path for the setting being handled. It is reset to False before
        ' each check, so it reflects only the ID column tested most recently on the current path.
        Dim _boolean As Boolean

        ' This first check is for Counter_Not_Identify_License, and it runs before the file-type
        ' branch. Its result is used only in the non-Modiran branch, because the Modiran branch
        ' overwrites _boolean before it reads it.
        _boolean = False
        ' Rows.Count is tested first so that the ElseIf, which reads Rows(0), is evaluated only
        ' when a row exists. With an empty view every setting takes the insert path, so a first
        ' run with no stored settings inserts all of them. Whenever a row exists, the column
        ' ID_Counter_Not_Identify_License must be present, even for a Modiran file, or the column
        ' lookup throws.
        If _Var_ClsParameterView.Rows.Count = 0 Then
            _boolean = True
            ' The GoTo lands on the label directly after End If, which is where the If would pass
            ' control anyway. The jump therefore has the same effect as leaving the If normally,
            ' and every later check in the routine uses the same pattern.
            GoTo jump_
        ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Counter_Not_Identify_License")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Counter_Not_Identify_License")) = -1 Then
            ' Reached when the stored ID is DBNull or exactly -1, because If() maps DBNull to -1
            ' so that one test covers both cases. The If() result is typed Object, so comparing it
            ' with -1 is resolved at run time, and a value that cannot convert to a number throws
            ' InvalidCastException. A stored 0 does not count as missing: 0 is not -1, so it takes
            ' the update path with ID 0.
            _boolean = True
            GoTo jump_
        End If
' Each label here is only the landing point for the check just above it. The label numbers further
' down do not follow the order in which the settings are written.
jump_:
        '-----------------------
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Then

            ' Modiran branch. The flag is recomputed from ID_Form580_NameOne, which discards the
            ' counter check made at the top of the routine.
            _boolean = False
            ' Same empty-view test as at the top. With no rows, all twelve settings of this branch
            ' (six Form580 names and posts, three Misarel and three Riasat) are inserted.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__001
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Form580_NameOne")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Form580_NameOne")) = -1 Then
                _boolean = True
                GoTo jump__001
            End If
jump__001:
            ' Insert path. No usable stored ID exists for Form580_NameOne, so a new entry is
            ' created under ClsGlobal._CurrentMantaghe, which is read at the moment of the call.
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                ' Both paths of every block set the same _Type member and read the same license
                ' column. When a block is copied for a new setting, all of its names must be
                ' changed together.
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_NameOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' A DBNull NameOne is stored as 0, and any other value is stored as it comes, with
                ' no conversion. IIf evaluates both value arguments before it chooses one, which
                ' costs nothing here because both only read the same cell.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameOne")) = True, 0, _Var_OnlineLicense(0).Item("NameOne"))
                ' Every entry, on both paths and for every setting in the routine, has
                ' _Update_Value_TbPara and _Update_Relation_TbPara set to _Yes.
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' Relation is read from the same license row for every setting, so all entries
                ' written by one call share one Relation value. DBNull becomes 0.
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                ' The database type is mapped before the call. Network and Local_SqlExperss both
                ' become None, and every other value, such as License, is passed on unchanged. Or
                ' evaluates both comparisons, which only reads the parameter twice.
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                ' Update path. The same fields are filled as on the insert path, and the only
                ' addition is _Id_TbPara, which picks the stored entry.
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_NameOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameOne")) = True, 0, _Var_OnlineLicense(0).Item("NameOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Reached only when row 0 exists and ID_Form580_NameOne is neither DBNull nor -1,
                ' so the value read here is the stored ID. For example, a stored 17 sends _Update
                ' to entry 17.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Form580_NameOne")) = True, 0, _Var_ClsParameterView(0).Item("ID_Form580_NameOne"))
                _Access = New ClsParameterAccess
                ' The update gets the same database type mapping as the insert call, so inserting
                ' a setting and later updating it pass the same type.
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' FamilyOne is decided on ID_Form580_FamilyOne, independently of NameOne. In one call
            ' NameOne can therefore be updated while FamilyOne is inserted, if only NameOne has a
            ' stored ID.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__002
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Form580_FamilyOne")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Form580_FamilyOne")) = -1 Then
                _boolean = True
                GoTo jump__002
            End If
jump__002:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_FamilyOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' FamilyOne is read from the license column of the same name, and DBNull is stored
                ' as 0. For example, if the license row holds DBNull here and a value for NameOne,
                ' this entry gets 0 while NameOne keeps its value.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyOne")) = True, 0, _Var_OnlineLicense(0).Item("FamilyOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_FamilyOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyOne")) = True, 0, _Var_OnlineLicense(0).Item("FamilyOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Form580_FamilyOne picks the stored entry. A DBNull here never reaches this
                ' line, because the check above already sent DBNull to the insert path.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Form580_FamilyOne")) = True, 0, _Var_ClsParameterView(0).Item("ID_Form580_FamilyOne"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' PostOne, keyed on ID_Form580_PostOne, is the third setting of the first Form580
            ' group. NameTwo, FamilyTwo and PostTwo follow with the same steps and use the Two
            ' columns instead.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__003
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Form580_PostOne")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Form580_PostOne")) = -1 Then
                _boolean = True
                GoTo jump__003
            End If
jump__003:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_PostOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' The PostOne value comes from the license column PostOne, with DBNull stored as
                ' 0. Relation on the next line is the same value already used for NameOne and
                ' FamilyOne.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostOne")) = True, 0, _Var_OnlineLicense(0).Item("PostOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_PostOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostOne")) = True, 0, _Var_OnlineLicense(0).Item("PostOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Form580_PostOne picks the entry to rewrite. Both the value and the Relation
                ' replace whatever the stored entry held, because both are always set to _Yes for
                ' update.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Form580_PostOne")) = True, 0, _Var_ClsParameterView(0).Item("ID_Form580_PostOne"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If

            '-----------------------
            _boolean = False
            ' Second Form580 group, which starts with NameTwo keyed on ID_Form580_NameTwo. Take an
            ' empty settings view: the Rows.Count test is true, _boolean becomes True, and NameTwo
            ' is inserted without its ID column being read.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__004
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Form580_NameTwo")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Form580_NameTwo")) = -1 Then
                _boolean = True
                GoTo jump__004
            End If
jump__004:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_NameTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' NameTwo is read from the license column NameTwo. The two groups read separate
                ' columns, so NameOne and NameTwo can hold different values.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameTwo")) = True, 0, _Var_OnlineLicense(0).Item("NameTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_NameTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameTwo")) = True, 0, _Var_OnlineLicense(0).Item("NameTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Taken when ID_Form580_NameTwo holds a real ID. For example, a stored 5 makes
                ' _Update rewrite entry 5 with the current license value and Relation.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Form580_NameTwo")) = True, 0, _Var_ClsParameterView(0).Item("ID_Form580_NameTwo"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' FamilyTwo is keyed on ID_Form580_FamilyTwo. If row 0 holds DBNull in that column,
            ' If() yields -1, the test matches, and FamilyTwo is inserted as a new entry.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__005
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Form580_FamilyTwo")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Form580_FamilyTwo")) = -1 Then
                _boolean = True
                GoTo jump__005
            End If
jump__005:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_FamilyTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' FamilyTwo is taken from the license column FamilyTwo, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyTwo")) = True, 0, _Var_OnlineLicense(0).Item("FamilyTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_FamilyTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyTwo")) = True, 0, _Var_OnlineLicense(0).Item("FamilyTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Form580_FamilyTwo selects the entry. Any stored value other than -1,
                ' including 0, ends up here.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Form580_FamilyTwo")) = True, 0, _Var_ClsParameterView(0).Item("ID_Form580_FamilyTwo"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' PostTwo is keyed on ID_Form580_PostTwo. A stored -1 is treated the same as DBNull:
            ' the test matches and a new entry is inserted instead of entry -1 being updated.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__006
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Form580_PostTwo")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Form580_PostTwo")) = -1 Then
                _boolean = True
                GoTo jump__006
            End If
jump__006:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_PostTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' PostTwo is taken from the license column PostTwo, and DBNull is stored as 0.
                ' This ends the Form580 settings of the Modiran branch.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostTwo")) = True, 0, _Var_OnlineLicense(0).Item("PostTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Form580_PostTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostTwo")) = True, 0, _Var_OnlineLicense(0).Item("PostTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Form580_PostTwo selects the entry to update for PostTwo.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Form580_PostTwo")) = True, 0, _Var_ClsParameterView(0).Item("ID_Form580_PostTwo"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' NameMisarel is keyed on ID_NameMisarel. The license column and the _Type member
            ' share the name NameMisarel, and the settings column adds the ID_ prefix. All three
            ' must keep matching names, or the wrong column is read or the lookup throws.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                ' No settings row at all, so the three Misarel settings are inserted just like the
                ' Form580 ones above.
                _boolean = True
                GoTo jump__007
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_NameMisarel")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_NameMisarel")) = -1 Then
                _boolean = True
                GoTo jump__007
            End If
jump__007:
            ' Insert path for NameMisarel. The entry is tagged with ClsGlobal._CurrentMantaghe,
            ' like every other entry.
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.NameMisarel
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' NameMisarel from the license, with DBNull stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameMisarel")) = True, 0, _Var_OnlineLicense(0).Item("NameMisarel"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' The Relation column is read again for each entry rather than once per call. All
                ' entries still get the same value, because the license row does not change during
                ' the routine.
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                ' Update path for NameMisarel.
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.NameMisarel
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameMisarel")) = True, 0, _Var_OnlineLicense(0).Item("NameMisarel"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Existing ID_NameMisarel selects the entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_NameMisarel")) = True, 0, _Var_ClsParameterView(0).Item("ID_NameMisarel"))
                ' A new ClsParameterAccess carries out this single update.
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' FamilyMisarel is keyed on ID_FamilyMisarel.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                ' No settings row at all, so FamilyMisarel is inserted.
                _boolean = True
                GoTo jump__008
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_FamilyMisarel")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_FamilyMisarel")) = -1 Then
                _boolean = True
                GoTo jump__008
            End If
jump__008:
            ' Insert path for FamilyMisarel, taken when its stored ID is missing, DBNull or -1.
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.FamilyMisarel
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' FamilyMisarel from the license, with DBNull stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyMisarel")) = True, 0, _Var_OnlineLicense(0).Item("FamilyMisarel"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                ' Update path for FamilyMisarel.
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.FamilyMisarel
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyMisarel")) = True, 0, _Var_OnlineLicense(0).Item("FamilyMisarel"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Existing ID_FamilyMisarel selects the entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_FamilyMisarel")) = True, 0, _Var_ClsParameterView(0).Item("ID_FamilyMisarel"))
                ' The update call uses the same database type mapping as every other call in the
                ' routine.
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' PostMisarel is keyed on ID_PostMisarel.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                ' No settings row at all, so PostMisarel is inserted. PostMisarel is the last of
                ' the three Misarel settings.
                _boolean = True
                GoTo jump__009
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_PostMisarel")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_PostMisarel")) = -1 Then
                _boolean = True
                GoTo jump__009
            End If
jump__009:
            ' Insert path for PostMisarel.
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.PostMisarel
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' PostMisarel from the license, with DBNull stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostMisarel")) = True, 0, _Var_OnlineLicense(0).Item("PostMisarel"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                ' Update path for PostMisarel.
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.PostMisarel
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostMisarel")) = True, 0, _Var_OnlineLicense(0).Item("PostMisarel"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Existing ID_PostMisarel selects the entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_PostMisarel")) = True, 0, _Var_ClsParameterView(0).Item("ID_PostMisarel"))
                ' The update for PostMisarel uses the ID that was checked just above.
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' NameRiasat is keyed on ID_NameRiasat. Like the Misarel columns, these ID columns
            ' have no Form580_ part and only add ID_ to the license column name.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__010
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_NameRiasat")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_NameRiasat")) = -1 Then
                _boolean = True
                GoTo jump__010
            End If
jump__010:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.NameRiasat
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' NameRiasat is read from the license column NameRiasat, and DBNull is stored as
                ' 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameRiasat")) = True, 0, _Var_OnlineLicense(0).Item("NameRiasat"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.NameRiasat
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameRiasat")) = True, 0, _Var_OnlineLicense(0).Item("NameRiasat"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_NameRiasat picks the stored entry. Because the check sent DBNull to the
                ' insert path, the value read here is a stored ID.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_NameRiasat")) = True, 0, _Var_ClsParameterView(0).Item("ID_NameRiasat"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' FamilyRiasat is keyed on ID_FamilyRiasat. The test needs that column to exist
            ' whenever the view has a row, even if the other Riasat columns are DBNull.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__011
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_FamilyRiasat")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_FamilyRiasat")) = -1 Then
                _boolean = True
                GoTo jump__011
            End If
jump__011:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.FamilyRiasat
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' FamilyRiasat is copied from the license column FamilyRiasat, and DBNull is
                ' stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyRiasat")) = True, 0, _Var_OnlineLicense(0).Item("FamilyRiasat"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.FamilyRiasat
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("FamilyRiasat")) = True, 0, _Var_OnlineLicense(0).Item("FamilyRiasat"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_FamilyRiasat selects the entry. For example, a stored 9 makes _Update rewrite
                ' entry 9.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_FamilyRiasat")) = True, 0, _Var_ClsParameterView(0).Item("ID_FamilyRiasat"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------------
            _boolean = False
            ' PostRiasat, keyed on ID_PostRiasat, is the last setting written for a Modiran file.
            ' Nothing after this block runs on the Modiran path.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__012
            ElseIf If(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_PostRiasat")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_PostRiasat")) = -1 Then
                _boolean = True
                GoTo jump__012
            End If
jump__012:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.PostRiasat
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' PostRiasat is copied from the license column PostRiasat, and DBNull is stored as
                ' 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostRiasat")) = True, 0, _Var_OnlineLicense(0).Item("PostRiasat"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.PostRiasat
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("PostRiasat")) = True, 0, _Var_OnlineLicense(0).Item("PostRiasat"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_PostRiasat picks the entry for the final update of the Modiran branch.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_PostRiasat")) = True, 0, _Var_ClsParameterView(0).Item("ID_PostRiasat"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If

        Else
            '-----------------
            '-----------------
            '-----------------
            '-----------------
            '-----------------
            If _boolean = True Then
                ' The non-Modiran branch starts with Counter_Not_Identify_License and uses the
                ' flag from the check at the very top of the routine. Nothing between that check
                ' and this line changes _boolean on this path.
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Counter_Not_Identify_License
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' The counter is copied from the license without any arithmetic. For example, a
                ' license counter of 3 is stored as 3, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Counter_Not_Identify_License")) = True, 0, _Var_OnlineLicense(0).Item("Counter_Not_Identify_License"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Counter_Not_Identify_License
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Counter_Not_Identify_License")) = True, 0, _Var_OnlineLicense(0).Item("Counter_Not_Identify_License"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Reached only when the top check found a stored ID that is neither DBNull nor -1,
                ' so this is the ID of the existing counter entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Counter_Not_Identify_License")) = True, 0, _Var_ClsParameterView(0).Item("ID_Counter_Not_Identify_License"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------

            _boolean = False
            ' From here on the checks use IIf rather than If(). IIf evaluates both of its value
            ' arguments, so the ID cell is read even when it is DBNull. The outcome is the same as
            ' with If() because both arguments only read the same cell, and the Object result is
            ' still compared with -1 at run time.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__013
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Date_Max")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Date_Max")) = -1 Then
                _boolean = True
                GoTo jump__013
            End If
jump__013:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Date_Max
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' Date_Max is copied as it comes from the license: no date parsing or checking
                ' happens here, and DBNull becomes 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Date_Max")) = True, 0, _Var_OnlineLicense(0).Item("Date_Max"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Date_Max
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Date_Max")) = True, 0, _Var_OnlineLicense(0).Item("Date_Max"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Date_Max picks the entry. For example, a stored 21 makes _Update rewrite
                ' entry 21 with the new date value.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Date_Max")) = True, 0, _Var_ClsParameterView(0).Item("ID_Date_Max"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' Date_Max_For_Edition is keyed on its own ID column, so it can be inserted in the
            ' same call in which Date_Max is updated, or the other way round.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__014
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Date_Max_For_Edition")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Date_Max_For_Edition")) = -1 Then
                _boolean = True
                GoTo jump__014
            End If
jump__014:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Date_Max_For_Edition
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' Date_Max_For_Edition is stored unchanged, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Date_Max_For_Edition")) = True, 0, _Var_OnlineLicense(0).Item("Date_Max_For_Edition"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Date_Max_For_Edition
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Date_Max_For_Edition")) = True, 0, _Var_OnlineLicense(0).Item("Date_Max_For_Edition"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Date_Max_For_Edition selects the stored entry for this date.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Date_Max_For_Edition")) = True, 0, _Var_ClsParameterView(0).Item("ID_Date_Max_For_Edition"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If


            '-----------------
            _boolean = False
            ' EndDateLicense is written after the two Date_Max settings. Its check requires the
            ' ID_EndDateLicense column to exist whenever the settings view has a row.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__019
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_EndDateLicense")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_EndDateLicense")) = -1 Then
                _boolean = True
                GoTo jump__019
            End If
jump__019:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.EndDateLicense
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' EndDateLicense is copied without conversion, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("EndDateLicense")) = True, 0, _Var_OnlineLicense(0).Item("EndDateLicense"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.EndDateLicense
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("EndDateLicense")) = True, 0, _Var_OnlineLicense(0).Item("EndDateLicense"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_EndDateLicense picks the entry to rewrite.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_EndDateLicense")) = True, 0, _Var_ClsParameterView(0).Item("ID_EndDateLicense"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' IP is keyed on ID_IP. An empty settings view inserts IP together with every other
            ' setting of this branch.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__016
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_IP")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_IP")) = -1 Then
                _boolean = True
                GoTo jump__016
            End If
jump__016:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.IP
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' IP is stored exactly as read. A DBNull IP is stored as the number 0, not as
                ' text.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("IP")) = True, 0, _Var_OnlineLicense(0).Item("IP"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.IP
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("IP")) = True, 0, _Var_OnlineLicense(0).Item("IP"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_IP selects the stored IP entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_IP")) = True, 0, _Var_ClsParameterView(0).Item("ID_IP"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' Both the settings column ID_IS_Main and the license column IS_Main are written with
            ' capital IS, while the _Type member is spelled Is_Main. Visual Basic identifiers
            ' ignore case, but the column names are passed as strings.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__017
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_IS_Main")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_IS_Main")) = -1 Then
                _boolean = True
                GoTo jump__017
            End If
jump__017:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Is_Main
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' IS_Main is copied unchanged from the license, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("IS_Main")) = True, 0, _Var_OnlineLicense(0).Item("IS_Main"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Is_Main
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("IS_Main")) = True, 0, _Var_OnlineLicense(0).Item("IS_Main"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_IS_Main picks the entry, and the value and Relation are both rewritten.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_IS_Main")) = True, 0, _Var_ClsParameterView(0).Item("ID_IS_Main"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' MaxValue is keyed on ID_MaxValue.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__018
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_MaxValue")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_MaxValue")) = -1 Then
                _boolean = True
                GoTo jump__018
            End If
jump__018:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.MaxValue
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' MaxValue is copied without any range check. For example, a license value of 50
                ' is stored as 50, and DBNull as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("MaxValue")) = True, 0, _Var_OnlineLicense(0).Item("MaxValue"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.MaxValue
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("MaxValue")) = True, 0, _Var_OnlineLicense(0).Item("MaxValue"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_MaxValue selects the entry to rewrite.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_MaxValue")) = True, 0, _Var_ClsParameterView(0).Item("ID_MaxValue"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' NameComputer is keyed on ID_NameComputer.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__020
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_NameComputer")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_NameComputer")) = -1 Then
                _boolean = True
                GoTo jump__020
            End If
jump__020:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.NameComputer
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' This is the one setting converted before it is stored: the value goes through
                ' ToString and is upper-cased, so ws-12 is stored as WS-12. A DBNull name first
                ' becomes the Integer 0 and is then stored as the text 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameComputer")) = True, 0, _Var_OnlineLicense(0).Item("NameComputer")).ToString.ToUpper
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.NameComputer
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' The update path applies the same ToString.ToUpper, so inserted and updated
                ' computer names have the same letter case.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("NameComputer")) = True, 0, _Var_OnlineLicense(0).Item("NameComputer")).ToString.ToUpper
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_NameComputer picks the stored entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_NameComputer")) = True, 0, _Var_ClsParameterView(0).Item("ID_NameComputer"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' Region is keyed on ID_Region. Its label sits between the other labels out of numeric
            ' order, which has no effect on the flow.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__015
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_Region")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_Region")) = -1 Then
                _boolean = True
                GoTo jump__015
            End If
jump__015:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Region
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' Region is copied unchanged from the license, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Region")) = True, 0, _Var_OnlineLicense(0).Item("Region"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.Region
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Region")) = True, 0, _Var_OnlineLicense(0).Item("Region"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_Region selects the stored entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_Region")) = True, 0, _Var_ClsParameterView(0).Item("ID_Region"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' TypeDataBase is keyed on ID_TypeDataBase. What this block stores is the database
            ' type carried by the license, which is separate from the _Var_TypeDatabase parameter
            ' that steers every call.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump__021
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_TypeDataBase")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_TypeDataBase")) = -1 Then
                _boolean = True
                GoTo jump__021
            End If
jump__021:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.TypeDataBase
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' This is the only setting whose DBNull fallback is not 0. A missing TypeDataBase
                ' is stored as ClsGlobal._TypeDataBase.Local.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("TypeDataBase")) = True, ClsGlobal._TypeDataBase.Local, _Var_OnlineLicense(0).Item("TypeDataBase"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.TypeDataBase
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' The update path uses the same Local fallback, so both paths store the same value
                ' for a DBNull license type.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("TypeDataBase")) = True, ClsGlobal._TypeDataBase.Local, _Var_OnlineLicense(0).Item("TypeDataBase"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_TypeDataBase picks the entry to rewrite.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_TypeDataBase")) = True, 0, _Var_ClsParameterView(0).Item("ID_TypeDataBase"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If

            '-----------------
            _boolean = False
            ' Five download settings follow. Each is keyed on an ID column that adds ID_ to its
            ' license column name: AddressDownloadReportOne, AddressDownloadSoftwareOne,
            ' AddressDownloadReportTwo, AddressDownloadSoftwareTwo and DirectFromAddressDownload.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump_0
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadReportOne")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadReportOne")) = -1 Then
                _boolean = True
                GoTo jump_0
            End If
jump_0:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadReportOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' The address is copied as it comes from the license, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadReportOne")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadReportOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadReportOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadReportOne")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadReportOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_AddressDownloadReportOne selects the stored entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_AddressDownloadReportOne")) = True, 0, _Var_ClsParameterView(0).Item("ID_AddressDownloadReportOne"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' AddressDownloadSoftwareOne is keyed on ID_AddressDownloadSoftwareOne and is decided
            ' independently of the report address above.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump_2
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadSoftwareOne")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadSoftwareOne")) = -1 Then
                _boolean = True
                GoTo jump_2
            End If
jump_2:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadSoftwareOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' The software address is copied unchanged, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadSoftwareOne")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadSoftwareOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadSoftwareOne
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadSoftwareOne")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadSoftwareOne"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_AddressDownloadSoftwareOne picks the entry to rewrite.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_AddressDownloadSoftwareOne")) = True, 0, _Var_ClsParameterView(0).Item("ID_AddressDownloadSoftwareOne"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' AddressDownloadReportTwo is the second report address, keyed on
            ' ID_AddressDownloadReportTwo.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump_3
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadReportTwo")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadReportTwo")) = -1 Then
                _boolean = True
                GoTo jump_3
            End If
jump_3:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadReportTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' It is copied from the license column AddressDownloadReportTwo, and DBNull is
                ' stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadReportTwo")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadReportTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadReportTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadReportTwo")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadReportTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_AddressDownloadReportTwo selects the stored entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_AddressDownloadReportTwo")) = True, 0, _Var_ClsParameterView(0).Item("ID_AddressDownloadReportTwo"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' AddressDownloadSoftwareTwo is the second software address, keyed on
            ' ID_AddressDownloadSoftwareTwo.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump_4
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadSoftwareTwo")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_AddressDownloadSoftwareTwo")) = -1 Then
                _boolean = True
                GoTo jump_4
            End If
jump_4:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadSoftwareTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' It is copied from the license column AddressDownloadSoftwareTwo, and DBNull is
                ' stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadSoftwareTwo")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadSoftwareTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.AddressDownloadSoftwareTwo
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("AddressDownloadSoftwareTwo")) = True, 0, _Var_OnlineLicense(0).Item("AddressDownloadSoftwareTwo"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_AddressDownloadSoftwareTwo picks the entry to rewrite.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_AddressDownloadSoftwareTwo")) = True, 0, _Var_ClsParameterView(0).Item("ID_AddressDownloadSoftwareTwo"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            '-----------------
            _boolean = False
            ' DirectFromAddressDownload is the last setting written for every database type in
            ' this branch. Only the version settings below may follow it.
            If _Var_ClsParameterView.Rows.Count = 0 Then
                _boolean = True
                GoTo jump_5
            ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_DirectFromAddressDownload")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_DirectFromAddressDownload")) = -1 Then
                _boolean = True
                GoTo jump_5
            End If
jump_5:
            If _boolean = True Then
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.DirectFromAddressDownload
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' DirectFromAddressDownload is copied unchanged, and DBNull is stored as 0.
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("DirectFromAddressDownload")) = True, 0, _Var_OnlineLicense(0).Item("DirectFromAddressDownload"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                _Access = New ClsParameterAccess
                If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                End If
            Else
                _InfoTable = New ClsParameter.InfoTable
                _InfoTable._Type_TbPara = ClsParameter._Type.DirectFromAddressDownload
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("DirectFromAddressDownload")) = True, 0, _Var_OnlineLicense(0).Item("DirectFromAddressDownload"))
                _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' ID_DirectFromAddressDownload selects the stored entry.
                _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_DirectFromAddressDownload")) = True, 0, _Var_ClsParameterView(0).Item("ID_DirectFromAddressDownload"))
                _Access = New ClsParameterAccess
                _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
            End If
            ' This test reads the raw _Var_TypeDatabase parameter. License is neither Network nor
            ' Local_SqlExperss, so inside this block the mapping in each call always passes
            ' License through unchanged.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.License Then
                '-----------------
                _boolean = False
                ' CaptionVersionSoftware is keyed on ID_CaptionVersionSoftware. For any other
                ' database type this column is never read, so its presence in the settings view
                ' matters only in the License case.
                If _Var_ClsParameterView.Rows.Count = 0 Then
                    _boolean = True
                    GoTo jump__022
                ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_CaptionVersionSoftware")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_CaptionVersionSoftware")) = -1 Then
                    _boolean = True
                    GoTo jump__022
                End If
jump__022:
                If _boolean = True Then
                    _InfoTable = New ClsParameter.InfoTable
                    _InfoTable._Type_TbPara = ClsParameter._Type.CaptionVersionSoftware
                    _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    ' CaptionVersionSoftware is copied from the license, and DBNull is stored as
                    ' 0.
                    _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("CaptionVersionSoftware")) = True, 0, _Var_OnlineLicense(0).Item("CaptionVersionSoftware"))
                    _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                    _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    _Access = New ClsParameterAccess
                    If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                    End If
                Else
                    _InfoTable = New ClsParameter.InfoTable
                    _InfoTable._Type_TbPara = ClsParameter._Type.CaptionVersionSoftware
                    _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("CaptionVersionSoftware")) = True, 0, _Var_OnlineLicense(0).Item("CaptionVersionSoftware"))
                    _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                    _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                    ' ID_CaptionVersionSoftware picks the entry, and the call receives License as
                    ' its database type.
                    _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_CaptionVersionSoftware")) = True, 0, _Var_ClsParameterView(0).Item("ID_CaptionVersionSoftware"))
                    _Access = New ClsParameterAccess
                    _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
                End If
                '---------------
                _boolean = False
                ' VersionSoftware is keyed on ID_VersionSoftware and is decided separately from
                ' the caption. In one call the caption can therefore be updated while the version
                ' is inserted.
                If _Var_ClsParameterView.Rows.Count = 0 Then
                    _boolean = True
                    GoTo jump__023
                ElseIf IIf(IsDBNull(_Var_ClsParameterView.Rows(0).Item("ID_VersionSoftware")) = True, -1, _Var_ClsParameterView.Rows(0).Item("ID_VersionSoftware")) = -1 Then
                    _boolean = True
                    GoTo jump__023
                End If
jump__023:
                If _boolean = True Then
                    _InfoTable = New ClsParameter.InfoTable
                    _InfoTable._Type_TbPara = ClsParameter._Type.VersionSoftware
                    _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    ' VersionSoftware is copied without conversion, and DBNull is stored as 0.
                    _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("VersionSoftware")) = True, 0, _Var_OnlineLicense(0).Item("VersionSoftware"))
                    _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                    _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    _Access = New ClsParameterAccess
                    If _Access._Insert(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "") <> -1 Then

                    End If
                Else
                    _InfoTable = New ClsParameter.InfoTable
                    _InfoTable._Type_TbPara = ClsParameter._Type.VersionSoftware
                    _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    _InfoTable._Value_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("VersionSoftware")) = True, 0, _Var_OnlineLicense(0).Item("VersionSoftware"))
                    _InfoTable._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    _InfoTable._Relation_TbPara = IIf(IsDBNull(_Var_OnlineLicense(0).Item("Relation")) = True, 0, _Var_OnlineLicense(0).Item("Relation"))
                    _InfoTable._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                    ' ID_VersionSoftware selects the stored entry. This update is the last write
                    ' the routine can make.
                    _InfoTable._Id_TbPara = IIf(IsDBNull(_Var_ClsParameterView(0).Item("ID_VersionSoftware")) = True, 0, _Var_ClsParameterView(0).Item("ID_VersionSoftware"))
                    _Access = New ClsParameterAccess
                    _Access._Update(_InfoTable, IIf(_Var_TypeDatabase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDatabase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _Var_TypeDatabase), "")
                End If

            End If
        End If


    End Sub

End Class
