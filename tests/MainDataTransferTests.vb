Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

' FrmMain's receive, transfer, export, pension-fund and database commands (FrmMain.Recive_Send_Calrorio_BackUp.vb), clicked
' as a user whose permissions enable them.
Public Class MainDataTransferTests

    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "main3")

    ' Each test writes its files to an empty folder.
    Public Sub New()
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
    End Sub

    ' A person with a debt form in the given state, so the lists of forms show him.
    Private Shared Function Person(code As String, state As ClsGlobal._StateHokm) As Long
        Dim id = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = code, ._Name = "Ali", ._Family = "Karimi" & code, ._NFather = "Reza", ._Jensiat = "1"})
        Call New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = id, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._Status = state, ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande})
        Return id
    End Function

    ' Clicks the command; each form the program opens meanwhile (message boxes aside) is handed to
    ' act once, and closed if it is still open two minutes later. Returns the names of those forms
    ' in the order they opened.
    Private Shared Function Run(m As Form, button As String, act As Action(Of Form)) As List(Of String)
        Dim seen As New Dictionary(Of Form, Integer), names As New List(Of String)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                    If f Is m OrElse Not f.Visible OrElse f.GetType().Name = "MessageBoxForm" Then Continue For
                                    If seen.ContainsKey(f) Then
                                        seen(f) += 1
                                        If seen(f) = 1200 Then f.Close()
                                        Continue For
                                    End If
                                    seen(f) = 0
                                    names.Add(f.GetType().Name)
                                    act(f)
                                Next
                            End Sub
        tm.Start()
        TestEnv.Click(m, button)
        tm.Stop()
        Return names
    End Function

    ' Answers a file dialog (Mono's dialog form) as the user does: the file name typed, then Open
    ' or Save. Other forms are left alone.
    Private Shared Sub FileName(f As Form, name As String)
        If f.GetType().Name <> "DialogForm" Then Return
        Dim nf = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim d = f.GetType().GetField("owner", nf).GetValue(f)
        CType(GetType(FileDialog).GetField("fileNameComboBox", nf).GetValue(d), ComboBox).Text = name
        CType(GetType(FileDialog).GetField("openSaveButton", nf).GetValue(d), Button).PerformClick()
    End Sub

    ' The base-table form as the user works it: the file chosen, then OK (after the tick, so the
    ' file dialog can be answered).
    Private Shared Sub BaseFile(f As Form, name As String)
        Dim d = TryCast(f, FrmInsertData_Base)
        If d IsNot Nothing Then d.BeginInvoke(New MethodInvoker(Sub()
                                                                   d.BtnSelect.PerformClick()
                                                                   d.BtnOk.PerformClick()
                                                               End Sub))
        FileName(f, name)
    End Sub

    ' Each receive button opens the import form in its mode; a decree import that ends with OK is
    ' cleaned by FrmProccessInputTable (a repeated received decree row in MisareleTemp.kdb is
    ' dropped), the full decree rows go on to FrmPrepaeAhkam. (The import form is closed with OK
    ' here: reading its Excel file needs the Jet or ACE OLE DB provider, which is not here.)
    <Fact>
    Public Sub ReceiveButtonsOpenTheirImportModes()
        TestEnv.Fresh()
        TestEnv.SignIn(37, 38, 39, 68)
        Dim m = TestEnv.OpenMain()
        Try
            m.BtnReciveTajmiHokmFull.Visible = True
            m.BtnReciveTajmiHokmFull.Enabled = True
            Dim modes = New Dictionary(Of String, String) From {
                {"BtnReciveInfo", "Prs"}, {"BtnReciveForm502", "Savabegh502"}, {"BtnRecieveInsurance", "TempInsurance"}, {"BtnRecieveTempTakafol", "TempTakafol"},
                {"BtnReciveHokm_Form580_DeleteHistory", "Header_by_Item_Hokm_Form580_DeleteAll>cleaned"},
                {"BtnReciveHokm_Form580_UpdateHistory", "Header_by_Item_Hokm_Form580_UpdateAll>cleaned"},
                {"BtnReciveHokm_BedehiKosor_DeleteHistory", "Header_by_Item_Hokm_BedehiKosor_DeleteAll>cleaned"},
                {"BtnReciveHokm_BedehiKosor_UpdateAll", "Header_by_Item_Hokm_BedehiKosor_UpdateAll>cleaned"},
                {"BtnReciveTajmiHokmTatbigh", "Header_by_Item_Hokm_TafavotTatbigh>cleaned"},
                {"BtnReciveTajmiHokmFull", "RowHokm_Full>FrmPrepaeAhkam"}}
            Dim db As New ClsDataBase With {._StrSql = "Insert Into Tb37 (Col381,Col606,Col2130) Values (7,1,1)"}
            db._ExecuteData(ClsGlobal._TypeDataBase.FromTemp)
            For Each b In modes.Keys
                db._ExecuteData(ClsGlobal._TypeDataBase.FromTemp)
                Dim got = ""
                Run(m, b, Sub(f)
                              If TypeOf f Is FrmInsertDataExcel Then
                                  got = CType(f, FrmInsertDataExcel)._Selection.ToString()
                                  f.DialogResult = DialogResult.OK
                              ElseIf TypeOf f Is FrmPrepaeAhkam Then
                                  got &= ">FrmPrepaeAhkam"
                                  f.DialogResult = DialogResult.Cancel
                              End If
                          End Sub)
                If TestEnv.Rows("Select * From Tb37", ClsGlobal._TypeDataBase.FromTemp).Rows.Count = 1 Then got &= ">cleaned"
                Assert.Equal(modes(b), got)
            Next
        Finally
            m.Close()
        End Try
    End Sub

    ' BtnSendForm580ToSite: a Form 580 whose address holds "&" and "<" is written as well-formed
    ' XML that gives the address back.
    <Fact>
    Public Sub SentForm580FileIsWellFormedXml()
        TestEnv.Fresh()
        TestEnv.SignIn()
        Dim id = Person("1007", ClsGlobal._StateHokm._New)
        Call New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = id, ._Type_TbH580 = 1, ._Status_TbH580 = ClsGlobal._StateHokm._Pish, ._Serial_TbH580 = 1, ._Adress = "Tehran & Co <Karaj>"})
        Dim m = TestEnv.OpenMain()
        Try
            m.BtnSendForm580ToSite.Enabled = True
            Run(m, "BtnSendForm580ToSite", Sub(f)
                                               Dim s = TryCast(f, FrmSelectViewAllForm)
                                               If s IsNot Nothing Then
                                                   s.GrdInfo.Row = 0
                                                   s.BtnOk.PerformClick()
                                               End If
                                               FileName(f, Path.Combine(Dir, "form580"))
                                           End Sub)
        Finally
            m.Close()
        End Try
        Dim x As New Xml.XmlDocument
        x.Load(Path.Combine(Dir, "form580.Xml"))
        Assert.Equal("Tehran & Co <Karaj>", x.SelectSingleNode("/Form580/Page1Header/Address").InnerText)
    End Sub

    ' A retiree checked in the list of forms is sent to a new transfer file, which another
    ' office's database then receives.
    <Fact>
    Public Sub SendWritesTheFileAndReceiveReadsIt()
        TestEnv.Fresh()
        TestEnv.SignIn(42, 43)
        Dim id = Person("1001", ClsGlobal._StateHokm._New)
        ' A Form 580 decree row of his travels with him, degree and all.
        Call New ClsTbInputRowHokm_ForForm580Access()._Insert(New ClsTbInputRowHokm_ForForm580Data.InfoTable With {._ID_TbPrs = id, ._Serial = 1, ._Madrak = "Lisans"})
        ' So does his debt case with its two periods.
        Dim h = New ClsTbHBedehiKosorAccess()._Search(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = id}, ClsGlobal._TypeDataBase.None, "").Rows(0)("ID_TbHBedehiKosor")
        For Each y In {"1390", "1391"}
            Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h, ._DtStart = y & "/01/01", ._DtEnd = y & "/07/01", ._Type = 1}, ClsGlobal._TypeDataBase.None, "")
        Next
        Dim file = Path.Combine(Dir, "send.kdb")
        Dim m = TestEnv.OpenMain()
        Try
            Dim forms = Run(m, "BtnSend_Data_To_Upper", Sub(f)
                                                            Dim s = TryCast(f, FrmSelectViewAllForm)
                                                            If s IsNot Nothing Then
                                                                s.GrdInfo.Row = 0
                                                                s.GrdInfo.CurrentRow.IsChecked = True
                                                                s.BtnOk.PerformClick()
                                                            End If
                                                            FileName(f, file)
                                                        End Sub)
            ' FrmSendDataToCenter may copy the person and close between two ticks: the file tells.
            Assert.Equal({"FrmSelectViewAllForm", "DialogForm", "FrmUpdateDataBase"}, forms.Take(3))
            Assert.Equal(1, New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.Receive, file).Rows.Count)
        Finally
            m.Close()
        End Try

        TestEnv.Fresh()
        TestEnv.SignIn(43)
        ' A period of another case is here already, so period and case numbers differ.
        Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = 99, ._DtStart = "1380/01/01", ._DtEnd = "1380/07/01", ._Type = 1}, ClsGlobal._TypeDataBase.None, "")
        m = TestEnv.OpenMain()
        Try
            Run(m, "BtnRecive_Data_From_Lower", Sub(f) FileName(f, file))
            Assert.Equal("Karimi1001", New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows(0)("Family"))
            Assert.Equal(1, TestEnv.Rows("Select * From Tb32").Rows.Count)
            Assert.Equal({"Lisans"}, New ClsTbInputRowHokm_ForForm580Access()._Search_ClsTbInputRowHokm_ForForm580Data(New ClsTbInputRowHokm_ForForm580Data.InfoTable).Rows.Cast(Of DataRow).Select(Function(r) r("Madrak").ToString()))
            h = New ClsTbHBedehiKosorAccess()._Search(New ClsTbHBedehiKosorData.infoTable, ClsGlobal._TypeDataBase.None, "").Rows(0)("ID_TbHBedehiKosor")
            Assert.Equal(2, New ClsTbDBedehiKosorAccess()._Search(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h}, Nothing, ClsGlobal._TypeDataBase.None, "").Rows.Count)
        Finally
            m.Close()
        End Try
    End Sub

    ' Each export lists its own rows and writes them to the file named: the persons with their
    ' insurance, the persons with their dependants.
    <Fact>
    Public Sub ExportsWriteTheirFiles()
        TestEnv.Fresh()
        TestEnv.SignIn(68)
        Dim id = Person("1002", ClsGlobal._StateHokm._New)
        Call New ClsTbInsuranceAccess().Insert(New ClsTbInsuranceData.InfoTable With {._ID_TbPrs = id, ._Primary_TbInsurance = 1, ._One_TbInsurance = 2})
        Call New ClsTbTakafolAccess()._Insert(New ClsTbTakafolData.InfoTable With {._Id_TbPrs = id, ._Name_TbTakafol = "Sara", ._Family_TbTakafol = "Karimi", ._Nesbat_TbTakafol = 1, ._Jensiat_TbTakafol = 2})
        Dim m = TestEnv.OpenMain()
        Try
            For Each b In {"BtnExportPrs", "BtnExportTakafol"}
                Dim file = Path.Combine(Dir, b & ".xls")
                Run(m, b, Sub(f)
                              Dim s = TryCast(f, FrmSelectViewAllForm)
                              If s IsNot Nothing Then
                                  s.GrdInfo.Row = 0
                                  s.BtnOk.PerformClick()
                              End If
                              FileName(f, file)
                          End Sub)
                Dim t = IO.File.ReadAllText(file), own = If(b = "BtnExportPrs", "Primary_TbInsurance", "Sara")
                Assert.Contains("Karimi1002", t)
                Assert.Contains(own, t)
                Assert.DoesNotContain(If(b = "BtnExportPrs", "Sara", "Primary_TbInsurance"), t)
            Next
        Finally
            m.Close()
        End Try
    End Sub

    ' Pension fund: the registering and viewing commands open the register form in their modes; the
    ' base tables are written to a base-table file, which another database then reads; there a
    ' post is paired with a post of the site.
    <Fact>
    Public Sub PensionFundCommands()
        TestEnv.Fresh()
        TestEnv.SignIn(99)
        Call New ClsTbPostAccess()._Insert(New ClsTbPostData.InfoTable With {._Code_TbPost = 7, ._Name_TbPost = "Manager"})
        Call New ClsTbXPostAccess()._Insert(New ClsTbXPostData.InfoTable With {._Code_TbXPost = 5, ._Text_TbXPost = "Modir", ._Index_TbXPost = "Modir", ._Rasteh_TbXPost = 1})
        Call New ClsTbXRastehAccess()._Insert(New ClsTbXRastehData.InfoTable With {._Code_TbXRasteh = 1, ._Text_TbXRasteh = "Edari", ._Index_TbXRasteh = "Edari"})
        Call New ClsTbXCityAccess()._Insert(New ClsTbXCityData.InfoTable With {._Code_TbXCity = 21, ._Text_TbXCity = "Qom", ._Index_TbXCity = "Qom", ._Prov_TbXCity = 1, ._mali_TbXCity = 1})
        Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = ClsGlobal._Type_Parameter._Calrorio_TarikhShorou, ._Id_TbUser = ClsGlobal._CurrentUser, ._Value_TbPara = "1"})
        Dim file = Path.Combine(Dir, "base.kdf")
        Dim m = TestEnv.OpenMain()
        Try
            Dim modes = New Dictionary(Of String, String) From {{"BtnRegisterCalrorio", "True True"}, {"BtnRegisterCalrorio_PlanB", "True False"}, {"BtnViewCalrorio", "False False"}}
            m.BtnRegisterCalrorio.Visible = True
            For Each b In modes.Keys
                Dim got = ""
                Run(m, b, Sub(f)
                              Dim r = CType(f, Frm580ForRegisterCalrorio)
                              got = r._Register_Calrorio & " " & r._Automat
                              r.Close()
                          End Sub)
                Assert.Equal(modes(b), got)
            Next

            m.BtnPrepareCalrorio.Visible = True
            m.BtnPrepareCalrorio.Enabled = True
            Run(m, "BtnPrepareCalrorio", Sub(f) BaseFile(f, file))
            Assert.Equal(1, New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.Calrorio_Receive, file).Rows.Count)
        Finally
            m.Close()
        End Try

        TestEnv.Fresh()
        TestEnv.SignIn(100, 101)
        m = TestEnv.OpenMain()
        Try
            Run(m, "BtnRecieveCalrorio", Sub(f) BaseFile(f, file))
            Assert.Equal("Qom", New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows(0)("Text_TbXCity"))

            ' The site's posts show each post's category code (Tb105) in the view's own column.
            Dim rasteh As Object = Nothing
            Run(m, "BtnMatch_Post_Xpost", Sub(f)
                                              Dim s = CType(f, FrmSelectBaseTable)
                                              If s._Current_Tables = ClsGlobal._BaseTables._XPost Then rasteh = CType(s.GrdInfo.DataSource, DataTable).Rows(0)(ClsTbXPostView._Code_TbXRasteh)
                                              s.GrdInfo.Row = 0
                                              s.BtnOk.PerformClick()
                                          End Sub)
            Assert.Equal(1L, CLng(rasteh))
            Assert.Equal(1, New ClsTbMatch_Post_By_XpostAccess().Search_ClsTbMatch_Post_By_XpostView(New ClsTbMatch_Post_By_XpostView.InfoTable).Rows.Count)
        Finally
            m.Close()
        End Try
    End Sub

    ' A base-table file whose posts repeat a code keeps one post of that code when its tables are
    ' brought up to date, as the posts of the program's own database do.
    <Fact>
    Public Sub PensionFundFileKeepsOnePostPerCode()
        TestEnv.Fresh()
        Dim file = Path.Combine(Dir, "posts.kdf")
        IO.File.WriteAllBytes(file, New Byte() {})
        Assert.True(FrmUpdateDataBase._Alter_ClsTbPost(ClsGlobal._TypeDataBase.Calrorio_Receive, file))
        For Each q In {"Insert Into Tb40 (Col396,Col397) Values ('Manager',7)", "Insert Into Tb40 (Col396,Col397) Values ('Manager',7)"}
            Assert.True(New ClsDataBase With {._StrSql = q}._ExecuteDatabase(ClsGlobal._TypeDataBase.Calrorio_Receive, file), q)
        Next
        Assert.True(FrmUpdateDataBase._Alter_ClsTbPost(ClsGlobal._TypeDataBase.Calrorio_Receive, file))
        Dim t As New DataTable
        Call New ClsDataBase With {._StrSql = "Select Col398 From Tb40"}._ReadData(t, ClsGlobal._TypeDataBase.Calrorio_Receive, file)
        Assert.Equal(1, t.Rows.Count)
    End Sub

    ' The place of issue typed on a retirement form is paired with a city of the pension fund's
    ' site by its name, as FrmStage580 pairs it; a name with an apostrophe is found too.
    <Fact>
    Public Sub PensionFundCityWithApostropheIsMatched()
        TestEnv.Fresh()
        Call New ClsTbXCityAccess()._Insert(New ClsTbXCityData.InfoTable With {._Code_TbXCity = 22, ._Text_TbXCity = "Qal'eh", ._Index_TbXCity = "Qal'eh", ._Prov_TbXCity = 1, ._mali_TbXCity = 1})
        Dim t = New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.None, "")
        Assert.Equal(CLng(t.Rows(0)("ID_TbXCity")), FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._City, "TeXt_TbXCity", "ID_TbXCity", "Qal'eh", t, String.Empty, 0, -1))
    End Sub

    ' A base-table row received with no field filled changes nothing: no statement is sent, so no
    ' database error is shown, and False comes back as from _Insert's -1.
    <Fact>
    Public Sub PensionFundRowWithNoFieldSendsNoUpdate()
        TestEnv.Fresh()
        Assert.False(New ClsTbXCityAccess()._Update(New ClsTbXCityData.InfoTable With {._ID_TbXCity = 1}))
        Assert.False(New ClsTbXHokmAccess()._Update(New ClsTbXHokmData.InfoTable With {._ID_TbXHokm = 1}))
        Assert.False(New ClsTbXRastehAccess()._Update(New ClsTbXRastehData.InfoTable With {._ID_TbXRasteh = 1}))
        Assert.False(New ClsTbXPostAccess()._Update(New ClsTbXPostData.InfoTable With {._ID_TbXPost = 1}))
        Assert.False(New ClsTbXDecAccess()._Update(New ClsTbXDecData.InfoTable With {._ID_TbXDec = 1}))
        Assert.Empty(TestEnv.Messages)
    End Sub

    ' Backup writes a copy of the database to the user's last backup folder; restore brings that
    ' copy back over later changes; the demo preparation runs the database update on the personnel
    ' server's demo database, which is not reachable here.
    <Fact>
    Public Sub BackUpRestoreAndDemo()
        TestEnv.Fresh()
        TestEnv.SignIn(40, 41)
        Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = 236, ._Id_TbUser = ClsGlobal._CurrentUser, ._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe), ._Value_TbPara = Dir})
        Dim m = TestEnv.OpenMain()
        Try
            Run(m, "BtnBackUp", Sub(f) Return)
            Dim copy = Directory.GetFiles(Dir, "BackUp_*.kbb").Single()
            Person("1003", ClsGlobal._StateHokm._New)
            Run(m, "BtnRestore", Sub(f) FileName(f, copy))
            Assert.Equal(0, New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows.Count)

            m.BtnRepareDatabaseForDemo.Visible = True
            m.BtnRepareDatabaseForDemo.Enabled = True
            TestEnv.Messages.Clear()
            Assert.Equal({"FrmUpdateDataBase"}, Run(m, "BtnRepareDatabaseForDemo", Sub(f) Return))
            Assert.Contains("آماده سازی بانک پرسنلی برای دمو با مشکل مواجه شد", TestEnv.Messages.Last())
        Finally
            m.Close()
        End Try
    End Sub

    ' A single-user database file is moved into the current database (the command is offered on
    ' the multi-user database; here it is enabled on the Local one).
    <Fact>
    Public Sub ConvertMovesASingleUserFile()
        TestEnv.Fresh()
        Person("1004", ClsGlobal._StateHokm._New)
        Dim file = Path.Combine(Dir, "single.kdb")
        GC.Collect()
        IO.File.Copy(Path.Combine(TestEnv.ProgramDir, "Misarele.kdb"), file)
        TestEnv.Fresh()
        TestEnv.SignIn()
        Dim m = TestEnv.OpenMain()
        Try
            m.BtnConvert.Enabled = True
            Assert.Equal({"DialogForm", "FrmConvert", "FrmUpdateDataBase"}, Run(m, "BtnConvert", Sub(f) FileName(f, file)))
            Assert.Equal("Karimi1004", New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows(0)("Family"))
        Finally
            m.Close()
        End Try
    End Sub

    ' Converting a file twice copies the decree rows of a debt once: both rows, and no copies.
    ' (The current side holds the person and his debt, copied before under another id, with no
    ' decree rows yet.)
    <Fact>
    Public Sub ConvertTwiceCopiesDebtDecreesOnce()
        TestEnv.Fresh()
        Dim debt = Function(p As Long, t As Long) New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = p, ._ID_TbHBedehiKosor_Transfer = t, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._Serial = 1, ._Status = ClsGlobal._StateHokm._New, ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande}, ClsGlobal._TypeDataBase.None, "")
        Dim id = Person("1005", ClsGlobal._StateHokm._New), h = debt(id, 0)
        For Each d In {"1390/01/01", "1391/01/01"}
            Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = id, ._ID_TbHBedehiKosor = h, ._DtEjra = d, ._State = ClsGlobal._StateHokm._New, ._TypeHokm = 1, ._Serial = 1})
        Next
        Dim file = Path.Combine(Dir, "single.kdb")
        GC.Collect()
        IO.File.Copy(Path.Combine(TestEnv.ProgramDir, "Misarele.kdb"), file)
        TestEnv.Fresh()
        h = debt(New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1005", ._Name = "Ali", ._Family = "Karimi", ._NFather = "Reza", ._Jensiat = "1"}), h)
        TestEnv.SignIn()
        Dim m = TestEnv.OpenMain()
        Try
            m.BtnConvert.Enabled = True
            For i = 1 To 2
                Run(m, "BtnConvert", Sub(f) FileName(f, file))
            Next
            Assert.Equal(2, TestEnv.Rows("Select * From Tb34 Where Col845 = " & h).Rows.Count)
        Finally
            m.Close()
        End Try
    End Sub
End Class
