' Fills the CmbTypeHokm combo on FrmInsertBazneshastegi with the hokm types allowed by the current
' user's permissions, and prepares a FrmHistoryModiriat either to view a history header or to edit
' a fresh copy of it. _Initialize fetches the user's permission rows for a fixed list of
' permission types. A Select Case turns each TypePermission into one or more _AllTypeHokm ids,
' which are collected in an in-memory two-column table, and a DataView filter keeps each id from
' the permission branches to a single row. The table is then bound through a new, id-sorted view,
' and the _Intialized flag is set. _Fill_FormHistoryModiriat reads a header id from the first row
' of a caller's view and loads the history form with it; when asked to replace, it inserts a new
' header for the person in objClsPrs with the next serial and copies the old header's content into
' it.
Imports misarel.ClsTbUserPermissionData
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the list of hokm types the current user may pick in CmbTypeHokm. The permission rows
    ''' for _CurrentUser are fetched once, and each row's TypePermission selects one Case, which
    ''' contributes one or more _AllTypeHokm ids. Before any id is added, ObjView is filtered on it
    ''' and the row is added only when the filter finds nothing. Each call starts from a new empty
    ''' table and rebinds the combo, so calling it again replaces the list rather than appending to
    ''' it.
    ''' </summary>
    Public Sub _Initialize()
        ' In-memory table that becomes the combo's data source: Id_Domain holds an _AllTypeHokm
        ' value and Name_Domain holds the display text returned by GetString_AllTypeHokm for that
        ' value.
        Dim ObjTable_CmbTypeHokm As New DataTable
        ObjTable_CmbTypeHokm.TableName = "ClsDomain"
        ObjTable_CmbTypeHokm.Columns.Add("Id_Domain", GetType(Integer))
        ' Added without a type argument, so this column holds String values.
        ObjTable_CmbTypeHokm.Columns.Add("Name_Domain")
        Dim ObjTb_UserPermissionData As ClsTbUserPermissionData
        Dim ObjRow_UserPermissionData As DataRow
        ' ObjView stays on this same table for the whole loop, and each branch changes only its
        ' RowFilter. A DataView tracks rows added to its table, so Count also sees rows added
        ' earlier in the same loop, which is what makes the duplicate check work.
        Dim ObjView As New DataView
        ObjView.Table = ObjTable_CmbTypeHokm
        Dim ObjDataView As DataView

        ' Reused for every row added. Each add takes a fresh NewRow first, because the same
        ' DataRow object cannot be added to a table twice.
        Dim ObjRow_TypeAccsess As DataRow
        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
        ' Only the types in this list are searched, so a permission missing from it never reaches
        ' the Select Case below. A new Case needs its permission added here as well.
        Dim ObjInfoTable_UserPermissionData As New InfoTable
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Register_Hagh_Tadris)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_GhirRasmi_TamamVaght_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Esarat_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_Nehzat_All)

        ' Most Case branches below accept an _All value together with its _Pish counterpart, so
        ' either permission of a pair grants the same combo entries.
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_All_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Esarat_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_Nehzat_Pish)

        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_Bazneshastegi_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_Bazneshastegi_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_Fot_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_Fot_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_Vares_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_Vares_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form580_All_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_MadeTen_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_MadeTen_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Register_Takafol)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Register_HistoryModiriat_Gangzade)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._SodorHokmVaghfeKhedmati_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._SodorHokmVaghfeKhedmati_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_VaghfeKhedmati_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_VaghfeKhedmati_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_CurrentHokm_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_CurrentHokm_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_BedehiKosor_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_BedehiKosor_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_Form_Five_One_All_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._SodorHokm_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._SodorHokm_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_MoafiatAzKosor_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_MoafiatAzKosor_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_FormAzKarOftadegi_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_FormAzKarOftadegi_Pish)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_HazineSafar_All)
        ObjInfoTable_UserPermissionData._Lst_TypePermission.Add(_Permission_Bazneshastegi._Sodor_HazineSafar_Pish)

        ' The search is scoped to the logged-in user as well as to the type list above.
        ObjInfoTable_UserPermissionData._ID_TbUser = _CurrentUser
        Dim ObjAccess_UserPermissionData As New ClsTbUserPermissionAccess

        ' Returns the user's permission rows, each carrying a TypePermission column. If the user
        ' holds none of the listed types, the loop does nothing and the combo can only receive the
        ' entry added after the loop.
        ObjTb_UserPermissionData = ObjAccess_UserPermissionData._Search(ObjInfoTable_UserPermissionData, ObjInfoTable_UserPermissionData._Lst_TypePermission)
        ' Rows may arrive in any order, and several rows can map to the same hokm type. For
        ' example, with both _Sodor_BedehiKosor_All and
        ' _Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish, _BedehiKosor_GhirRasmi is added once:
        ' whichever row comes second finds Count = 1 and adds nothing.
        For Each ObjRow_UserPermissionData In ObjTb_UserPermissionData.Rows

            ' CType throws if the column holds a value that cannot convert to Integer, such as
            ' DBNull. Select Case runs only the first Case whose values match, so a permission
            ' listed in two Case clauses is handled by the earlier one.
            Select Case CType(ObjRow_UserPermissionData("TypePermission"), Integer)
                Case _Permission_Bazneshastegi._Register_Hagh_Tadris
                    ' Pointing the view at the same table again keeps it on ObjTable_CmbTypeHokm.
                    ' Branches that skip this step still filter that table, because the view was
                    ' bound to it before the loop.
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ' The filter is built from the numeric id, so Count is 0 exactly when no row
                    ' with that Id_Domain exists in the table yet.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Register_Hagh_Tadris
                    If ObjView.Count = 0 Then
                        ' NewRow only creates a detached row with the table's columns. It joins
                        ' the table, and so becomes visible to the filtered view, only at
                        ' Rows.Add.
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Register_Hagh_Tadris
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Register_Hagh_Tadris)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' The general bedehi kosor permission grants up to eight ids: _BedehiKosor_All,
                ' _BedehiKosor_GhirRasmi, _BedehiKosor_Hagh_Tadris, the Estesnaii, Esarat and
                ' Razmande erfaghi ids, the Janbazan id and the Nehzat id. Each is checked
                ' separately, so ids already added by a narrower permission row are skipped while
                ' the rest are still added.
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_All_Pish
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_All
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_All
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_All)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ' The same filter-then-add step repeats for each id; the single ObjView is
                    ' reused, and each new RowFilter replaces the previous one.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_GhirRasmi
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_GhirRasmi
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_GhirRasmi)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Hagh_Tadris
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Hagh_Tadris
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Hagh_Tadris)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Erfaghi_Esarat
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Erfaghi_Esarat
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Erfaghi_Esarat)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If


                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Erfaghi_Razmande
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Erfaghi_Razmande
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Erfaghi_Razmande)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If

                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If


                ' Narrow permission contributing only _BedehiKosor_GhirRasmi, which the general
                ' bedehi branch may already have added; in that case Count is 1 and nothing is
                ' added.
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_GhirRasmi_TamamVaght_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_GhirRasmi
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_GhirRasmi
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_GhirRasmi)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' This branch and the following bedehi branches leave ObjView.Table alone and rely
                ' on the binding made before the loop.
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_Pish


                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Hagh_Tadris
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Hagh_Tadris
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Hagh_Tadris)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
                    ' _BedehiKosor_Erfaghi_Estesnaii is also one of the general bedehi branch's
                    ' ids, so whichever of the two rows is read first adds it.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Esarat_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Esarat_Pish
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_Pish
                    ' Shares _BedehiKosor_Erfaghi_Razmande with the general bedehi branch; the
                    ' filter keeps a single entry whatever the row order.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_Erfaghi_Razmande
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_Erfaghi_Razmande
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_Erfaghi_Razmande)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_Nehzat_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_Nehzat_Pish

                    ' _BedehiKosor_GhirRasmi_Nehzat_After_1402 is also the last id added by the
                    ' general bedehi branch; if that row came first, Count is 1 here and nothing
                    ' is added.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish
                    ' _BedehiKosor_SanavatErfaghi_Janbazan is added here only if neither this
                    ' permission pair nor the general bedehi branch has already added it.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' Each single Form580 permission pair adds one id: _Bazneshastegi here, _Fot and
                ' _Change in the next two branches. The combined Form580 branch further down can
                ' add all three.
                Case _Permission_Bazneshastegi._Sodor_Form580_Bazneshastegi_All, _Permission_Bazneshastegi._Sodor_Form580_Bazneshastegi_Pish

                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Bazneshastegi
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Bazneshastegi
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Bazneshastegi)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If

                Case _Permission_Bazneshastegi._Sodor_Form580_Fot_All, _Permission_Bazneshastegi._Sodor_Form580_Fot_Pish
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ' _Fot can also come from the combined Form580 permission; whichever row is
                    ' read first adds it.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Fot
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Fot
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Fot)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_Form580_Vares_All, _Permission_Bazneshastegi._Sodor_Form580_Vares_Pish
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ' The Vares permission pair maps to the _Change id, not to an id of its own
                    ' name.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Change
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Change
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Change)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If

                ' The combined Form580 permission adds _Bazneshastegi, _Fot and _Change in turn.
                ' Each is skipped if a single Form580 permission has already put it in the table.
                Case _Permission_Bazneshastegi._Sodor_Form580_All, _Permission_Bazneshastegi._Sodor_Form580_All_Pish
                    ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Bazneshastegi
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Bazneshastegi
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Bazneshastegi)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Fot
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Fot
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Fot)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If

                    ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                    If ObjTable_CmbTypeHokm.Rows.Count <> 0 Then
                        ObjView.Table = ObjTable_CmbTypeHokm
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Change
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Change
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Change)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' IIf yields the MadeTen permission values only when _CurrentMantaghe is
                ' _Manategh._Test. In any other region both Case values are -1, so a MadeTen
                ' permission does not match this branch and no _MadeTen entry is added. IIf
                ' evaluates both of its branches every time, and it returns Object, which Select
                ' Case compares against the Integer value.
                Case IIf(_CurrentMantaghe = _Manategh._Test, _Permission_Bazneshastegi._Sodor_MadeTen_Pish, -1),
                     IIf(_CurrentMantaghe = _Manategh._Test, _Permission_Bazneshastegi._Sodor_MadeTen_All, -1)
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._MadeTen
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._MadeTen
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._MadeTen)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All, _Permission_Bazneshastegi._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish

                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' The registration permissions have no _Pish counterpart; each maps to exactly one
                ' id.
                Case _Permission_Bazneshastegi._Register_Takafol
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Register_Takafol
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Register_Takafol
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Register_Takafol)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Register_HistoryModiriat_Gangzade
                    ' Both halves of the OR name the same id, _Register_History_FogholadeModiriat,
                    ' the only history id added in this method.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Register_History_FogholadeModiriat & " or Id_Domain=" & _AllTypeHokm._Register_History_FogholadeModiriat
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Register_History_FogholadeModiriat
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Register_History_FogholadeModiriat)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' Maps either VaghfeKhedmati permission to the single _Sodor_HokmVaghfeKhedmati
                ' id.
                Case _Permission_Bazneshastegi._SodorHokmVaghfeKhedmati_All, _Permission_Bazneshastegi._SodorHokmVaghfeKhedmati_Pish
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_HokmVaghfeKhedmati
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_HokmVaghfeKhedmati
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_HokmVaghfeKhedmati)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' The combined five-one permission adds all three five-one ids. The three narrower
                ' five-one permissions below each add just one of them, with the same duplicate
                ' check, so any mix of these rows yields at most three entries.
                Case _Permission_Bazneshastegi._Sodor_Form_Five_One_All, _Permission_Bazneshastegi._Sodor_Form_Five_One_All_Pish
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Form_Five_One_BedehiKosor)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If

                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Form_Five_One_CurrentHokm)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_Form_Five_One_VaghfeKhedmati_All,
                    _Permission_Bazneshastegi._Sodor_Form_Five_One_VaghfeKhedmati_Pish
                    ' _Sodor_Form_Five_One_VaghfeKhedmati is also added by the combined five-one
                    ' branch; the filter keeps one entry.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_Form_Five_One_BedehiKosor_All,
                    _Permission_Bazneshastegi._Sodor_Form_Five_One_BedehiKosor_Pish
                    ' Shares _Sodor_Form_Five_One_BedehiKosor with the combined five-one branch.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Form_Five_One_BedehiKosor)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_Form_Five_One_CurrentHokm_All,
                    _Permission_Bazneshastegi._Sodor_Form_Five_One_CurrentHokm_Pish
                    ' Shares _Sodor_Form_Five_One_CurrentHokm with the combined five-one branch.
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Form_Five_One_CurrentHokm)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                ' This branch and the remaining branches each map an _All/_Pish pair to a single
                ' id, with no other permission adding that id.
                Case _Permission_Bazneshastegi._SodorHokm_All,
                    _Permission_Bazneshastegi._SodorHokm_Pish
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._Sodor_Hokm
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Sodor_Hokm
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Sodor_Hokm)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_MoafiatAzKosor_All, _Permission_Bazneshastegi._Sodor_MoafiatAzKosor_Pish

                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._MoafiatAzKosor
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._MoafiatAzKosor
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._MoafiatAzKosor)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_All,
                    _Permission_Bazneshastegi._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_Pish

                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_FormAzKarOftadegi_All,
                    _Permission_Bazneshastegi._Sodor_FormAzKarOftadegi_Pish
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._FormAzKarOftadegi
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._FormAzKarOftadegi
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._FormAzKarOftadegi)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
                Case _Permission_Bazneshastegi._Sodor_HazineSafar_All,
                    _Permission_Bazneshastegi._Sodor_HazineSafar_Pish
                    ObjView.RowFilter = "Id_Domain=" & _AllTypeHokm._HazineSafar
                    If ObjView.Count = 0 Then
                        ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
                        ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._HazineSafar
                        ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._HazineSafar)
                        ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
                    End If
            End Select
        Next
        ' Runs after the loop and regardless of the user's permissions, adding _Test without the
        ' duplicate check. No permission branch above adds _Test, so it appears at most once per
        ' call.
        If _CurrentMantaghe = _Manategh._Setad_MadaresGhir Or _CurrentMantaghe = _Manategh._Setad_MadaresGhir Then
            ObjRow_TypeAccsess = ObjTable_CmbTypeHokm.NewRow
            ObjRow_TypeAccsess("Id_Domain") = _AllTypeHokm._Test
            ObjRow_TypeAccsess("Name_Domain") = GetString_AllTypeHokm(_AllTypeHokm._Test)
            ObjTable_CmbTypeHokm.Rows.Add(ObjRow_TypeAccsess)
        End If
        ' A fresh view is needed because ObjView still carries the last branch's RowFilter and
        ' would show at most one row. The new view has no filter and sorts by id, so the combo
        ' order follows Id_Domain rather than the order in which permission rows were read.
        ObjView = New DataView
        ObjView.Table = ObjTable_CmbTypeHokm
        ObjView.Sort = "Id_Domain asc"
        ' ValueMember and DisplayMember are set before DataSource, so the combo binds with these
        ' columns as soon as the source arrives. SelectedValue then returns the Id_Domain integer.
        CmbTypeHokm.ValueMember = "Id_Domain"
        CmbTypeHokm.DisplayMember = "Name_Domain"
        CmbTypeHokm.DataSource = ObjView
        ' Binding a non-empty source selects its first item; setting the index to -1 clears that,
        ' so no hokm type starts out selected.
        CmbTypeHokm.SelectedIndex = -1

        ' Set last, so code that checks _Intialized finds CmbTypeHokm already bound. Selection
        ' events raised during the binding above run before this assignment.
        _Intialized = True

    End Sub

    ''' <summary>
    ''' Prepares a FrmHistoryModiriat for the header whose id is in the first row of ObjView.
    ''' Without _Var_Replaced, it only points the form at that header, or at -1 when the id is
    ''' DBNull, and loads it. With _Var_Replaced, it also inserts a new header of type
    ''' _Var_Type_History for the person in the first row of objClsPrs and copies the old header's
    ''' content into it. ObjView must hold at least one row, or ObjView(0) throws.
    ''' </summary>
    Sub _Fill_FormHistoryModiriat(ByRef ObjFrmHistoryModiriat As FrmHistoryModiriat, ByRef ObjView As DataView,
                                         Optional ByVal _Var_Replaced As Boolean = False,
                                         Optional _Var_Type_History As _Type_History = _Type_History._FogholadeModiriat)
        Dim ObjInfoTable_HistoryModiriat As InfoTable
        Dim ObjInfoTable_HeaderHistoryModiriat As ClsTbHeaderHistoryModiriatData.InfoTable
        Dim ObjTb_HeaderHistoryModiriatData As ClsTbHeaderHistoryModiriatData

        ' The id goes into both the current and the _Edit fields, so the form starts out viewing
        ' and editing the same header. When the id is DBNull, only the current id becomes -1 and
        ' _Edit keeps whatever value it already had.
        If Not IsDBNull(ObjView(0)("ID_TbHeaderHistoryModiriat")) Then
            ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat = ObjView(0)("ID_TbHeaderHistoryModiriat")
            ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat_Edit = ObjView(0)("ID_TbHeaderHistoryModiriat")
        Else
            ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat = -1
        End If

        ' Loads with the ids set just above. In the replace path the current id changes after this
        ' call, so this load reflects the original header.
        ObjFrmHistoryModiriat._LoadData_HistoryModiriat(False)

        ' Replace path: at the end, _Nserial_ID_TbHeaderHistoryModiriat holds the new header's id
        ' while _Edit still points at the original header.
        If _Var_Replaced Then
            If Not IsDBNull(ObjView(0)("ID_TbHeaderHistoryModiriat")) Then
                ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat_Edit = ObjView(0)("ID_TbHeaderHistoryModiriat")
            Else
                ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat = -1
            End If
            ' New header for the same person, stamped with _CurrentUser and _CurrentDate, a status
            ' value of 5 and the requested history type.
            ObjInfoTable_HeaderHistoryModiriat = New ClsTbHeaderHistoryModiriatData.InfoTable
            ObjInfoTable_HeaderHistoryModiriat._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
            ObjInfoTable_HeaderHistoryModiriat._ID_TbUser_TbHeaderHistoryModiriat = _CurrentUser
            ObjInfoTable_HeaderHistoryModiriat._DateModified_TbHeaderHistoryModiriat = _CurrentDate
            ObjInfoTable_HeaderHistoryModiriat._Status_TbHeaderHistoryModiriat = 5
            ObjInfoTable_HeaderHistoryModiriat._Type_TbHeaderHistoryModiriat = _Var_Type_History

            ' Separate query object used to read the person's existing header serial; the search
            ' is by serial for that ID_TbPrs.
            Dim ObjInfoTable_HeaderHistoryModiriatData As New ClsTbHeaderHistoryModiriatData.InfoTable
            ObjInfoTable_HeaderHistoryModiriatData._Selection = ClsTbH580Data.Selection._serial
            ObjInfoTable_HeaderHistoryModiriatData._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
            Dim ObjTb_HeaderHistoryModiriatData_temp As ClsTbHeaderHistoryModiriatData = New ClsTbHeaderHistoryModiriatAccess().Search_ClsTbHeaderHistoryModiriatData(ObjInfoTable_HeaderHistoryModiriatData)
            ' The serial is set only when the search returns exactly one row. For example, a
            ' stored serial of 3 gives the new header 4. With zero rows or several rows, the
            ' serial stays at whatever the new InfoTable holds.
            If ObjTb_HeaderHistoryModiriatData_temp.Rows.Count = 1 Then
                ObjInfoTable_HeaderHistoryModiriat._Serial_TbHeaderHistoryModiriat = ObjTb_HeaderHistoryModiriatData_temp.Rows(0)("Serial_TbHeaderHistoryModiriat") + 1
            End If
            ' Insert returns the new header's id, which becomes the form's current id. A return of
            ' -1 is treated as failure below.
            ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat = New ClsTbHeaderHistoryModiriatAccess().Insert(ObjInfoTable_HeaderHistoryModiriat)

            ' _Insert_All copies from the original header id, read again from ObjView, to the new
            ' header. It is skipped when the insert returned -1, which leaves the form's current
            ' id at -1.
            If ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat <> -1 Then
                Call New ClsTbHeaderHistoryModiriatAccess()._Insert_All(ObjView(0)("ID_TbHeaderHistoryModiriat"), ObjFrmHistoryModiriat._Nserial_ID_TbHeaderHistoryModiriat, _TypeDataBase.None, "")
            End If
        End If

    End Sub

End Class
