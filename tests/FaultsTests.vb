Imports System.Windows.Forms

' Faults found by use, each driven as the user meets it on a Local database behind the
' licence check.
Public Class FaultsTests

    ' 1. A hardship and a management score entered for a post through their two buttons are kept
    ' apart; picking that post in Form 580 finds both for a decree in the period, and nothing after.
    <Fact>
    Public Sub PostScoresAreFoundByForm580()
        TestEnv.Fresh()
        TestEnv.SignIn(66, 111)
        Call New ClsTbPostAccess()._Insert(New ClsTbPostData.InfoTable With {._Code_TbPost = 7, ._Name_TbPost = "مدیر"})
        Dim m = TestEnv.OpenMain()
        Try
            For Each s In {({"BtnSakhtiKarPost", 30}), ({"BtnFoghadeModiriatPost", 50})}
                Assert.True(Opens(Of FrmInsertSakhtiKarPost)(m, s(0), Sub(f)
                                                                          f.CmbCodePost.SelectedIndex = 0
                                                                          f.TxtDateStart.Text = "1402/01/01"
                                                                          f.TxtDateEnd.Text = "1403/01/01"
                                                                          f.NumValue.Value = s(1)
                                                                          f.BtnOk.PerformClick()
                                                                          If f.Visible Then f.Close()
                                                                      End Sub), s(0))
            Next
        Finally
            m.Close()
        End Try
        Assert.Equal(2, TestEnv.Rows("Select * From Tb72").Rows.Count)

        ClsGlobal._Form580_FogholadeModiriat_Defined = True
        ' A 580 form edited on its own side (GrpForm580), as FrmStage580 opens a stored one.
        Dim h As New FrmInsertHokm580 With {._DtEjra_Global = "1402/08/15", ._Form_State = ClsGlobal._state._Edit}
        h.info._Show_None_Calc = 1001
        Try
            h._initialize()
            h.Show()
            Application.DoEvents()
            ' Picking the post offers its scores for the start date (the question answered Yes).
            h.TxtDtStart.Text = "1402/08/15"
            h._ManageItemByDate(h.TxtDtStart)
            h.CmbNamePost.SelectedIndex = -1
            h.CmbNamePost.SelectedIndex = 0
            Assert.Equal({30D, 50D}, {h.NumEmtiazFogholadeSakhtiKar.Value, h.NumEmtiazFogholadeModiriat.Value})
            h.NumEmtiazFogholadeSakhtiKar.Value = 0
            h.NumEmtiazFogholadeModiriat.Value = 0
            h.TxtDtStart.Text = "1403/02/01"
            h.CmbNamePost.SelectedIndex = -1
            h.CmbNamePost.SelectedIndex = 0
            Assert.Equal({0D, 0D}, {h.NumEmtiazFogholadeSakhtiKar.Value, h.NumEmtiazFogholadeModiriat.Value})
        Finally
            ClsGlobal._Form580_FogholadeModiriat_Defined = False
            h.Close()
        End Try
    End Sub

    ' 2. A licence without its own limits leaves the region's limits (as the licence check sets
    ' them); the settings form's OK then stores with "all years" as the default year.
    <Fact>
    Public Sub SettingsOkUnderLicenceWithoutOwnLimits()
        TestEnv.Fresh()
        TestEnv.SignIn(36)
        ClsGlobal._Date_Max = 0
        ClsGlobal._Date_Max_For_Edition = 0
        ' What FrmConnectLicense leaves when the licence row has no Date_Max / Date_Max_For_Edition.
        ClsGlobal._Date_Max = ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max)
        ClsGlobal._Date_Max_For_Edition = ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max_For_Edition)
        Dim m = TestEnv.OpenMain()
        Dim err As Exception = Nothing, closed = False
        Try
            Assert.True(Opens(Of FrmAllOption)(m, "BtnOptionAll", Sub(f)
                                                                      f.Cmb_Default_Year.SelectedIndex = 0
                                                                      f.Ckb_Tadil_Calc_By_Software.Checked = True
                                                                      f.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Value = 4
                                                                      Try
                                                                          f.BtnOk.PerformClick()
                                                                      Catch ex As Exception
                                                                          err = ex
                                                                      End Try
                                                                      closed = Not f.Visible
                                                                      If f.Visible Then f.Close()
                                                                  End Sub))
            ' The tick beside the rounding digit is kept, ticked and then unticked again.
            For Each want In {"True True 4", "False False 4"}
                Dim got = ""
                Assert.True(Opens(Of FrmAllOption)(m, "BtnOptionAll", Sub(f)
                                                                          Dim d = f.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit
                                                                          got = f.Ckb_Tadil_Calc_By_Software.Checked & " " & d.Enabled & " " & d.Value
                                                                          f.Ckb_Tadil_Calc_By_Software.Checked = False
                                                                          f.BtnOk.PerformClick()
                                                                          If f.Visible Then f.Close()
                                                                      End Sub))
                Assert.Equal(want, got)
            Next
        Finally
            m.Close()
        End Try
        Assert.Null(err)
        Assert.True(closed, String.Join(" | ", TestEnv.Messages))
        Assert.Equal(14041230L, ClsGlobal._Date_Max)
    End Sub

    ' 3. A decree for a married person with no children carries the family allowance score.
    <Fact>
    Public Sub DecreeOfMarriedPersonWithoutChildrenHasFamilyAllowance()
        TestEnv.DecreeClerk()
        Call New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1",
                                                                   ._Status_Taahol = ClsGlobal._Taahol.Moteaahel, ._Update_Status_Taahol = ClsGlobal._Updated._Yes})
        Dim m = TestEnv.OpenMain()
        Dim score As Decimal = -1, shown = False
        Try
            Dim tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    Dim h = Application.OpenForms.OfType(Of FrmHokm)().FirstOrDefault(Function(x) x.Visible)
                                    If h Is Nothing OrElse shown Then Return
                                    shown = True
                                    score = h.NumEmtiazAeleMandiNew.Value
                                    h.Close()
                                End Sub
            tm.Start()
            Assert.True(Opens(Of FrmInsertHokmJanus)(m, "BtnPishHokm", Sub(f)
                                                                           f.TxtCode.Text = "12345678"
                                                                           f.txtDtEjra.Text = "1401/07/01"
                                                                           f.TxtCodeType.Text = CInt(ClsGlobal._TypeHokm.SabtAvalieh).ToString
                                                                           f.BtnOk.PerformClick()
                                                                           f.Close()
                                                                       End Sub), "no FrmInsertHokmJanus")
            tm.Stop()
        Finally
            m.Close()
        End Try
        Assert.True(shown, String.Join(" | ", TestEnv.Messages))
        Assert.Equal(1822.5D, score)
    End Sub

    ' 4. Choosing a person to view on the pension fund's site runs up to the site with the office
    ' codes unset and set; the support message names the region.
    <Fact>
    Public Sub PensionFundPersonChoiceWithSettingsUnsetAndSet()
        TestEnv.Fresh()
        TestEnv.SignIn(99)
        ClsGlobal._Date_Max = 14041229
        ClsGlobal._End_Date_License = 14041229
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Call New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = CStr(prs), ._Status_TbH580 = ClsGlobal._StateHokm._New, ._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi, ._dtEjra = "1402/01/01", ._Name = "Ali", ._Family = "Rezaei"})
        Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = ClsGlobal._Type_Parameter._Calrorio_TarikhShorou, ._Id_TbUser = ClsGlobal._CurrentUser, ._Value_TbPara = "1"})
        Dim m = TestEnv.OpenMain()
        Try
            For Each code In {"", "21"}
                If code <> "" Then Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = ClsGlobal.Parameter._CodeDastgah, ._Id_TbMantaghe = ClsGlobal._CurrentMantaghe, ._Value_TbPara = code})
                Dim err As Exception = Nothing, name = ""
                Assert.True(Opens(Of Frm580ForRegisterCalrorio)(m, "BtnViewCalrorio", Sub(f)
                                                                                         f.GrdInfoPrs.Row = 0
                                                                                         Try
                                                                                             f.BtnLevel.PerformClick()
                                                                                         Catch ex As Exception
                                                                                             err = ex
                                                                                         End Try
                                                                                         name = f.TxtName.Text
                                                                                         f.Close()
                                                                                     End Sub))
                Assert.Null(err)
                Assert.Equal("Ali", name)
            Next
            TestEnv.Messages.Clear()
            m.BtnSupport.Enabled = True
            TestEnv.Click(m, "BtnSupport")
            Assert.Contains(ClsGlobal.GetString_Manategh(ClsGlobal._CurrentMantaghe), String.Join(" | ", TestEnv.Messages))
        Finally
            m.Close()
        End Try
    End Sub

    ' 5. The offline licence check refuses an empty licence file.
    <Fact>
    Public Sub OfflineLicenceCheckRefusesEmptyLicenceFile()
        TestEnv.Fresh()
        Assert.Equal(ClsGlobal._Alert.khata, FrmConnectLicense._Return_Check_License_Offline())
    End Sub

    ' 6. A decree saved with 12 years 4 months 10 days of experience keeps 12 years; approved, the
    ' next decree, a year or 1 year 2 months 5 days later, takes it over (the question answered
    ' Yes) with 12 years, 4 months, 10 days.
    <Fact>
    Public Sub DecreeKeepsYearsOfExperience()
        TestEnv.DecreeClerk()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim m = TestEnv.OpenMain()
        Dim shown As New List(Of Decimal)
        ' Works the decree form (the first decree filled and saved, the next one read) and the
        ' approval's view of the draft.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                If Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                                Dim v = Application.OpenForms.OfType(Of FrmViewHokm)().FirstOrDefault(Function(x) x.Visible)
                                If v IsNot Nothing Then v.BtnOk.PerformClick()
                                Dim h = Application.OpenForms.OfType(Of FrmHokm)().FirstOrDefault(Function(x) x.Visible AndAlso x.Tag Is Nothing)
                                If h Is Nothing Then Return
                                h.Tag = "worked"
                                If h.TxtDtNew.Text <> "1401/07/01" Then
                                    shown.AddRange({h.NumSalExp.Value, h.NumMahExp.Value, h.NumRozExp.Value})
                                    h.Close()
                                    Return
                                End If
                                For Each c In {h.CmbMadrakKh, h.CmbMaghtaKh, h.CmbRastehKh, h.CmbTaaholKh}
                                    c.SelectedIndex = 0
                                Next
                                h.CmbPostKh.Text = "x"
                                h.NumTabagheNew.Value = 5
                                h.NumSalExp.Value = 12
                                h.NumMahExp.Value = 4
                                h.NumRozExp.Value = 10
                                For i = 1 To 3
                                    h.BtnOk.PerformClick()
                                Next
                            End Sub
        tm.Start()
        Try
            For Each d In {"1401/07/01", "1402/07/01", "1402/09/06"}
                Assert.True(Opens(Of FrmInsertHokmJanus)(m, "BtnPishHokm", Sub(f)
                                                                               f.TxtCode.Text = "12345678"
                                                                               f.txtDtEjra.Text = d
                                                                               f.TxtCodeType.Text = CInt(ClsGlobal._TypeHokm.SabtAvalieh).ToString
                                                                               f.BtnOk.PerformClick()
                                                                               f.Close()
                                                                           End Sub), d)
                If d <> "1401/07/01" Then Continue For
                Assert.Equal(12, CInt(New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs}).Rows(0)("SalExp")))
                Assert.True(Opens(Of FrmOkHokm)(m, "BtnOKHokm", Sub(f)
                                                                    f.BtnOk.PerformClick()
                                                                    If f.Visible Then f.Close()
                                                                End Sub), "no FrmOkHokm")
            Next
        Finally
            tm.Stop()
            m.Close()
        End Try
        Assert.True(shown.Count = 6, String.Join(" | ", TestEnv.Messages))
        Assert.Equal({12D, 4D, 10D, 12D, 4D, 10D}, shown)
    End Sub

    ' 7. The insurance form, set up for a person as the forms hub sets it: OK refuses an account
    ' number with letters; with a dependant stored without a national code it lists that row's
    ' missing code rather than failing.
    <Fact>
    Public Sub InsuranceFormChecksAccountAndDependantWithoutCode()
        TestEnv.Fresh()
        Dim p = TestEnv.TwoPersons()(0)
        Call New ClsTbTakafolAccess()._Insert(New ClsTbTakafolData.InfoTable With {._Id_TbPrs = p, ._Name_TbTakafol = "Sara", ._Family_TbTakafol = "Rezaei", ._Nesbat_TbTakafol = 1, ._Jensiat_TbTakafol = 2})
        Dim f As New FrmInsurance With {._Type_Faraiand = ClsGlobal._Faraiand.Bazneshastegi, ._Nserial_ID_TbPrs = p}
        f._Intialize()
        f.Show()
        Try
            f.TxtCode.Text = "11111111" : f.TxtName.Text = "Ali" : f.TxtFamily.Text = "Rezaei" : f.TxtNFather.Text = "Reza" : f.TxtCMeli.Text = "1111111100"
            f.TxtAddress.Text = "Tehran, Azadi street 12" : f.TxtkPosti.Text = "1234567890" : f.TxtMob.Text = "09121234567"
            f.TxtCshobe.Text = "12" : f.TxtNshobe.Text = "Azadi" : f.txtDtBorn.Text = "1340/01/01" : f.TxtShHesab.Text = "12ab"
            f.CmbJensiat.SelectedValue = 1 : f.CmbStatus_Taahol.SelectedValue = CInt(ClsGlobal._Taahol.Moteaahel) : f.CmbRegionShahrdari_TbPrs.SelectedValue = 5
            f._LoadData_Takafol()
            Opens(Of FrmKhata)(AddressOf f.BtnOK.PerformClick, Sub(k) k.Close())
            Assert.Equal("مقدار وارد شده باید به صورت عددی باشد", f.Khata.GetError(f.TxtShHesab))
            f.TxtShHesab.Text = "1234"
            Dim listed = ""
            Assert.True(Opens(Of FrmKhata)(AddressOf f.BtnOK.PerformClick, Sub(k)
                                                                             listed = String.Join(" | ", k.Grdinfo.GetRows().Select(Function(r) CStr(r.Cells("Msg").Value)))
                                                                             k.Close()
                                                                         End Sub), String.Join(" | ", TestEnv.Messages))
            Assert.Contains("کد ملی باید دارای مقدار باشد", listed)
        Finally
            f.Close()
        End Try
    End Sub

    ' 8. A vaghfe decree opens with the past grade its last decree holds.
    <Fact>
    Public Sub VaghfeDecreeKeepsPastGrade()
        TestEnv.DecreeClerk()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1399/01/01", ._State = ClsGlobal._StateHokm._New, ._GradePast = 3}, ClsGlobal._TypeDataBase.None, "")
        Using f As New FrmHokm With {._Nserial_Prs = prs, ._SelectHokm = ClsGlobal._SelectHokm._vaghfe, .objClsTbHokms = New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs})}
            f.TxtDtNew.Text = "1400/01/01"
            f._initialize()
            Assert.Equal(3D, CDec(f.NumGradeKhOld.Value))
        End Using
    End Sub

    ' 9. A dependant's national code stored under another employee is refused with
    ' that employee's name and personnel code.
    <Fact>
    Public Sub DependantCodeOfAnotherEmployeeNamesTheOwner()
        TestEnv.Fresh()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim other = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "87654321", ._Name = "Hasan", ._Family = "Karimi", ._NFather = "Ali", ._Jensiat = "1"})
        Call New ClsTbTakafolAccess()._Insert(New ClsTbTakafolData.InfoTable With {._Id_TbPrs = other, ._Code_TbTakafol = "0012345678", ._Name_TbTakafol = "Sara", ._Family_TbTakafol = "Karimi", ._Nesbat_TbTakafol = 2, ._Jensiat_TbTakafol = 2})
        Dim khata As New DataTable
        khata.Columns.Add("Msg")
        khata.Columns.Add("Type")
        Using f As New FrmInsertTakafol
            Assert.False(f.Validation(New ClsPrs.InfoTable With {._ID_TbPrs = prs, ._Name = "Ali", ._Jensiat = "1"}, New ClsTbTakafolData.InfoTable With {._Id_TbPrs = prs, ._Code_TbTakafol = "0012345678", ._Name_TbTakafol = "Mina", ._Family_TbTakafol = "Rezaei"}, khata))
        End Using
        Assert.Contains(khata.Rows.Cast(Of DataRow), Function(r) CStr(r("Msg")).Contains("Hasan Karimi") AndAlso CStr(r("Msg")).Contains("87654321"))
    End Sub

    ' 10. A brother of 22 who studies at university may be a dependant.
    <Fact>
    Public Sub StudentBrotherOf22IsADependant()
        TestEnv.Fresh()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim khata As New DataTable
        khata.Columns.Add("Msg")
        khata.Columns.Add("Type")
        Using f As New FrmInsertTakafol
            Assert.True(f.Validation(New ClsPrs.InfoTable With {._ID_TbPrs = prs, ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1", ._Dt_Ejra = "1400/01/01"}, New ClsTbTakafolData.InfoTable With {._Id_TbPrs = prs, ._Code_TbTakafol = "0012345678", ._Name_TbTakafol = "Hasan", ._Family_TbTakafol = "Rezaei", ._NFather_TbTakafol = "Reza", ._Nesbat_TbTakafol = 6, ._Jensiat_TbTakafol = 1, ._Status_Taahol_TbTakafol = 1, ._OccupationState_TbTakafol = 9, ._DtBorn_TbTakafol = "1378/01/01"}, khata), String.Join(" | ", khata.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Msg")))))
        End Using
    End Sub

    ' 11. Settings: with the "all" multiply option on, turning Tadil software calculation off
    ' (which clears the Tadil occupation box) leaves the occupation basis option usable and ticked.
    <Fact>
    Public Sub TadilSoftwareOffKeepsTheOccupationBasisOption()
        TestEnv.Fresh()
        TestEnv.SignIn(36)
        Dim m = TestEnv.OpenMain()
        Dim got = ""
        Try
            Assert.True(Opens(Of FrmAllOption)(m, "BtnOptionAll", Sub(f)
                                                                      f.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked = True
                                                                      f.Ckb_Tadil_Calc_By_Software.Checked = True
                                                                      f.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked = True
                                                                      f.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Checked = True
                                                                      f.Ckb_Tadil_Calc_By_Software.Checked = False
                                                                      Dim o = f.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option
                                                                      got = f.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked & " " & o.Enabled & " " & o.Checked
                                                                      f.Close()
                                                                  End Sub))
        Finally
            m.Close()
        End Try
        Assert.Equal("False True True", got)
    End Sub

    ' 12. Settings: a disease type added from its grid's menu is listed when the settings open
    ' again; deleted from the same menu (answered Yes), it leaves the database and that grid.
    <Fact>
    Public Sub DiseaseTypeDeletedLeavesItsGrid()
        TestEnv.Fresh()
        TestEnv.SignIn(36)
        Dim m = TestEnv.OpenMain()
        Dim shown As New List(Of Integer)
        Dim grid = Function(f As FrmAllOption)
                       f.TbMain.SelectedTab = f.TbpFormAzKaroftadegi
                       f.GrdInfo_TypeBimari.Focus()
                       Return f.GrdInfo_TypeBimari
                   End Function
        Try
            Assert.True(Opens(Of FrmAllOption)(m, "BtnOptionAll", Sub(f)
                                                                      Assert.True(Opens(Of FrmInsertNoskhe)(Sub() EventsTests.Menu(grid(f), "BtnNew2"), Sub(d)
                                                                                                                                                 d.TxtSharh.Text = "قلبی"
                                                                                                                                                 d.BtnOk.PerformClick()
                                                                                                                                                 If d.Visible Then d.Close()
                                                                                                                                             End Sub))
                                                                      f.Close()
                                                                  End Sub))
            Assert.True(Opens(Of FrmAllOption)(m, "BtnOptionAll", Sub(f)
                                                                      Dim g = grid(f)
                                                                      shown.Add(g.RecordCount)
                                                                      g.Row = 0
                                                                      EventsTests.Menu(g, "BtnDelete2")
                                                                      shown.Add(g.RecordCount)
                                                                      f.Close()
                                                                  End Sub))
        Finally
            m.Close()
        End Try
        Assert.Equal({1, 0}, shown)
        Assert.Equal(0, TestEnv.Rows("Select * From Tb20 Where Col106=" & CInt(ClsGlobal.Parameter._FormAzKarOftadegi_TypeBimari)).Rows.Count)
    End Sub

    ' 13. A debt decree row of 1395 with a middle-school degree and no amounts is checked: its
    ' missing amounts are listed, with a notice for those a decree may lack, rather than the check
    ' failing.
    <Fact>
    Public Sub DebtDecreeWithoutAmountsListsThem()
        TestEnv.Fresh()
        Dim errs As DataTable = Nothing
        Assert.False(FrmInsertHokmBedehiKosor_All._Validation(DebtDecreeRow(ClsGlobal._Madrak.Sicl, ""), errs))
        Assert.Contains(errs.Rows.Cast(Of DataRow), Function(x) x("Msg").ToString().StartsWith(" یکی از بند های مشمول کسور"))
    End Sub

    ' 14. A debt decree row of the first kind with a bachelor's degree is reported as missing its
    ' field of study only while that field is blank.
    <Fact>
    Public Sub DebtDecreeWithFieldOfStudyIsNotMissingIt()
        TestEnv.Fresh()
        Dim shown As New List(Of Boolean)
        For Each reshte In {"فیزیک", ""}
            Dim errs As DataTable = Nothing
            FrmInsertHokmBedehiKosor_All._Validation(DebtDecreeRow(ClsGlobal._Madrak.Licans, reshte), errs)
            shown.Add(errs.Rows.Cast(Of DataRow).Any(Function(x) x(FrmInsertHokmBedehiKosor_All._Control_Name).ToString() = "TxtReshteMadrak"))
        Next
        Assert.Equal({False, True}, shown)
    End Sub

    ' 15. A new decree taking over the last one (the question answered Yes) opens with the new
    ' amount of its article-51 sacrifice item (code 27, no score) in the new box, the old in the old.
    <Fact>
    Public Sub NewDecreeTakesOverArticle51NewAmount()
        TestEnv.DecreeClerk()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim hokm = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1401/01/01", ._State = ClsGlobal._StateHokm._New, ._Serial = 1}, ClsGlobal._TypeDataBase.None, "")
        Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = ClsGlobal.CodePardakht.FogholadeIsargariMade51, ._FiOld = 500, ._FiNew = 700})
        Dim m = TestEnv.OpenMain()
        Dim shown As New List(Of Decimal)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim h = Application.OpenForms.OfType(Of FrmHokm)().FirstOrDefault(Function(x) x.Visible)
                                If h Is Nothing OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                                shown.AddRange({h.NumIsargari51Old.Value, h.NumIsargari51New.Value})
                                h.Close()
                            End Sub
        tm.Start()
        Try
            Assert.True(Opens(Of FrmInsertHokmJanus)(m, "BtnPishHokm", Sub(f)
                                                                           f.TxtCode.Text = "12345678"
                                                                           f.txtDtEjra.Text = "1402/01/01"
                                                                           f.TxtCodeType.Text = CInt(ClsGlobal._TypeHokm.SabtAvalieh).ToString
                                                                           f.BtnOk.PerformClick()
                                                                           f.Close()
                                                                       End Sub))
        Finally
            tm.Stop()
            m.Close()
        End Try
        Assert.Equal({500D, 700D}, shown)
    End Sub

    ' 16. In a debt decree's item grid, the user's Delete key on its 300 item removes that item
    ' from the database, not another, and the total shown drops to the 700 item left.
    <Fact>
    Public Sub DebtDecreeItemDeletedIsThatItem()
        TestEnv.Fresh()
        Dim prs = TestEnv.TwoPersons()(0)
        Dim hokm = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1395/01/01", ._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi}, ClsGlobal._TypeDataBase.None, "")
        For Each it In {({ClsGlobal.CodePardakht.HaghShoghl, 700}), ({ClsGlobal.CodePardakht.HaghShaghel, 300})}
            Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = it(0), ._FiNew = it(1)})
        Next
        Dim f As New FrmInsertHokmBedehiKosor With {._State_Form = ClsGlobal._state._Edit, ._NSerial_Hokm = hokm, ._NSerial_Prs = prs}
        Dim sum As Decimal = -1
        Try
            f._Intialize()
            f.TxtDtEjra.Text = "1395/01/01"
            f.Show()
            Application.DoEvents()
            Dim g = f.Grdinfo_ItemHokm
            g.Focus()
            g.Row = Array.FindIndex(g.GetRows(), Function(r) CDec(r.Cells("FiNew").Value) = 300)
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.Controls.OfType(Of DataGridView).First(), {New KeyEventArgs(Keys.Delete)})
            sum = f.NumSum.Value
        Finally
            f.Close()
        End Try
        Dim left = New ClsTbItemHokmAccess()._Search(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm}).Rows.Cast(Of DataRow).Select(Function(r) CDec(r("FiNew")))
        Assert.Equal({700D, 700D}, {sum}.Concat(left))
    End Sub

    ' 17. In the decree-draft dialog, the user empties the type code box and presses Enter, then
    ' Backspace, as to type a code anew: neither key fails.
    <Fact>
    Public Sub EmptyDecreeTypeCodeTakesEnterAndBackspace()
        TestEnv.DecreeClerk()
        Dim m = TestEnv.OpenMain()
        Dim err As Exception = Nothing
        Try
            Assert.True(Opens(Of FrmInsertHokmJanus)(m, "BtnPishHokm", Sub(f)
                                                                           f.TxtCodeType.Focus()
                                                                           f.TxtCodeType.Text = ""
                                                                           Try
                                                                               For Each k In {ControlChars.Cr, ControlChars.Back}
                                                                                   GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TxtCodeType, {Message.Create(f.TxtCodeType.Handle, &H102, New IntPtr(AscW(k)), IntPtr.Zero)})
                                                                               Next
                                                                           Catch ex As Exception
                                                                               err = ex
                                                                           End Try
                                                                           f.Close()
                                                                       End Sub))
        Finally
            m.Close()
        End Try
        Assert.Null(err)
    End Sub

    ' A debt decree row of the first kind, of 1395, as FrmInsertHokmBedehiKosor_All._Validation
    ' reads it: the degree and field of study given, every amount and score empty.
    Private Shared Function DebtDecreeRow(madrak As ClsGlobal._Madrak, reshte As String) As DataRow
        Dim t As New DataTable
        For Each c In {"SnHokm", "DtSodor", "DtEjra_TbHBedehiKosor", "DtEjra", "Selected_Hokm_For_Bedehi", "Madrak", "Reshte_Madrak", "TypeEstekhdam", "Goroh"}
            t.Columns.Add(c)
        Next
        For i = 1 To 40
            t.Columns.Add("Fi" & i)
            t.Columns.Add("Score" & i)
        Next
        Return t.Rows.Add("100", "1395/01/01", "1395/01/01", "1395/01/01", CInt(ClsGlobal._Selected_Hokm_For_Bedehi._First), CInt(madrak), reshte, 1, 5)
    End Function
End Class
