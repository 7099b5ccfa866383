' Ribbon command handlers for the main form's reports region. Most buttons only choose a type or
' selection value and pass it to a shared print helper (_Print_All_Form_BedehiKosor,
' _Print_SelectedPrs or _Print_FormAll), which does the work. The Janbazan handler builds its
' report inline instead. It shows a multi-select dialog, collects the checked IDs, queries a view
' and a hokm table with them, binds both to a Crystal report, sets the signer and organisation
' parameters, and shows a modal preview. Two more handlers open the database update dialog and a
' person-then-forms deletion flow.
Imports ClassLibrary_SartID
Imports ClassLibrary_Parameter
Imports ClassLibrary_PersonelManagement
Imports ClassLibrary_Hokm
Imports ClassLibrary_Kosor
Imports ClassLibrary_Bakhshodegi
Imports ClassLibrary_Others

Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibrary_Global.ClsGlobal

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Reports"

    ''' <summary>
    ''' Passes _All_Bedehi with two Nothing arguments. The other BedehiKosor handlers below differ
    ''' only in the calculation-type value they pass.
    ''' </summary>
    Private Sub BtnPrintTajamoeiForms_Bedehi_All_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_All.Click
        _Print_All_Form_BedehiKosor(ClsGlobal._Type_Calc_PadashPaianKhedmat._All_Bedehi, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The Handles clause, not the sub name, decides the wiring: this runs for BtnPrintHistoryForms
    ''' and calls the shared helper with False.
    ''' </summary>
    Private Sub BtnPrintAllForm580_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintHistoryForms.Click

        _Print_FormAll(False)

    End Sub

    ''' <summary>
    ''' The update dialog gets the current database type and opens at the screen's top-left corner.
    ''' Any result other than OK, including closing the dialog, takes the failure message branch.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnUpdate.Click

        Dim FrmUpdateDataBase As New FrmUpdateDataBase
        FrmUpdateDataBase._Var_Type_DataBase = ClsGlobal._Current_DataBase
        FrmUpdateDataBase.StartPosition = FormStartPosition.Manual
        FrmUpdateDataBase.Location = New Point(0, 0)

        If FrmUpdateDataBase.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("به روز رسانی با موفقیت انجام شد", MsgBoxStyle.Information, "عملیات موفق")
        Else
            MsgBox("به روز رسانی با مشکل مواجه شد", MsgBoxStyle.Information, "عملیات ناموفق")
        End If

    End Sub

    Private Sub BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Click
        _Print_All_Form_BedehiKosor(ClsGlobal._Type_Calc_PadashPaianKhedmat._All, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Wired to BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi. The longer sub name has no effect
    ''' on which command runs it.
    ''' </summary>
    Private Sub BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi_14030501_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.Click
        _Print_All_Form_BedehiKosor(ClsGlobal._Type_Calc_PadashPaianKhedmat._All_Prs_14030501, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes _By_Select_User where the sibling handlers pass a fixed category value.
    ''' </summary>
    Private Sub BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Click

        _Print_All_Form_BedehiKosor(ClsGlobal._Type_Calc_PadashPaianKhedmat._By_Select_User, Nothing, Nothing)

    End Sub

    Private Sub BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Click
        _Print_All_Form_BedehiKosor(ClsGlobal._Type_Calc_PadashPaianKhedmat._Erfagci_Estesnaii_Type5, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the Janbazan report inline. Dialog selection, ID collection, two searches, copy
    ''' setup, signer lookup and preview run in that order. Any exception on the way is reported by
    ''' the catch and nothing is printed.
    ''' </summary>
    Private Sub BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Click
        Try

            ' Print-all state with _ShowCheck True lets the user tick several rows. Only ticked
            ' rows, not the current row, are read later.
            Dim Frm As New FrmSelectViewAllForm
            Frm._Form_State = ClsGlobal._state._PrintAll
            Frm._Type_Select_Status = ClsGlobal._StateHokm._New
            Frm._Selection = ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Janbazan_FarzandShahid
            Frm._ShowCheck = True
            Frm.Text = " چاپ تجمعی آخرین فرم های بدهی كسور سنوات ارفاقی جانبازان و فرزندان شهداء  " & BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Text

            Dim BlShow As Boolean
            BlShow = True

            If BlShow = True Then
                Frm.StartPosition = FormStartPosition.Manual
                Frm.Location = New Point(0, 0)
                If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' The two lists fill independently, so they are not paired by index. Example:
                    ' three checked rows, one with a null ID_TbPrs, give three form IDs and two
                    ' person IDs.
                    Dim LstCurrent_Pk_ClsPrintAllFormWithOutPrs As New List(Of Long)
                    Dim LstCurrent_Pk_TbPrs As New List(Of Long)

                    For Each RowCheck As Janus.Windows.GridEX.GridEXRow In Frm.GrdInfo.GetCheckedRows
                        If Not IsDBNull(RowCheck.Cells("ID_ClsPrintAllForm").Value) Then
                            LstCurrent_Pk_ClsPrintAllFormWithOutPrs.Add(CType(RowCheck.Cells("ID_ClsPrintAllForm").Value, Long))
                        End If
                        If Not IsDBNull(RowCheck.Cells("ID_TbPrs").Value) Then
                            LstCurrent_Pk_TbPrs.Add(CType(RowCheck.Cells("ID_TbPrs").Value, Long))
                        End If

                    Next

                    Dim RptBedehi As New RptBedehiKosor_Erfaghi_Janbazan_FarzanShahid

                    ' NotLogged and Erfaghi_Type7 filter the view. Both ID lists are passed to the
                    ' search.
                    Dim info As New ClsTbHBedehiKosor_JanbazanView.infoTable
                    info._Selection = ClsTbHBedehiKosor_JanbazanView.Selection.NotLogged
                    info._Type_Bedhi = ClsGlobal._Type_Bedehi.Erfaghi_Type7

                    Dim tbl As ClsTbHBedehiKosor_JanbazanView = (New ClsTbHBedehiKosorAccess)._SearchView_ClsTbHBedehiKosor_JanbazanView(info, LstCurrent_Pk_ClsPrintAllFormWithOutPrs, LstCurrent_Pk_TbPrs)
                    ' The hokm search uses only the form ID list, selected by header.
                    ' _Fill_TBHokmBedehiShahedView then reshapes the result into the table the
                    ' subreport is bound to.
                    Dim infoHokm As New ClsHokm.InfoTable
                    infoHokm._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._BedehiKosor
                    infoHokm._selected = ClsGlobal._Selection._By_Header
                    Dim CurrentTblHokm As ClsHokm = (New ClsHokmAccess)._Search(infoHokm, LstCurrent_Pk_ClsPrintAllFormWithOutPrs, ClsGlobal._TypeDataBase.None, "")

                    Dim TblHokm = _Fill_TBHokmBedehiShahedView(CurrentTblHokm)


                    ' When _Intialize_Noskhe returns False, nothing is bound or shown and control
                    ' goes straight to disposing the selection dialog.
                    If _Intialize_Noskhe(tbl, ClsGlobal.Parameter._BedehiOKosor_Noskhe) = True Then

                        ' The sort is set on the table's default view before the table is handed
                        ' to the report.
                        tbl.DefaultView.Sort = "ID_TbHBedehiKosor"

                        ' The subreport is found by this exact name. If it is renamed in the
                        ' report file, the lookup throws, and the catch below shows the error.
                        RptBedehi.Subreports("RptHokmErfaghiShahed.rpt").SetDataSource(TblHokm)

                        RptBedehi.SetDataSource(tbl)

                        ' IIf evaluates both arms and returns Object, hence the later CType casts.
                        ' Example: 1125 and 1141 both become _Tehran_Shahr_EdarehKol because both
                        ' bounds are inclusive, while 1142 stays 1142.
                        Dim CurrentManateghDocument = IIf(_CurrentMantaghe >= 1100 And _CurrentMantaghe <= 1141, ClsGlobal._Manategh._Tehran_Shahr_EdarehKol, _CurrentMantaghe)

                        Dim info_Para As New ClsParameter.InfoTable
                        info_Para._Id_TbMantaghe = CurrentManateghDocument

                        ' Per-region overrides for the signer fields, taken from the _Modiran
                        ' source.
                        Dim TblParameterMisarelForThisDocument As ClsParameterView = (New ClsParameterAccess)._Search_View_License(info_Para, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)

                        ' The six signer values start from the global parameters of the mapped
                        ' region and are overridden below only when the lookup succeeds.
                        Dim NameRiasat, FamilyRiasat, PostRiasat, NameMisarel, FamilyMisarel, PostMisarel As String

                        NameRiasat = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameRiasat, CType(CurrentManateghDocument, ClsGlobal._Manategh))
                        FamilyRiasat = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyRiasat, CType(CurrentManateghDocument, ClsGlobal._Manategh))
                        PostRiasat = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostRiasat, CType(CurrentManateghDocument, ClsGlobal._Manategh))

                        NameMisarel = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameMisarel, CType(CurrentManateghDocument, ClsGlobal._Manategh))
                        FamilyMisarel = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyMisarel, CType(CurrentManateghDocument, ClsGlobal._Manategh))
                        PostMisarel = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostMisarel, CType(CurrentManateghDocument, ClsGlobal._Manategh))

                        ' Overrides apply only when exactly one row comes back, so zero or several
                        ' rows keep all six defaults. Each column is checked alone. Example: one
                        ' row with a null NameMisarel and the other columns filled replaces five
                        ' values and keeps the default NameMisarel.
                        If TblParameterMisarelForThisDocument.Rows.Count = 1 Then
                            NameRiasat = IIf(IsDBNull(TblParameterMisarelForThisDocument.Rows(0).Item("NameRiasat")), NameRiasat, TblParameterMisarelForThisDocument.Rows(0).Item("NameRiasat"))
                            FamilyRiasat = IIf(IsDBNull(TblParameterMisarelForThisDocument.Rows(0).Item("FamilyRiasat")), FamilyRiasat, TblParameterMisarelForThisDocument.Rows(0).Item("FamilyRiasat"))
                            PostRiasat = IIf(IsDBNull(TblParameterMisarelForThisDocument.Rows(0).Item("PostRiasat")), PostRiasat, TblParameterMisarelForThisDocument.Rows(0).Item("PostRiasat"))

                            NameMisarel = IIf(IsDBNull(TblParameterMisarelForThisDocument.Rows(0).Item("NameMisarel")), NameMisarel, TblParameterMisarelForThisDocument.Rows(0).Item("NameMisarel"))
                            FamilyMisarel = IIf(IsDBNull(TblParameterMisarelForThisDocument.Rows(0).Item("FamilyMisarel")), FamilyMisarel, TblParameterMisarelForThisDocument.Rows(0).Item("FamilyMisarel"))
                            PostMisarel = IIf(IsDBNull(TblParameterMisarelForThisDocument.Rows(0).Item("PostMisarel")), PostMisarel, TblParameterMisarelForThisDocument.Rows(0).Item("PostMisarel"))
                        End If

                        ' Name and family are joined with one space. If either is empty, a leading
                        ' or trailing space remains.
                        RptBedehi.SetParameterValue(ClsGlobal._NameModir, NameRiasat + " " + FamilyRiasat)
                        RptBedehi.SetParameterValue(ClsGlobal._NamePostModir, PostRiasat)
                        RptBedehi.SetParameterValue(ClsGlobal._NameMsMisarel, NameMisarel + " " + FamilyMisarel)
                        RptBedehi.SetParameterValue(ClsGlobal._NamePostMisarel, PostMisarel)
                        ' These two use _CurrentMantaghe directly, not the mapped region. For 1100
                        ' to 1141 the signers come from the mapped region while the organisation
                        ' name and code come from the original value.
                        RptBedehi.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CurrentMantaghe))
                        RptBedehi.SetParameterValue(ClsGlobal._NameCDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))

                        ' The preview is modal. The report is closed and the preview disposed only
                        ' after the user closes it.
                        Dim Frm_Print As New FrmPrint
                        Frm_Print.CrsViw.ReportSource = RptBedehi

                        Frm_Print.StartPosition = FormStartPosition.Manual
                        Frm_Print.Location = New Point(0, 0)


                        Frm_Print.ShowDialog()
                        RptBedehi.Close()
                        Frm_Print.Dispose()
                    End If
                End If
            ElseIf BlShow = False Then
                MsgBox("اطلاعاتی جهت فرآیند مد نظر در نرم افزار ثبت نگردیده است", MsgBoxStyle.Information, "عدم وجود اطلاعات برای فرآیند")
            End If
            ' Reached after the dialog closes with any result, but not when an exception jumps to
            ' the catch.
            Frm.Dispose()
        Catch ex As Exception
            ' A failed Crystal Reports engine start shows an install message. Any other
            ' exception shows its own message.
            If ex.Message = "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception." Then
                MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
            Else
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The four _Print_SelectedPrs handlers differ only in the selection value. Each passes True
    ''' and 0 unchanged.
    ''' </summary>
    Private Sub BtnPrintForm580ChangeVares_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Vares.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.ChangeVares, True, 0)

    End Sub

    Private Sub btnPrintForm580FotShaghel_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Fot_Shaghel.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.Fot_Shaghel, True, 0)

    End Sub
    Private Sub BtnPrintForm580FotBazneshaste_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Fot_Bazneshasteh.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.Fot_Bazneshasteh, True, 0)

    End Sub

    Private Sub BtnPrintForm580Bazneshastegi_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bazneshastegi.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.Bazneshastegi, True, 0)

    End Sub

    ''' <summary>
    ''' Two-step deletion. Pick one person from those matching ExistAllTypeHokm_OK, then open the
    ''' form list in delete state for that person. Cancelling the first dialog, or having no usable
    ''' current row, ends the handler with nothing done.
    ''' </summary>
    Private Sub BtnDeleteAllForm_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnDeleteForms.Click

        Dim FrmSelectPrs As FrmSelectPrsJanus = New FrmSelectPrsJanus
        FrmSelectPrs._SelectedType = ClsPrs._SelectedType.ExistAllTypeHokm_OK
        FrmSelectPrs.StartPosition = FormStartPosition.Manual
        FrmSelectPrs.Location = New Point(0, 0)

        If FrmSelectPrs.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' AndAlso short-circuits, so a Nothing current row stops the test before Cells is
            ' read.
            If Not IsNothing(FrmSelectPrs.GrdInfo.CurrentRow) AndAlso Not IsDBNull(FrmSelectPrs.GrdInfo.CurrentRow) AndAlso Not IsDBNull(FrmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) Then

                Dim FrmSelectViewAllForm As New FrmSelectViewAllForm
                ' The person's ID_TbPrs is passed as _Nserial so the second dialog lists only that
                ' person's forms.
                FrmSelectViewAllForm._Nserial = FrmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value
                FrmSelectViewAllForm._Form_State = ClsGlobal._state._Delete
                FrmSelectViewAllForm._Type_Select_Status = ClsGlobal._StateHokm._New
                FrmSelectViewAllForm._Selection = ClsPrintAllFormView.Selection.ExistAllTypeHokm
                FrmSelectViewAllForm.StartPosition = FormStartPosition.Manual
                FrmSelectViewAllForm.Location = New Point(0, 0)
                ' The result of the delete dialog is not examined. Whatever happens there is left
                ' to that form.
                FrmSelectViewAllForm.ShowDialog()

            End If
        End If
    End Sub

#End Region

End Class
