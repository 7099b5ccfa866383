' Sets up the main ribbon for the current software and user: it first switches off the commands in
' every ribbon group, then turns on only what the user's role and permission rows allow.
' _intiliaze reads shared state from ClsGlobal (current software, region, user and database type).
' It looks up the user's access row for the current software. An "admin" row gets a fixed command
' set for each software. Any other single row gets the options items plus whatever its permission
' rows grant. Support, update and report commands are enabled for everyone at the end, and the
' first visible tab is selected.
Imports Janus.Windows.Ribbon

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run after the ClsGlobal values it reads are set, because every decision below depends
    ''' on them. Assignments such as Enabled = 1 or 0 rely on Visual Basic's implicit
    ''' numeric-to-Boolean conversion: 0 becomes False and any nonzero value becomes True.
    ''' </summary>
    Public Sub _intiliaze()

        ' tb holds the search criteria for the access lookup, cl runs the search, and dt receives
        ' the matching rows.
        Dim tb As ClsTbUserData.InfoTable
        Dim cl As ClsTbUserAccess
        Dim dt As ClsTbUserData
        ' Hidden before any role logic. Nothing later in this method makes it visible again;
        ' permission case 99 only enables it.
        BtnRegisterCalrorio.Visible = 0


        ' A current software value of 0 skips all role and permission handling. Only this hidden
        ' button and the support, update and report settings at the end then apply.
        If ClsGlobal._Current_Software <> 0 Then


            ' Baseline for every later grant: each tab and group is enabled, but every
            ' ButtonCommand listed directly in a group's Commands is disabled. The role branches
            ' below only switch single commands back on. Moving this loop after them would wipe
            ' out the grants.
            For Each tb_s As RibbonTab In RbnMain.Tabs
                tb_s.Enabled = 1
                For Each gb_s As RibbonGroup In tb_s.Groups

                    gb_s.Enabled = 1
                    For Each cmd_s As ButtonCommand In gb_s.Commands
                        cmd_s.Enabled = 0

                    Next

                Next

            Next


            ' The test region shows and enables the key, license, local database and lower-level
            ' receive buttons. Every other region hides and disables the first four sets.
            If (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test) Then
                BtnKey.Visible = True
                BtnKey.Enabled = 1
                BtnLicense.Visible = True
                BtnLicense.Enabled = 1
                BtnLicenseFromSite.Visible = True
                BtnLicenseFromSite.Enabled = 1
                BtnMainDataBaseLocal.Visible = True
                BtnMainDataBaseLocal.Enabled = 1
                BtnRecive_Data_From_Lower.Visible = True
                BtnRecive_Data_From_Lower.Enabled = 1
            Else
                BtnKey.Visible = False
                BtnKey.Enabled = False
                BtnLicense.Visible = False
                BtnLicense.Enabled = False
                BtnLicenseFromSite.Visible = False
                BtnLicenseFromSite.Enabled = False
                BtnMainDataBaseLocal.Visible = False
                BtnMainDataBaseLocal.Enabled = False
            End If

            ' These collective print buttons are set off explicitly here. Among the permission
            ' codes below, only the print-forms cases (16/27, 17/26, 18/28, 19/29, 20/30 and the
            ' paired Bedehi codes) turn any of them back on.
            BtnPrintTajamoeiForms.Enabled = 0
            BtnPrintTajamoeiForms_Bazneshastegi.Enabled = 0
            BtnPrintTajamoeiForms_Bedehi.Enabled = 0
            BtnPrintTajamoeiForms_Fot.Enabled = 0
            BtnPrintTajamoeiForms_Fot_Bazneshasteh.Enabled = 0
            BtnPrintTajamoeiForms_Fot_Shaghel.Enabled = 0
            BtnPrintTajamoeiForms_Vares.Enabled = 0
            ' Help, about, change and connect stay usable for every user once a software is
            ' selected, whatever their access row says.
            BtnHelp.Enabled = 1
            RbgAbout.Enabled = 1
            BtnAbout.Enabled = 1
            BtnChange.Enabled = 1
            RbgConnect.Enabled = 1
            BtnConnect.Enabled = 1
            ' Visible only while the region is the test region. The same comparison also drives
            ' RbgAdministrator and BtnPrepareCalrorio further down.
            BtnDefineRegion.Visible = (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test)


            ' Builds a query for this user's access row within the group equal to the current
            ' software id. The same user can therefore have a different role in each software.
            tb = New ClsTbUserData.InfoTable

            tb._ID_TbUser = _CurrentUser
            tb._ID_Group = _Current_Software
            cl = New ClsTbUserAccess
            dt = cl._Search(tb)
            ' Exactly one matching row is required. With zero rows or several rows, neither the
            ' admin nor the permission branch runs, so all group commands stay disabled apart from
            ' the explicit settings before and after this block.
            If dt.Rows.Count = 1 Then
                ' Both sides are lowercased, so the role name matches regardless of case. For
                ' example, "Admin" or "ADMIN" in NameK becomes "admin" and takes the admin path.
                If dt.Rows(0)("NameK").ToString.ToLower = "admin".ToLower Then


                    ' Admin permissions are fixed per software rather than read from permission
                    ' rows. Software values not listed here leave the admin with only the baseline
                    ' and the final common settings.
                    Select Case ClsGlobal._Current_Software


                        Case _Faraiand.Bazneshastegi


                            ' In the Setad_Majles region the report tab is skipped here. The
                            ' unconditional RbtReport assignment near the end of the method still
                            ' enables it for every user.
                            If ClsGlobal._CurrentMantaghe <> _Manategh._Setad_Majles Then
                                RbtReport.Enabled = 1

                            End If


                            ' The report builder group and its button are set off explicitly for
                            ' Bazneshastegi admins, while the report system group beside it is
                            ' enabled.
                            RbgReportBuilder.Enabled = 0
                            BtnReportBuilder.Enabled = 0


                            ' From here on, the Bazneshastegi admin gets report, update, database
                            ' backup and restore, and the post and job-field management commands.
                            ' The Options tab is set just after.
                            RbgReportSystem.Enabled = 1
                            BtnAmalKardeBedehiKosor.Enabled = 1
                            BtnReportForm580.Enabled = 1
                            RbgUpdateDatabase.Enabled = 1
                            BtnUpdate.Enabled = 1

                            RbtDataBase.Enabled = 1
                            RbgdataBase.Enabled = 1
                            BtnBackUp.Enabled = 1
                            BtnRestore.Enabled = 1

                            BtnSakhtiKarPost.Enabled = 1
                            BtnFoghadeModiriatPost.Enabled = 1
                            BtnViewPost.Enabled = 1
                            BtnViewReshtehShoghli.Enabled = 1


                            RbtOptions.Enabled = 1

                            ' Enabled and Visible use the same region test, so outside the test
                            ' region the administrator group is both hidden and inert.
                            RbgAdministrator.Enabled = ClsGlobal._CurrentMantaghe = _Manategh._Test
                            RbgAdministrator.Visible = ClsGlobal._CurrentMantaghe = _Manategh._Test

                            BtnUpdateInfoModiran.Enabled = 1

                            ' User management, permission editing and the general options come
                            ' together for the admin, along with the three Form 580 check boxes in
                            ' the detail options group.
                            RbgAdmin.Enabled = 1
                            BtnUser.Enabled = 1
                            BtnPermision.Enabled = 1
                            RbgOption.Enabled = 1
                            BtnOptionAll.Enabled = 1


                            BtnEditUser.Enabled = 1

                            RbgDetailOptionSystem.Enabled = 1
                            CkbViewHoghoghForm580.Enabled = 1
                            CkbViewInfoForm580.Enabled = 1
                            CkbPrintOkForm580.Enabled = 1


                            ' The admin gets the CALRORIO tab and the post matching command, but
                            ' not the register commands. Those come only from the permission cases
                            ' 99 and Software 4 rows.
                            RtbCalrorio.Enabled = 1

                            RbgOtherCalrorio.Enabled = 1
                            BtnMatch_Post_Xpost.Enabled = 1

                            '===========================================================   data

                            RbgData.Enabled = 1
                            ' All receive commands of the data group are granted together here.
                            ' Non-admins get them separately through permission codes 37, 38 and
                            ' 39.
                            BtnReciveInfo.Enabled = 1
                            BtnReciveHokm_Form580_DeleteHistory.Enabled = 1
                            BtnReciveHokm_Form580_UpdateHistory.Enabled = 1
                            BtnReciveTajmiHokmTatbigh.Enabled = 1
                            BtnReciveHokm_BedehiKosor_DeleteHistory.Enabled = 1
                            BtnReciveHokm_BedehiKosor_UpdateAll.Enabled = 1
                            BtnReciveForm502.Enabled = 1


                            ' Export tab access for admins is limited to the region group's
                            ' send-Form-580 command.
                            RbtExport.Enabled = 1
                            RbgRegion.Enabled = 1
                            BtnSendForm580ToSite.Enabled = 1


                            ' Conversion is offered only when the database type is network or
                            ' local SQL Server Express. For any other database type BtnConvert
                            ' keeps its baseline disabled state.
                            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                                BtnConvert.Enabled = 1
                            End If


                            ' Shown and enabled only when the current user id is 0. Any other id
                            ' hides the button even for an admin.
                            BtnRepareDatabaseForDemo.Visible = (ClsGlobal._CurrentUser = 0)
                            BtnRepareDatabaseForDemo.Enabled = (ClsGlobal._CurrentUser = 0)

                            ' Receiving CALRORIO data is granted to the Bazneshastegi admin in
                            ' every region. Preparing it, just below, is tied to the test region.
                            BtnRecieveCalrorio.Enabled = 1


                            ' CALRORIO preparation is available only on test-region installations.
                            BtnPrepareCalrorio.Visible = ClsGlobal._CurrentMantaghe = _Manategh._Test
                            BtnPrepareCalrorio.Enabled = ClsGlobal._CurrentMantaghe = _Manategh._Test

                        ' HoghoghOMazaya admins get info, backup and restore, receive info, hokm
                        ' and options commands. They get no CALRORIO or export commands.
                        Case _Faraiand.HoghoghOMazaya


                            ' Info viewing, editing and inserting are all enabled. None of these
                            ' are set in the Bazneshastegi branch.
                            RbtInfo.Enabled = 1
                            RbgInfo.Enabled = 1
                            BtnInfo.Enabled = 1
                            BtnEditInfo.Enabled = 1
                            BtnInsertInfo.Enabled = 1

                            ' Unlike the Bazneshastegi branch, RbgdataBase is not set here. Only
                            ' the tab and the two buttons are.
                            RbtDataBase.Enabled = 1
                            BtnBackUp.Enabled = 1
                            BtnRestore.Enabled = 1

                            RbtDataBase.Enabled = 1

                            RbgData.Enabled = 1
                            BtnReciveInfo.Enabled = 1


                            ' The whole hokm command set is enabled for HoghoghOMazaya admins,
                            ' except the two delete-hokm buttons, which are set only by the
                            ' Software 4 region check below.
                            RbtHokm.Enabled = 1
                            RbgHokm.Enabled = 1
                            BtnPishHokm.Enabled = 1
                            BtnOKHokm.Enabled = 1
                            BtnPrintOKHokm.Enabled = 1
                            BtnPrintHesab.Enabled = 1
                            BtnPishEditHokm.Enabled = True

                            RbtOptions.Enabled = 1
                            RbgOption.Enabled = 1
                            BtnOptionAll.Enabled = 1
                        ' No settings for Tahavol admins, so they end with the baseline, the
                        ' common settings before this block and those after it.
                        Case _Faraiand.Tahavol


                    End Select

                Else


                    ' Every non-admin user with a single access row gets the Options tab and the
                    ' modiran update command, before and independent of any permission rows.
                    RbtOptions.Enabled = 1


                    RbgAdministrator.Enabled = ClsGlobal._CurrentMantaghe = _Manategh._Test
                    RbgAdministrator.Visible = ClsGlobal._CurrentMantaghe = _Manategh._Test

                    BtnUpdateInfoModiran.Enabled = 1


                    ' Permission rows are searched by user only, not by software. The Software
                    ' column is checked row by row below, and rows whose Software is neither 1 nor
                    ' 4 are ignored.
                    Dim infoPermission As New ClsTbUserPermissionData.InfoTable
                    infoPermission._ID_TbUser = _CurrentUser
                    Dim tblPermission = New ClsTbUserPermissionAccess()._Search(infoPermission, Nothing)
                    ' Each row can only turn items on, never off, so the result is the union of
                    ' all rows and does not depend on their order. For example, a row with code 40
                    ' and another with code 41 together give backup and restore, both under the
                    ' database tab.
                    For i = 0 To tblPermission.Rows.Count - 1
                        ' The Software field is compared as read from the row, with Is = 1 and Is
                        ' = 4 picking the branch. No case handles any other value.
                        Select Case tblPermission.Rows(i)("Software")

                            Case Is = 1
                                ' No branch of this select sets anything, so the TypePermission of
                                ' a Software 1 row makes no difference. Only the visibility
                                ' settings after it take effect.
                                Select Case CInt(tblPermission.Rows(i)("TypePermission"))
                                    Case 1

                                    Case 35

                                    Case 4

                                    Case 9, 14

                                    Case 7

                                    Case 5

                                    Case 6

                                    Case 8

                                    Case 10

                                    Case 13

                                    Case 12

                                    Case 36

                                    Case 37

                                    Case 38

                                    Case 39
                                End Select

                                ' Software 1 rows change visibility only. The hokm commands become
                                ' visible, but their enabled state is left as the baseline loop
                                ' and the other branches set it.
                                RbtHokm.Visible = True
                                RbgHokm.Visible = True
                                BtnPishHokm.Visible = True
                                BtnOKHokm.Visible = True
                                BtnPrintOKHokm.Visible = True
                                BtnPrintHesab.Visible = True
                                BtnDeletePishHokms.Visible = True
                                BtnDeleteOkHokms.Visible = True
                                BtnPishEditHokm.Visible = True

                            Case Is = 4


                                ' Both operands test the same region, so the hokm commands,
                                ' including the delete buttons and BtnDeleteInfoPrs, are enabled
                                ' only in the Setad_MadaresGhir region, for every Software 4 row
                                ' whatever its TypePermission.
                                If _CurrentMantaghe = _Manategh._Setad_MadaresGhir Or _CurrentMantaghe = _Manategh._Setad_MadaresGhir Then
                                    RbtHokm.Enabled = 1
                                    RbgHokm.Enabled = 1
                                    BtnPishHokm.Enabled = 1
                                    BtnOKHokm.Enabled = 1
                                    BtnPrintOKHokm.Enabled = 1
                                    BtnPrintHesab.Enabled = 1
                                    BtnDeletePishHokms.Enabled = 1
                                    BtnDeleteOkHokms.Enabled = 1
                                    BtnDeleteInfoPrs.Enabled = 1
                                    BtnPishEditHokm.Enabled = True

                                End If
                                ' Every Software 4 row, whatever its TypePermission, enables the
                                ' CALRORIO tab, the register group and BtnRegisterCalrorio_PlanB.
                                RtbCalrorio.Enabled = 1
                                RbgRegisterCalrorio.Enabled = 1
                                BtnRegisterCalrorio_PlanB.Enabled = 1

                                ' Select Case runs only the first matching Case. A code listed in
                                ' an empty Case (such as 102, 103 or 21–25) therefore grants
                                ' nothing extra, and no later Case is reached for it.
                                Select Case CInt(tblPermission.Rows(i)("TypePermission"))


                                    Case 40


                                        ' Code 40 gives backup only. Restore comes separately from
                                        ' code 41, and both need the database tab and group.
                                        RbtDataBase.Enabled = 1
                                        RbgdataBase.Enabled = 1
                                        BtnBackUp.Enabled = 1

                                    ' Three code lists share the delete actions. This one enables
                                    ' both delete buttons, the next only BtnDeleteForms, and the
                                    ' third only BtnDeletePishForms.
                                    Case 44, 45, 46, 47, 48, 115, 151, 160, 169, 178, 188, 197, 206, 215
                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnDeleteForms.Enabled = 1
                                        BtnDeletePishForms.Enabled = 1

                                    Case 54, 55, 56, 57, 58, 117, 153, 162, 171, 180, 190, 199, 208, 217
                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnDeleteForms.Enabled = 1
                                    Case 49, 50, 51, 52, 53, 116, 152, 161, 170, 179, 189, 198, 207, 216

                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnDeletePishForms.Enabled = 1

                                    ' These codes are matched so that nothing is done for them.
                                    ' They still get the CALRORIO items already set above for
                                    ' every Software 4 row.
                                    Case 102, 103
                                    Case 1, 2, 3, 4, 5, 71, 194, 212 'ثبت پیش فرم

                                        ' Enables pre-form entry, form approval and pre-edit of
                                        ' the hokm. Codes 6–10, 72, 195 and 213 below give the
                                        ' same without BtnOkForms, and codes 11–15, 196 and 214
                                        ' give only BtnOkForms.
                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnPishForms.Enabled = 1
                                        BtnOkForms.Enabled = 1
                                        BtnPishEditHokmBaz.Enabled = 1

                                    Case 239

                                        ' Codes 239 and 240 each enable one report in the report
                                        ' system group. The final common settings also enable the
                                        ' report tab and group for everyone.
                                        RbtReport.Enabled = 1
                                        RbgReportSystem.Enabled = 1
                                        BtnReportPadashPaianKhedmat.Enabled = 1

                                    Case 240

                                        RbtReport.Enabled = 1
                                        RbgReportSystem.Enabled = 1
                                        BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei.Enabled = 1

                                    Case 11, 12, 13, 14, 15, 196, 214
                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnOkForms.Enabled = 1

                                    Case 6, 7, 8, 9, 10, 72, 195, 213
                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnPishForms.Enabled = 1
                                        BtnPishEditHokmBaz.Enabled = 1

                                    Case 99


                                        ' Code 99 is the only case that enables
                                        ' BtnRegisterCalrorio and BtnViewCalrorio.
                                        ' BtnRegisterCalrorio stays hidden because of the
                                        ' assignment at the start.
                                        RtbCalrorio.Enabled = 1
                                        RbgRegisterCalrorio.Enabled = 1
                                        BtnRegisterCalrorio.Enabled = 1
                                        BtnRegisterCalrorio_PlanB.Enabled = 1
                                        BtnViewCalrorio.Enabled = 1

                                    Case 101
                                        ' Code 101 adds only the other-CALRORIO group and post
                                        ' matching, not the register commands.
                                        RtbCalrorio.Enabled = 1

                                        RbgOtherCalrorio.Enabled = 1
                                        BtnMatch_Post_Xpost.Enabled = 1

                                    Case 68
                                        ' Code 68 spans three tabs: the takafol and insurance
                                        ' prints under forms, the exports under export, and the
                                        ' insurance and temporary takafol receives in the data
                                        ' group.
                                        RbtForms.Enabled = 1
                                        RbgAction.Enabled = 1
                                        BtnPrintTakafol.Enabled = 1
                                        BtnPrintInsurance.Enabled = 1
                                        BtnPrintInsuranceLive.Enabled = 1

                                        RbtExport.Enabled = 1
                                        RbGExport.Enabled = 1
                                        BtnExportPrs.Enabled = 1
                                        BtnExportTakafol.Enabled = 1

                                        RbgData.Enabled = 1
                                        BtnRecieveInsurance.Enabled = 1
                                        BtnRecieveTempTakafol.Enabled = 1

                                    Case 200, 202
                                        ' Each of the next paired codes (200/202, 218/220,
                                        ' 227/229, 236/238 and 69) opens the forms tab, the action
                                        ' and print-forms groups, and one family of collective
                                        ' print commands.
                                        RbgAction.Enabled = 1
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1

                                        BtnPrintTajamoeiMoafiatAzKosor.Enabled = 1

                                    Case 218, 220
                                        RbgAction.Enabled = 1
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1

                                        BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.Enabled = 1
                                        BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.Enabled = 1
                                        BtnPrintTajamoeiPadashPaianKhedmat.Enabled = 1
                                        BtnPrintTajamoeiZakhireMorkhasi.Enabled = 1

                                    Case 227, 229
                                        RbgAction.Enabled = 1
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1

                                        BtnPrintTajamoeiFormAzKarOftadegi.Enabled = 1


                                    Case 236, 238
                                        RbgAction.Enabled = 1
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1

                                        BtnPrintTajamoeiFormHazineSafar.Enabled = 1

                                    Case 69
                                        RbgAction.Enabled = 1
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1

                                        BtnPrintTajamoeiForms_History_FogholadeModiriat.Enabled = 1
                                        BtnPrintTajamoeiForms_History_Gangzade.Enabled = 1


                                    Case 145, 147

                                        ' The Form 5-1 codes grade access. 145/147 enable all four
                                        ' Form 5-1 variants plus BtnPrintRizKosor. 136/138,
                                        ' 127/129 and 87/89 each enable the base print plus one
                                        ' variant and BtnPrintRizKosor.
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1

                                        BtnPrintFormFiveOne.Enabled = 1
                                        BtnPrintFormFiveOne_CurrentHokm.Enabled = 1
                                        BtnPrintFormFiveOne_VaghfeKhedmati.Enabled = 1
                                        BtnPrintFormFiveOne_BedehiKosor.Enabled = 1
                                        BtnPrintRizKosor.Enabled = 1
                                    Case 136, 138

                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1
                                        BtnPrintFormFiveOne.Enabled = 1


                                        BtnPrintFormFiveOne_BedehiKosor.Enabled = 1
                                        BtnPrintRizKosor.Enabled = 1

                                    Case 127, 129
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1
                                        BtnPrintFormFiveOne.Enabled = 1

                                        BtnPrintFormFiveOne_CurrentHokm.Enabled = 1
                                        BtnPrintRizKosor.Enabled = 1
                                    Case 87, 89
                                        RbtForms.Enabled = 1

                                        RbgPrintForms.Enabled = 1
                                        BtnPrintFormFiveOne.Enabled = 1


                                        BtnPrintFormFiveOne_VaghfeKhedmati.Enabled = 1
                                        BtnPrintRizKosor.Enabled = 1


                                    Case 108, 110

                                        ' Codes 108/110 enable all four of these hokm prints.
                                        ' 77/79 enable them without BtnPrintHesabdari, and 80
                                        ' enables BtnPrintHesabdari alone.
                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintTajamoeiHokmVaghfeKhedmati.Enabled = 1
                                        BtnPrintHokmAFour.Enabled = 1
                                        BtnPrintHokmAFive.Enabled = 1
                                        BtnPrintHesabdari.Enabled = 1

                                    Case 77, 79

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintTajamoeiHokmVaghfeKhedmati.Enabled = 1
                                        BtnPrintHokmAFour.Enabled = 1
                                        BtnPrintHokmAFive.Enabled = 1


                                    Case 80

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1

                                        BtnPrintHesabdari.Enabled = 1

                                    Case 16, 27
                                        ' Codes 16/27 enable the debt collective prints with every
                                        ' sub-type. The later pairs (163/165, 172/174, 181/183,
                                        ' 209/211, 118/120, 154/156, 191/193) each enable the
                                        ' general debt print plus one sub-type.
                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_All.Enabled = 1

                                    Case 163, 165

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Enabled = 1



                                    Case 172, 174

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Enabled = 1



                                    Case 181, 183

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Enabled = 1


                                    Case 209, 211

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat.Enabled = 1

                                    Case 118, 120

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Enabled = 1


                                    Case 154, 156

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Enabled = 1


                                    Case 191, 193

                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bedehi.Enabled = 1
                                        BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.Enabled = 1
                                    Case 17, 26

                                        ' Codes 17/26 enable the retirement, death and heir
                                        ' collective prints together. 18/28, 19/29 and 20/30 each
                                        ' enable one of these three groups. This undoes part of
                                        ' the explicit disabling near the top of the method.
                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bazneshastegi.Enabled = 1
                                        BtnPrintTajamoeiForms_Fot.Enabled = 1
                                        BtnPrintTajamoeiForms_Fot_Bazneshasteh.Enabled = 1
                                        BtnPrintTajamoeiForms_Fot_Shaghel.Enabled = 1
                                        BtnPrintTajamoeiForms_Vares.Enabled = 1
                                    Case 18, 28
                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Bazneshastegi.Enabled = 1
                                    Case 19, 29
                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Fot.Enabled = 1
                                        BtnPrintTajamoeiForms_Fot_Bazneshasteh.Enabled = 1
                                        BtnPrintTajamoeiForms_Fot_Shaghel.Enabled = 1

                                    Case 20, 30
                                        RbtForms.Enabled = 1
                                        RbgPrintForms.Enabled = 1
                                        BtnPrintHistoryForms.Enabled = 1
                                        BtnPrintTajamoeiForms.Enabled = 1

                                        BtnPrintTajamoeiForms_Vares.Enabled = 1

                                    Case 21, 22, 23, 24, 25

                                    Case 33

                                        ' Codes 31, 32 and 33 each enable one info command: view,
                                        ' insert or edit respectively, with the info tab and
                                        ' group.
                                        RbtInfo.Enabled = 1
                                        RbgInfo.Enabled = 1
                                        BtnEditInfo.Enabled = 1

                                    Case 31
                                        RbtInfo.Enabled = 1
                                        RbgInfo.Enabled = 1
                                        BtnInfo.Enabled = 1

                                    Case 32
                                        RbtInfo.Enabled = 1
                                        RbgInfo.Enabled = 1
                                        BtnInsertInfo.Enabled = 1

                                    Case 36
                                        ' Code 36 enables both the general options and
                                        ' BtnOKBedehi. Code 63 below enables BtnOKBedehi alone.
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        BtnOptionAll.Enabled = 1
                                        BtnOKBedehi.Enabled = 1


                                    Case 35
                                        ' Codes 35, 66, 111, 67 and 70 each enable one command in
                                        ' the admin group: permissions, post hardship, management
                                        ' post, post view and job-field view.
                                        RbtOptions.Enabled = 1
                                        RbgAdmin.Enabled = 1
                                        BtnPermision.Enabled = 1

                                    Case 66
                                        RbtOptions.Enabled = 1
                                        RbgAdmin.Enabled = 1

                                        BtnSakhtiKarPost.Enabled = 1

                                    Case 111
                                        RbtOptions.Enabled = 1
                                        RbgAdmin.Enabled = 1
                                        BtnFoghadeModiriatPost.Enabled = 1

                                    Case 67
                                        RbtOptions.Enabled = 1
                                        RbgAdmin.Enabled = 1
                                        BtnViewPost.Enabled = 1

                                    Case 70
                                        RbtOptions.Enabled = 1
                                        RbgAdmin.Enabled = 1
                                        BtnViewReshtehShoghli.Enabled = 1

                                    Case 100


                                        ' Code 100 enables CALRORIO receiving under the export tab
                                        ' through RbgSendReciveCalrorio, a different group from
                                        ' the admin path, which only sets the button.
                                        RbtExport.Enabled = 1
                                        RbgSendReciveCalrorio.Enabled = 1
                                        BtnRecieveCalrorio.Enabled = 1

                                    Case 39

                                        ' Codes 37, 38 and 39 split the data group's receive
                                        ' commands. 37 covers info, 38 the Form 580 and debt hokm
                                        ' receives, and 39 Form 502.
                                        RbtExport.Enabled = 1
                                        RbgData.Enabled = 1
                                        BtnReciveForm502.Enabled = 1

                                    Case 38

                                        RbtExport.Enabled = 1
                                        RbgData.Enabled = 1
                                        BtnReciveHokm_Form580_DeleteHistory.Enabled = 1
                                        BtnReciveHokm_Form580_UpdateHistory.Enabled = 1
                                        BtnReciveTajmiHokmTatbigh.Enabled = 1
                                        BtnReciveHokm_BedehiKosor_DeleteHistory.Enabled = 1
                                        BtnReciveHokm_BedehiKosor_UpdateAll.Enabled = 1
                                    Case 37

                                        RbtExport.Enabled = 1
                                        RbgData.Enabled = 1

                                        BtnReciveInfo.Enabled = 1

                                    Case 42

                                        ' Code 42 sends data to the upper level and code 43
                                        ' receives from the lower level. Both are under the export
                                        ' tab's region group.
                                        RbtExport.Enabled = 1
                                        RbgRegion.Enabled = 1
                                        BtnSend_Data_To_Upper.Enabled = 1
                                    Case 43

                                        RbtExport.Enabled = 1
                                        RbgRegion.Enabled = 1
                                        BtnRecive_Data_From_Lower.Enabled = 1
                                    Case 41

                                        RbtDataBase.Enabled = 1
                                        RbgdataBase.Enabled = 1
                                        BtnRestore.Enabled = 1

                                    Case 34

                                        ' Codes 34, 62, 59, 60, 61 and 184 each enable a single
                                        ' options command with the Options tab and group.
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        BtnUser.Enabled = 1

                                    Case 62
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        Btn_BedehiKosor_Options.Enabled = 1

                                    Case 59
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        BtnConnectPrsPajohesh.Enabled = 1

                                    Case 60
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        BtnOptionsDabirkhane.Enabled = 1

                                    Case 61
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        Btn_Form580_Options.Enabled = 1


                                    Case 184
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        BtnOption_Calrorio.Enabled = 1
                                    Case 63
                                        RbtOptions.Enabled = 1
                                        RbgOption.Enabled = 1
                                        BtnOKBedehi.Enabled = 1
                                    Case 64

                                        ' Code 64 gives the debt performance and Form 580 reports,
                                        ' the same pair the Bazneshastegi admin gets.
                                        RbtReport.Enabled = 1
                                        RbgReportSystem.Enabled = 1
                                        BtnAmalKardeBedehiKosor.Enabled = 1
                                        BtnReportForm580.Enabled = 1
                                    ' Any code not listed leaves only what every Software 4 row
                                    ' already got: the CALRORIO tab, its register group,
                                    ' BtnRegisterCalrorio_PlanB, and the hokm commands in
                                    ' Setad_MadaresGhir.
                                    Case Else

                                End Select

                        End Select
                    Next

                End If

            End If
        End If


        ' These settings run for every user and every software value, including 0 and an access
        ' lookup with no match. They come after all role-based settings.
        RbtSupport.Enabled = 1
        RbgUpdate.Enabled = 1
        BtnSupport.Enabled = 1
        BtnUpdateSoftware.Enabled = 1

        BtnUpdateReport.Enabled = 1


        ' Because this runs last, the report tab and report system group end up enabled in every
        ' case, whatever the admin branch set for them, along with the three exceptional debt
        ' reports.
        RbtReport.Enabled = 1
        RbgReportSystem.Enabled = 1
        BtnReportBedehiKosor_Estesnai.Enabled = 1
        BtnReportBedehiKosor_Estesnai_Form580Data.Enabled = 1
        BtnReportBedehiKosor_Estesnai_InputData.Enabled = 1

        ' Finds the index of the first tab whose Visible is True by stepping forward from index 0.
        ' For example, if tabs 0 and 1 are hidden and tab 2 is visible, the loop stops with i_ =
        ' 2.
        Dim i_ = 0

        While RbnMain.Tabs(i_).Visible = False

            i_ = i_ + 1

        End While


        ' Selects that tab only when the index is within the tab collection, so the ribbon opens
        ' on the first visible tab.
        If i_ < RbnMain.Tabs.Count Then
            RbnMain.Tabs(i_).Selected = True
        End If


    End Sub
End Class
