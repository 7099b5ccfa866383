' Saves an edit made in the grdinfo grid back to the parameter store and, for any record row,
' reloads the grid. When a cell is committed, the handler reads the current record row and builds
' a ClsParameter.InfoTable from four things: the row's Id_TbMantaghe cell, its Relation cell, the
' edited column's value cell and that column's id cell. It passes the InfoTable to a new
' ClsParameterAccess, which updates the stored record when the id cell holds anything other than
' -1 and inserts a new one otherwise. Editing the Relation column repeats that save for all 28
' parameter columns of the row, one InfoTable each. The form's _var_DataBase and _Path go to every
' save unchanged, and _LoadData(False) runs last.
Imports System
Imports System.Data.SqlClient
Imports Janus.Data
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls

Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves the edited cell of the current record row as one parameter record for the row's region
    ''' (Id_TbMantaghe). It updates when the row's id cell for that parameter holds an id and
    ''' inserts otherwise. Editing the Relation column instead saves every parameter of the row.
    ''' </summary>
    Private Sub grdinfo_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdinfo.CellUpdated
        ' With no current row, nothing is saved and the grid is not reloaded.
        If Not IsNothing(grdinfo.CurrentRow) And Not IsDBNull(grdinfo.CurrentRow) Then
            ' Only record rows carry the parameter cells. Other row types, such as group headers,
            ' are skipped without saving or reloading.
            If grdinfo.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                ' Rs holds the outcome of the most recent save: the Boolean from _Update, or True
                ' when _Insert returns anything but -1. As a Boolean local it starts as False, so
                ' a column key that matches no branch leaves it False.
                Dim Rs As Boolean
                ' In the per-column branches this one InfoTable serves a single save. The Relation
                ' branch replaces it before each of its saves.
                Dim info As New ClsParameter.InfoTable
                ' The outer check already excludes DBNull, so the -1 fallback inside IIf is never
                ' used. A DBNull region leaves _Id_TbMantaghe at the InfoTable default, and the
                ' record is still saved.
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                    ' IIf is an ordinary function, so both the -1 and the cell read are evaluated
                    ' before it chooses. Its result comes back as Object and reaches
                    ' _Id_TbMantaghe through a late-bound assignment, with no conversion written
                    ' in this handler.
                    info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                End If
                If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                    ' As with the region, the 0 fallback is never reached. A DBNull relation keeps
                    ' the InfoTable default, yet the flag set below still marks it for update.
                    info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                End If
                ' The relation flag is set on every save. Editing any single value therefore also
                ' rewrites that record's relation from the row's Relation cell.
                info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                ' The edited column's Key selects the parameter type and its value and id cells.
                ' Each branch pairs the key with the TypeFechParameter member of the same name. A
                ' key that matches no branch saves nothing, but the grid is still reloaded.
                If grdinfo.CurrentColumn.Key = "NameComputer" Then
                    ' _Type_TbPara is the only field that tells the save which parameter this
                    ' record is. The value cell and id cell read below must belong to the same
                    ' column as this constant; otherwise the edited value would be filed under
                    ' another parameter's record.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameComputer
                    ' A DBNull value cell leaves _Value_TbPara at the InfoTable default, but the
                    ' value flag below is still set. Clearing a cell therefore saves that default
                    ' rather than skipping the save.
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameComputer").Value) Then
                        ' Only NameComputer is converted with ToString, both here and in the
                        ' Relation branch. Every other column passes the raw cell object.
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameComputer").Value.ToString
                    End If
                    ' At this point the InfoTable holds the type, value, Id_TbMantaghe, relation
                    ' and both _Updated flags. Only _Id_TbPara still depends on which path the id
                    ' test below picks.
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' A parameter with no stored record has DBNull in its id cell, and IIf turns
                    ' that into -1, which selects insert. Example: ID_NameComputer = 42 updates
                    ' record 42; DBNull becomes -1 and a new record is inserted. An id cell that
                    ' already holds -1 also inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameComputer").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_NameComputer").Value) <> -1 Then

                        ' _Id_TbPara is set only on the update path. The insert path leaves it at
                        ' the default of the InfoTable built for this save.
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_NameComputer").Value
                        ' A new ClsParameterAccess is created for each save and goes out of scope
                        ' when the branch ends, so no access object is shared between edits or
                        ' between branches.
                        Dim liac As New ClsParameterAccess
                        ' _Update's Boolean result goes straight into Rs. Example: with
                        ' ID_NameComputer = 42, Relation = 3 and a typed name in NameComputer,
                        ' record 42 is updated to that text with relation 3, under the row's
                        ' Id_TbMantaghe.
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        ' The insert path receives the same InfoTable an update would, except for
                        ' the id. VB evaluates the = comparison before Not, so the test reads as
                        ' Not (_Insert(...) = -1).
                        Dim liac As New ClsParameterAccess
                        ' _Insert reports failure as -1, and any other return counts as success.
                        ' The returned value is not written back into the row, so the id cell
                        ' still reads as absent until the grid is reloaded.
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "IP" Then
                    ' The IP column maps to TypeFechParameter.IP. From here on the branch has the
                    ' same shape as NameComputer and differs only in its type constant and the
                    ' cell names it reads.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.IP
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("IP").Value) Then
                        ' The IP cell's object is stored as it stands, without ToString, so the
                        ' InfoTable receives whatever type the grid column holds.
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("IP").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' ID_IP picks the path. Example: ID_IP = 7 updates record 7. ID_IP = 0 is also
                    ' not -1, so it updates record 0 rather than inserting.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IP").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_IP").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_IP").Value
                        Dim liac As New ClsParameterAccess
                        ' Here Rs takes _Update's Boolean directly, whereas the insert path below
                        ' has to turn _Insert's number into a Boolean.
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        ' With ID_IP DBNull, a new IP record is created under the row's
                        ' Id_TbMantaghe. This handler writes no id back into ID_IP.
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "NameOne" Then
                    ' NameOne is the first of the six columns whose id cells carry the Form580
                    ' prefix. Its value cell and its type constant still use the plain key
                    ' NameOne.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameOne").Value) Then
                        ' The NameOne cell object is stored unconverted. If the cell is DBNull
                        ' this line is skipped, but the save below still goes ahead.
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' The first and second name, family and post columns keep their record ids in
                    ' cells prefixed "ID_Form580_", while the other columns use "ID_" plus the
                    ' key. The id cell name has to match the grid exactly, or every edit of that
                    ' column takes the insert path.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value) <> -1 Then

                        ' Example: ID_Form580_NameOne = 15 makes this an update of record 15 with
                        ' type NameOne and the edited value.
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        ' With no stored NameOne record, a new one is inserted. It carries type
                        ' NameOne, the typed value, the row's Id_TbMantaghe and its Relation.
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "FamilyOne" Then
                    ' FamilyOne pairs the FamilyOne key and type constant with the
                    ' ID_Form580_FamilyOne id cell. All three must change together if the column
                    ' is renamed.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: a DBNull ID_Form580_FamilyOne becomes -1 and the edit inserts. An
                    ' id such as 16 updates that record instead.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value
                        Dim liac As New ClsParameterAccess
                        ' Either call saves exactly one record. A FamilyOne edit leaves the row's
                        ' other parameter records untouched.
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "PostOne" Then
                    ' PostOne completes the first Form580 group of name, family and post. Its id
                    ' comes from ID_Form580_PostOne.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_PostOne = 17 updates record 17. DBNull inserts a new
                    ' PostOne record for this row's Id_TbMantaghe.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        ' Example: an _Insert return of 0 or 58 both give Rs = True. Only a return
                        ' of -1 gives False.
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "NameTwo" Then
                    ' NameTwo starts the second Form580 group. It uses TypeFechParameter.NameTwo
                    ' together with the ID_Form580_NameTwo id cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameTwo").Value) Then
                        ' As in the first group, the NameTwo value is passed as the cell's object.
                        ' No trimming or length check is made here.
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_NameTwo = 21 updates record 21. A DBNull cell turns into
                    ' -1, and a NameTwo record is inserted.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "FamilyTwo" Then
                    ' FamilyTwo uses the FamilyTwo key and type constant together with the
                    ' ID_Form580_FamilyTwo id cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_FamilyTwo = 22 updates record 22. A stored -1 and a
                    ' DBNull cell both lead to an insert.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        ' On this path the new FamilyTwo record is given this row's Id_TbMantaghe
                        ' and Relation, and its id is left to the insert.
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "PostTwo" Then
                    ' PostTwo is the last Form580 column. Every later column looks up its id in a
                    ' cell named ID_ followed by the key.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_PostTwo = 23 updates record 23. DBNull inserts a PostTwo
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "NameMisarel" Then
                    ' NameMisarel begins a group of three columns whose id cells use the plain ID_
                    ' prefix, here ID_NameMisarel, instead of the Form580 one.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameMisarel
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameMisarel").Value) Then
                        ' The NameMisarel value is stored as the raw cell object, just like the
                        ' other columns except NameComputer.
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameMisarel").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_NameMisarel = 31 updates record 31 with type NameMisarel. DBNull
                    ' inserts a new record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameMisarel").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_NameMisarel").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_NameMisarel").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "FamilyMisarel" Then
                    ' FamilyMisarel is saved with type FamilyMisarel and looks up its id in
                    ' ID_FamilyMisarel.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyMisarel
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyMisarel").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyMisarel").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_FamilyMisarel = 32 updates record 32. A cell holding -1, or
                    ' DBNull, inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "PostMisarel" Then
                    ' PostMisarel completes this group. Its value and id cells are PostMisarel and
                    ' ID_PostMisarel.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostMisarel
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostMisarel").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostMisarel").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_PostMisarel = 33 updates record 33. DBNull inserts a PostMisarel
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_PostMisarel").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_PostMisarel").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_PostMisarel").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "NameRiasat" Then
                    ' NameRiasat starts the next group of three. Its id is kept in ID_NameRiasat.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameRiasat
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameRiasat").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameRiasat").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_NameRiasat = 41 updates record 41. DBNull inserts a NameRiasat
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameRiasat").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_NameRiasat").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_NameRiasat").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "FamilyRiasat" Then
                    ' FamilyRiasat is saved with type FamilyRiasat. Its id is read from
                    ' ID_FamilyRiasat.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyRiasat
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyRiasat").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyRiasat").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_FamilyRiasat = 42 updates record 42. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "PostRiasat" Then
                    ' PostRiasat completes the group. Its value and id cells are PostRiasat and
                    ' ID_PostRiasat.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostRiasat
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostRiasat").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostRiasat").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_PostRiasat = 43 updates record 43. DBNull inserts a PostRiasat
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_PostRiasat").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_PostRiasat").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_PostRiasat").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "EndDateLicense" Then
                    ' EndDateLicense is passed as the cell's object. This handler does no date
                    ' parsing or formatting, so the stored form depends on the grid column and on
                    ' _Update or _Insert.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.EndDateLicense
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("EndDateLicense").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("EndDateLicense").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_EndDateLicense = 50 updates record 50. DBNull inserts an
                    ' EndDateLicense record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "VersionSoftware" Then
                    ' VersionSoftware is saved as type VersionSoftware. CaptionVersionSoftware is
                    ' a separate key and type handled further down, and editing one never saves
                    ' the other.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.VersionSoftware
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("VersionSoftware").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("VersionSoftware").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_VersionSoftware = 51 updates record 51. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "AddressDownloadReportOne" Then
                    ' The four AddressDownload columns are separate keys and types.
                    ' AddressDownloadReportOne saves only its own record and takes its id from
                    ' ID_AddressDownloadReportOne.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadReportOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadReportOne = 60 updates record 60. DBNull inserts
                    ' a record of this type.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "AddressDownloadSoftwareOne" Then
                    ' AddressDownloadSoftwareOne is saved with its own type constant and takes its
                    ' id from ID_AddressDownloadSoftwareOne.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadSoftwareOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadSoftwareOne = 61 updates record 61. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "AddressDownloadReportTwo" Then
                    ' AddressDownloadReportTwo follows the same pattern and takes its id from
                    ' ID_AddressDownloadReportTwo.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadReportTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadReportTwo = 62 updates record 62. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "AddressDownloadSoftwareTwo" Then
                    ' AddressDownloadSoftwareTwo is the fourth of the AddressDownload columns. Its
                    ' id cell is ID_AddressDownloadSoftwareTwo.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadSoftwareTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadSoftwareTwo = 63 updates record 63. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "DirectFromAddressDownload" Then
                    ' DirectFromAddressDownload is its own parameter type. Editing it does not
                    ' touch the four AddressDownload records above.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.DirectFromAddressDownload
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_DirectFromAddressDownload = 64 updates record 64. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "CaptionVersionSoftware" Then
                    ' CaptionVersionSoftware is saved separately from VersionSoftware, with its
                    ' own type and id cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.CaptionVersionSoftware
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_CaptionVersionSoftware = 65 updates record 65. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "MaxValue" Then
                    ' No range or type check is made on MaxValue. Any non-DBNull cell object goes
                    ' to the save unchanged.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.MaxValue
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("MaxValue").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("MaxValue").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_MaxValue = 70 updates record 70 with the new MaxValue. DBNull
                    ' inserts a MaxValue record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_MaxValue").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_MaxValue").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_MaxValue").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "TypeDataBase" Then
                    ' TypeDataBase is saved with its type constant, and its id is read from
                    ' ID_TypeDataBase.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.TypeDataBase
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("TypeDataBase").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("TypeDataBase").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_TypeDataBase = 71 updates record 71. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "IS_Main" Then
                    ' Whatever object the IS_Main cell holds, Boolean or otherwise, is stored
                    ' without conversion as the value of an IS_Main record.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.IS_Main
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("IS_Main").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("IS_Main").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_IS_Main = 72 updates record 72. DBNull inserts an IS_Main record
                    ' for this row's Id_TbMantaghe.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IS_Main").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_IS_Main").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_IS_Main").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "Date_Max" Then
                    ' Key matching uses whole-string equality. Date_Max and Date_Max_For_Edition
                    ' therefore reach separate branches, even though one key starts with the
                    ' other.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.Date_Max
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Date_Max = 73 updates record 73. DBNull inserts a Date_Max
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Date_Max").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Date_Max").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "Date_Max_For_Edition" Then
                    ' Date_Max_For_Edition has its own type constant and its own
                    ' ID_Date_Max_For_Edition id cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.Date_Max_For_Edition
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Date_Max_For_Edition = 74 updates record 74. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "Region" Then
                    ' The Region column is saved as a parameter of type Region. It does not change
                    ' _Id_TbMantaghe, which comes only from the Id_TbMantaghe cell read above.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.Region
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Region = 75 updates record 75. DBNull inserts a Region record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Region").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Region").Value) <> -1 Then

                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Region").Value
                        Dim liac As New ClsParameterAccess
                        Rs = liac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim liac As New ClsParameterAccess
                        ' Region is the last per-column branch. A key outside these 28 names and
                        ' Relation falls through with nothing saved.
                        Rs = Not liac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                ElseIf grdinfo.CurrentColumn.Key = "Relation" Then
                    ' A Relation edit saves all 28 parameters of the row, in the same order as the
                    ' per-column branches, each carrying the row's region and new relation. A
                    ' parameter added to the per-column list has to be added here too, or its
                    ' record keeps the old relation.
                    info = New ClsParameter.InfoTable
                    ' Id_TbMantaghe and Relation are read again for each of the 28 InfoTables.
                    ' Every record this branch saves therefore carries the same pair from the
                    ' current row.
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        ' The Relation cell is the column being edited here, so its committed
                        ' value is what all 28 saves write.
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    ' The relation flag is the point of this branch. The value flag is still set
                    ' in every block, so each parameter's value is also rewritten from the row.
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 1 of 28: NameComputer, with its id read from ID_NameComputer. The
                    ' block order matches the order of the per-column branches.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameComputer
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameComputer").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameComputer").Value.ToString
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: with ID_NameComputer = 42 and Relation changed to 3, record 42 is
                    ' updated with relation 3 and the row's current NameComputer text.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameComputer").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_NameComputer").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_NameComputer").Value
                        ' Each block declares its own l5iac inside the If or the Else. The name is
                        ' scoped to that block, and a new access object serves each save.
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        ' With ID_NameComputer DBNull, a Relation edit inserts a NameComputer
                        ' record even if no computer name was ever typed, because a DBNull value
                        ' cell does not skip the save. A row whose 28 id cells are all DBNull gets
                        ' 28 inserts from one edit.
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    ' Each parameter of the row gets a fresh InfoTable before it is filled. If the
                    ' object were reused, a DBNull value cell would leave the previous parameter's
                    ' _Value_TbPara in place, so the wrong value would be saved. Likewise, an
                    ' insert would still carry the previous parameter's _Id_TbPara, because the
                    ' insert path never sets it.
                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 2 of 28: IP. The fresh InfoTable created just above means nothing from
                    ' the NameComputer block carries over.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.IP
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("IP").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("IP").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_IP = 7 updates record 7 with the new relation. A DBNull ID_IP
                    ' inserts an IP record that carries it.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IP").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_IP").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_IP").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 3 of 28: NameOne. Its id comes from ID_Form580_NameOne, the same cell
                    ' the per-column NameOne branch reads, so both branches address one record.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_NameOne = 15 updates record 15. Its value is rewritten
                    ' from the NameOne cell and its relation from Relation.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 4 of 28: FamilyOne, with the id from ID_Form580_FamilyOne and the
                    ' value from the FamilyOne cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_FamilyOne = 16 updates record 16. DBNull inserts a
                    ' FamilyOne record with the new relation.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 5 of 28: PostOne, with the id read from ID_Form580_PostOne.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_PostOne = 17 updates record 17. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 6 of 28: NameTwo, with the id read from ID_Form580_NameTwo.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_NameTwo = 21 updates record 21. DBNull inserts a NameTwo
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 7 of 28: FamilyTwo, with the id read from ID_Form580_FamilyTwo.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_FamilyTwo = 22 updates record 22. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 8 of 28: PostTwo. It is the last block that reads a Form580 id cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Form580_PostTwo = 23 updates record 23. DBNull inserts a PostTwo
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 9 of 28: NameMisarel. From here on every id cell is named ID_ followed
                    ' by the key, as in the per-column branches.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameMisarel
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameMisarel").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameMisarel").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_NameMisarel = 31 updates record 31 with the new relation. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameMisarel").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_NameMisarel").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_NameMisarel").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 10 of 28: FamilyMisarel, with the id from ID_FamilyMisarel.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyMisarel
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyMisarel").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyMisarel").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_FamilyMisarel = 32 updates record 32. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If
                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 11 of 28: PostMisarel. Like every other block it starts from its own
                    ' new InfoTable, even without a blank line before it.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostMisarel
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostMisarel").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostMisarel").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_PostMisarel = 33 updates record 33. DBNull inserts a PostMisarel
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_PostMisarel").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_PostMisarel").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_PostMisarel").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If
                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 12 of 28: NameRiasat, with the id from ID_NameRiasat.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.NameRiasat
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("NameRiasat").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("NameRiasat").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_NameRiasat = 41 updates record 41. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameRiasat").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_NameRiasat").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_NameRiasat").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 13 of 28: FamilyRiasat, with the id from ID_FamilyRiasat.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.FamilyRiasat
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("FamilyRiasat").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("FamilyRiasat").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_FamilyRiasat = 42 updates record 42. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 14 of 28: PostRiasat, with the id from ID_PostRiasat.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.PostRiasat
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("PostRiasat").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("PostRiasat").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_PostRiasat = 43 updates record 43. DBNull inserts a PostRiasat
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_PostRiasat").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_PostRiasat").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_PostRiasat").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 15 of 28: EndDateLicense. Its value is rewritten from the cell object
                    ' along with the new relation, with no date handling here.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.EndDateLicense
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("EndDateLicense").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("EndDateLicense").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_EndDateLicense = 50 updates record 50. DBNull inserts an
                    ' EndDateLicense record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 16 of 28: VersionSoftware, with the id from ID_VersionSoftware.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.VersionSoftware
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("VersionSoftware").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("VersionSoftware").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_VersionSoftware = 51 updates record 51. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 17 of 28: AddressDownloadReportOne. It is the first of the four
                    ' AddressDownload blocks, each saved separately.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadReportOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadReportOne = 60 updates record 60. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 18 of 28: AddressDownloadSoftwareOne, with the id from
                    ' ID_AddressDownloadSoftwareOne.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadSoftwareOne
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadSoftwareOne = 61 updates record 61. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 19 of 28: AddressDownloadReportTwo, with the id from
                    ' ID_AddressDownloadReportTwo.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadReportTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadReportTwo = 62 updates record 62. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 20 of 28: AddressDownloadSoftwareTwo, with the id from
                    ' ID_AddressDownloadSoftwareTwo.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.AddressDownloadSoftwareTwo
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_AddressDownloadSoftwareTwo = 63 updates record 63. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 21 of 28: DirectFromAddressDownload, with the id from
                    ' ID_DirectFromAddressDownload.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.DirectFromAddressDownload
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_DirectFromAddressDownload = 64 updates record 64. DBNull
                    ' inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 22 of 28: CaptionVersionSoftware. It is saved apart from the
                    ' VersionSoftware block above.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.CaptionVersionSoftware
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_CaptionVersionSoftware = 65 updates record 65. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 23 of 28: MaxValue. As in its own branch, the value is passed with no
                    ' range check.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.MaxValue
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("MaxValue").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("MaxValue").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_MaxValue = 70 updates record 70. DBNull inserts a MaxValue
                    ' record.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_MaxValue").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_MaxValue").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_MaxValue").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 24 of 28: TypeDataBase, with the id from ID_TypeDataBase.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.TypeDataBase
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("TypeDataBase").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("TypeDataBase").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_TypeDataBase = 71 updates record 71. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 25 of 28: IS_Main. Its cell object is stored without conversion, as in
                    ' its per-column branch.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.IS_Main
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("IS_Main").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("IS_Main").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_IS_Main = 72 updates record 72. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IS_Main").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_IS_Main").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_IS_Main").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 26 of 28: Date_Max, with the id from ID_Date_Max.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.Date_Max
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Date_Max = 73 updates record 73. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Date_Max").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Date_Max").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 27 of 28: Date_Max_For_Edition, with the id from
                    ' ID_Date_Max_For_Edition.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.Date_Max_For_Edition
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Example: ID_Date_Max_For_Edition = 74 updates record 74. DBNull inserts.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value) <> -1 Then
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value
                        Dim l5iac As New ClsParameterAccess
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                    info = New ClsParameter.InfoTable
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) Then
                        info._Id_TbMantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
                    End If
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) Then
                        info._Relation_TbPara = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value) = True, 0, grdinfo.CurrentRow.Cells("Relation").Value)
                    End If
                    info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                    ' Block 28 of 28: Region. It is saved as a parameter like the others, while
                    ' _Id_TbMantaghe above still comes from the Id_TbMantaghe cell.
                    info._Type_TbPara = ClsGlobal.TypeFechParameter.Region
                    If Not IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
                        info._Value_TbPara = grdinfo.CurrentRow.Cells("Region").Value
                    End If
                    info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' Each save in this branch is a separate update or insert, and a failing one
                    ' does not stop the later ones. Rs is overwritten by each save, so after the
                    ' branch it holds only the result of this Region save.
                    If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Region").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_Region").Value) <> -1 Then
                        ' Example: ID_Region = 75 makes this the last of the updates, on record
                        ' 75, with the new relation.
                        info._Id_TbPara = grdinfo.CurrentRow.Cells("ID_Region").Value
                        Dim l5iac As New ClsParameterAccess
                        ' When every id cell of the row holds an id, the Relation edit ends here
                        ' after 28 updates and no inserts.
                        Rs = l5iac._Update(info, _var_DataBase, _Path)
                    Else
                        Dim l5iac As New ClsParameterAccess
                        ' When every id cell of the row was DBNull, this is the 28th insert caused
                        ' by the single Relation edit.
                        Rs = Not l5iac._Insert(info, _var_DataBase, _Path) = -1
                    End If

                End If

                ' The reload runs after every edit on a record row, including an edit to a column
                ' that matches no branch and a save that failed.
                _LoadData(False)
            End If
        End If
    End Sub


End Class
