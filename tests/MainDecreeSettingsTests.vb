Imports System.Windows.Forms

' FrmMain's decree, settings, user and licence-screen commands (FrmMain.Hokm_Options_Click.vb), clicked as a user
' whose permissions show them.
Public Class MainDecreeSettingsTests

    ' A user of the current software with the given permission rows (software 4), signed in.
    Private Shared Sub SignIn(name As String, ParamArray perms() As Integer)
        Dim u As New ClsTbUserData.InfoTable
        u._Namek = name
        u._Pass = "p"
        u._ID_Group = ClsGlobal._Current_Software
        ClsGlobal._CurrentUser = New ClsTbUserAccess()._Insert(u)
        For Each p In perms
            Dim r As New ClsTbUserPermissionData.InfoTable
            r._ID_TbUser = ClsGlobal._CurrentUser
            r._Software = 4
            r._TypePermission = p
            Call New ClsTbUserPermissionAccess()._Insert(r)
        Next
    End Sub

    Private Shared Function Person(code As String) As Long
        Dim p As New ClsPrs.InfoTable
        p._Code = code
        p._Name = "Ali"
        p._Family = "Karimi" & code
        Return New ClsPrsAccess()._Insert(p)
    End Function

    ' Decree buttons: each opens the person search in its mode, or the print form of the approved
    ' decrees (A4/A5); a draft decree is deleted through BtnDeletePishHokms, then its person
    ' through BtnDeleteInfoPrs.
    <Fact>
    Public Sub DecreeButtonsOpenTheirModesAndDelete()
        TestEnv.Fresh()
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir
        SignIn("clerk", 108)
        ' A draft decree of one person, an approved one of another.
        Dim id = Person("11112222")
        For Each st In {ClsGlobal._StateHokm._Pish, ClsGlobal._StateHokm._New}
            Dim h As New ClsTbHokms.InfoTable
            h._Id_TbPrs = If(st = ClsGlobal._StateHokm._Pish, id, Person("33334444"))
            h._State = st
            h._DtEjra = "1402/01/01"
            h._Serial = 1
            Assert.True(New ClsTbHokmsAccess()._Insert(h) > 0)
        Next
        Dim m = TestEnv.OpenMain()
        Try
            ' Off in the designer and turned on by no permission.
            m.BtnPrintTajamoeiHokm.Enabled = True
            Dim modes = New Dictionary(Of String, ClsPrs._SelectedType) From {
                {"BtnDeleteOkHokms", ClsPrs._SelectedType.DeleteHokmValid}, {"BtnPishEditHokm", ClsPrs._SelectedType.HokmEdit},
                {"BtnPrintOKHokm", ClsPrs._SelectedType.PrintHokmValid}, {"BtnPrintTajamoeiHokm", ClsPrs._SelectedType.PrintHokmAll},
                {"BtnPrintHesabdari", ClsPrs._SelectedType.FormPrintHesabVaghfe}}
            For Each b In modes.Keys
                Dim mode = ClsPrs._SelectedType.None
                Assert.True(Opens(Of FrmSelectPrsJanus)(Sub() TestEnv.Click(m, b), Sub(s)
                                                                                        mode = s._SelectedType
                                                                                        s.Close()
                                                                                    End Sub), b)
                Assert.Equal(modes(b), mode)
            Next
            For Each a4 In {True, False}
                Dim got As FrmPrintHokm = Nothing, rows = 0
                Assert.True(Opens(Of FrmPrintHokm)(Sub() TestEnv.Click(m, If(a4, "BtnPrintHokmAFour", "BtnPrintHokmAFive")), Sub(p)
                                                                                                                       got = p
                                                                                                                       rows = p.GrdInfo.RecordCount
                                                                                                                       p.Close()
                                                                                                                   End Sub))
                Assert.Equal(a4, got._IS_AFour)
                Assert.Equal(FrmPrintHokm._State.PrintHokmValid, got._TypePrint)
                Assert.Equal(1, rows)
            Next

            ' The draft: the search lists its person, its print form deletes it.
            Dim listed = 0, shown = 0
            Assert.True(Opens(Of FrmSelectPrsJanus)(Sub() TestEnv.Click(m, "BtnDeletePishHokms"),
                Sub(s)
                    listed = s.GrdInfo.RecordCount
                    s.GrdInfo.Row = 0
                    Opens(Of FrmPrintHokm)(Sub() s.BtnOk.PerformClick(),
                        Sub(p)
                            shown = p.GrdInfo.RecordCount
                            p.GrdInfo.Row = 0
                            p.BtnOk.PerformClick()
                            p.Close()
                        End Sub)
                    s.Close()
                End Sub))
            Assert.Equal(1, listed)
            Assert.True(shown = 1, String.Join(" | ", TestEnv.Messages))
            Assert.Equal(0, TestEnv.Rows("Select * From Tb34 Where Col365=" & id).Rows.Count)

            Assert.True(Opens(Of FrmSelectPrsJanus)(Sub() TestEnv.Click(m, "BtnDeleteInfoPrs"),
                Sub(s)
                    s.GrdInfo.Row = Array.FindIndex(s.GrdInfo.GetRows(), Function(r) CLng(r.Cells("ID_TbPrs").Value) = id)
                    s.BtnOk.PerformClick()
                End Sub))
            Assert.Equal(0, TestEnv.Rows("Select * From Tb22 Where Col170=" & id).Rows.Count)
            Assert.Equal(1, TestEnv.Rows("Select * From Tb22").Rows.Count)
        Finally
            m.Close()
        End Try
    End Sub

    ' BtnInsertInfo: a person registered with an address longer than 100 characters keeps it.
    <Fact>
    Public Sub InsertInfoKeepsALongAddress()
        TestEnv.Fresh()
        SignIn("clerk", 32)
        Dim address = String.Join(" ", Enumerable.Repeat("Azadi Street, Lane 12, No 4", 5))
        Dim m = TestEnv.OpenMain()
        Try
            Assert.True(Opens(Of FrmInsertPrsBazneshastegi)(Sub() TestEnv.Click(m, "BtnInsertInfo"), Sub(f)
                                                                                                      f.TxtCode.Text = "55556666"
                                                                                                      f.TxtName.Text = "Ali"
                                                                                                      f.TxtFamily.Text = "Karimi"
                                                                                                      f.TxtCmeli.Text = "1234567890"
                                                                                                      f.TxtAddress.Text = address
                                                                                                      f.BtnOk.PerformClick()
                                                                                                      If f.Visible Then f.Close()
                                                                                                  End Sub))
        Finally
            m.Close()
        End Try
        Dim t = TestEnv.Rows("Select Col164 From Tb22 Where Col135='55556666'")
        Assert.True(t.Rows.Count = 1, String.Join(" | ", TestEnv.Messages))
        Assert.Equal(address, CStr(t.Rows(0)(0)))
    End Sub

    ' BtnInfo: the picked person's record lists his own Form 580 forms, debts forms and dependants,
    ' and keeps the fields the main window filled; the window left open, BtnInfo for the next
    ' person shows his own lists.
    <Fact>
    Public Sub InfoListsThePersonsFormsDebtsAndDependants()
        TestEnv.Fresh()
        SignIn("clerk", 31)
        Dim ids = TestEnv.TwoPersons()
        ids.Add(New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "33333333", ._Name = "Zahra", ._Family = "Rezaei3", ._Jensiat = "2"}))
        For Each id In ids.Skip(1)
            Call New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = id, ._Type_TbH580 = 1, ._Status_TbH580 = ClsGlobal._StateHokm._Pish, ._Serial_TbH580 = 1})
            Call New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = id, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._Status = ClsGlobal._StateHokm._Pish, ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande})
            Call New ClsTbTakafolAccess()._Insert(New ClsTbTakafolData.InfoTable With {._Id_TbPrs = id, ._Name_TbTakafol = "Sara" & id, ._Family_TbTakafol = "Rezaei", ._Nesbat_TbTakafol = 1, ._Jensiat_TbTakafol = 2})
        Next
        Dim m = TestEnv.OpenMain()
        Try
            Dim info = Function(id As Long)
                           Assert.True(Opens(Of FrmSelectPrsJanus)(Sub() TestEnv.Click(m, "BtnInfo"), Sub(s)
                                                                                                          s.GrdInfo.Row = Array.FindIndex(s.GrdInfo.GetRows(), Function(r) CLng(r.Cells("ID_TbPrs").Value) = id)
                                                                                                          s.BtnOk.PerformClick()
                                                                                                      End Sub))
                           Return Application.OpenForms.OfType(Of FrmInfobaz)().Single()
                       End Function
            ' The Form 580 list, its tab shown, keeps each column at least its minimum width for every person.
            Dim wide = Sub(x As FrmInfobaz)
                           Dim g = x.grdinfo.Controls.OfType(Of DataGridView)().First(Function(d) d.ColumnHeadersVisible), t0 = Now
                           Dim ok = Function() g.ColumnCount > 1 AndAlso g.Columns.Cast(Of DataGridViewColumn)().All(Function(c) c.Width >= c.MinimumWidth)
                           While Not ok() AndAlso (Now - t0).TotalSeconds < 20 : Application.DoEvents() : End While
                           Assert.True(ok(), String.Join(",", g.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Width)))
                       End Sub
            Dim f = info(ids(2))
            Assert.Equal("33333333", f.TxtCode.Text)
            Assert.Equal("2", CStr(f.CmbJensiat.SelectedValue))
            Assert.Equal({1, 1, 1}, {f.grdinfo.RecordCount, f.GrdInfoBedehioKosor.RecordCount, f.GrdinfoTakafol.RecordCount})
            Assert.Equal("Sara" & ids(2), f.GrdinfoTakafol.GetRows()(0).Cells("Name_TbTakafol").Value)
            f.TbMain.SelectedTab = f.TbForm580
            wide(f)
            wide(info(ids(1)))
            f = info(ids(0))
            Assert.Equal("11111111", f.TxtCode.Text)
            Assert.Equal({0, 0, 0}, {f.grdinfo.RecordCount, f.GrdInfoBedehioKosor.RecordCount, f.GrdinfoTakafol.RecordCount})
            wide(f)
        Finally
            m.Close()
        End Try
    End Sub

    ' Settings buttons open their forms: the options in the part of each, the list editors as
    ' children of the main window with their rows, the dialogs in their mode.
    <Fact>
    Public Sub SettingsButtonsOpenTheirForms()
        TestEnv.Fresh()
        SignIn("clerk", 61, 62, 184, 63, 59, 60, 66, 111, 67, 70)
        Dim post As New ClsTbPostData.InfoTable
        post._Code_TbPost = 7
        post._Name_TbPost = "Manager"
        Call New ClsTbPostAccess()._Insert(post)
        Dim m = TestEnv.OpenMain()
        Try
            Dim views = New Dictionary(Of String, FrmAllOption._ViewItemForm) From {
                {"Btn_Form580_Options", FrmAllOption._ViewItemForm._Form580}, {"Btn_BedehiKosor_Options", FrmAllOption._ViewItemForm._BedehiKosor},
                {"BtnOption_Calrorio", FrmAllOption._ViewItemForm._Calrorio}}
            For Each b In views.Keys
                Dim view = FrmAllOption._ViewItemForm._All
                Assert.True(Opens(Of FrmAllOption)(Sub() TestEnv.Click(m, b), Sub(f)
                                                                                   view = f._Var_ViewItemForm
                                                                                   f.Close()
                                                                               End Sub), b)
                Assert.Equal(views(b), view)
            Next
            ' What FrmAllOption's own loading says is its job's; the forms below say nothing.
            TestEnv.Messages.Clear()
            Dim scores = New Dictionary(Of String, ClsGlobal._Type_Paramrter_Score_Hokm) From {
                {"BtnSakhtiKarPost", ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar}, {"BtnFoghadeModiriatPost", ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeModiriat}}
            For Each b In scores.Keys
                Dim type = ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar, posts = 0
                Assert.True(Opens(Of FrmInsertSakhtiKarPost)(Sub() TestEnv.Click(m, b), Sub(f)
                                                                                             type = f._Type_Paramrter_Score_Hokm
                                                                                             posts = CType(f.CmbCodePost.DataSource, DataTable).Rows.Count
                                                                                             f.Close()
                                                                                         End Sub), b)
                Assert.Equal(scores(b), type)
                Assert.Equal(1, posts)
            Next
            Assert.True(Opens(Of FrmOptionsDabirkhane)(Sub() TestEnv.Click(m, "BtnOptionsDabirkhane"), Sub(f) f.Close()))
            Assert.True(Opens(Of FrmConnectPajohesh)(Sub() TestEnv.Click(m, "BtnConnectPrsPajohesh"), Sub(f) f.Close()))
            For Each c In {({"BtnOKBedehi", "FrmMasolOkBedehiOKosor"}), ({"BtnViewPost", "FrmPost"}), ({"BtnViewReshtehShoghli", "FrmReshteShoghli"})}
                TestEnv.Click(m, c(0))
                Assert.True(m.ActiveMdiChild IsNot Nothing AndAlso m.ActiveMdiChild.Visible, c(0))
                Assert.Equal(c(1), m.ActiveMdiChild.GetType().Name)
                If c(1) = "FrmPost" Then Assert.Equal(1, CType(m.ActiveMdiChild, FrmPost).GrdInfo.RecordCount)
                m.ActiveMdiChild.Close()
            Next
            Assert.Empty(TestEnv.Messages)
        Finally
            m.Close()
        End Try
    End Sub

    ' BtnConnectPrsPajohesh: the research server's connection saved with integrated security comes
    ' back with it ticked, its user name and password boxes off, when the form is opened again.
    <Fact>
    Public Sub ResearchConnectionKeepsIntegratedSecurity()
        TestEnv.Fresh()
        SignIn("clerk", 59)
        Dim m = TestEnv.OpenMain()
        Try
            Assert.True(Opens(Of FrmConnectPajohesh)(Sub() TestEnv.Click(m, "BtnConnectPrsPajohesh"), Sub(f)
                                                                                                       f.CkbConnectPrs.Checked = True
                                                                                                       f.TxtServerName.Text = "research-server"
                                                                                                       f.CkbIntegratedSecurity.Checked = True
                                                                                                       f.BtnOk.PerformClick()
                                                                                                       If f.Visible Then f.Close()
                                                                                                   End Sub))
            Dim ticked = False, userOn = True
            Assert.True(Opens(Of FrmConnectPajohesh)(Sub() TestEnv.Click(m, "BtnConnectPrsPajohesh"), Sub(f)
                                                                                                       ticked = f.CkbIntegratedSecurity.Checked
                                                                                                       userOn = f.TxtUserName.Enabled
                                                                                                       f.Close()
                                                                                                   End Sub))
            Assert.True(ticked, String.Join(" | ", TestEnv.Messages))
            Assert.False(userOn)
        Finally
            m.Close()
            ClsGlobal._IsConnectPajohesh = False ' the saved connection stays on for the program's run
        End Try
    End Sub

    ' FrmReshteShoghli (BtnViewReshtehShoghli) refuses a new row whose code is already stored
    ' once, and still accepts that stored row itself.
    <Fact>
    Public Sub JobFieldCodeStoredOnceIsADuplicate()
        TestEnv.Fresh()
        Dim r As New ClsTbReshteShoghliData.InfoTable
        r._Code_TbReshteShoghli = "12"
        r._Name_TbReshteShoghli = "Teacher"
        r._ID_TbReshteShoghli = New ClsTbReshteShoghliAccess()._Insert(r)
        Dim f As New FrmReshteShoghli
        Assert.True(f._Validation(r))
        r._ID_TbReshteShoghli = 0
        Assert.False(f._Validation(r))
        f.Dispose()
    End Sub

    ' FrmInsertReshteShoghli, as FrmReshteShoghli's New and Edit open it, refuses a new record
    ' whose code is already stored once, and accepts that stored record edited with its own code.
    <Fact>
    Public Sub JobFieldDialogRefusesACodeStoredOnce()
        TestEnv.Fresh()
        Dim id = New ClsTbReshteShoghliAccess()._Insert(New ClsTbReshteShoghliData.InfoTable With {._Code_TbReshteShoghli = "12", ._Name_TbReshteShoghli = "Teacher"})
        Dim shown As New List(Of Boolean)
        For Each n In {-1L, id}
            Using f As New FrmInsertReshteShoghli
                f._Intialize()
                f._Nserial = n
                f.TxtCode.Text = "12"
                f.TxtName.Text = "Teacher"
                shown.Add(f._Validation())
            End Using
        Next
        Assert.Equal({False, True}, shown)
    End Sub

    ' BtnEditUser: the signed-in administrator changes his password; his name and software stay.
    <Fact>
    Public Sub EditUserChangesThePassword()
        TestEnv.Fresh()
        SignIn("admin")
        Dim m = TestEnv.OpenMain()
        Try
            Dim name = ""
            Assert.True(Opens(Of FrmInsertUser)(Sub() TestEnv.Click(m, "BtnEditUser"),
                Sub(f)
                    name = f.TxtNamek.Text
                    f.TxtPass.Text = "New1"
                    f.TxtPassRepeat.Text = "New1"
                    f.BtnOk.PerformClick()
                End Sub))
            Assert.Equal("admin", name)
            Dim u = TestEnv.Rows("Select * From Tb17").Rows(0)
            Assert.Equal("New1", u("Col88").ToString())
            Assert.Equal("admin", u("Col87").ToString())
        Finally
            m.Close()
        End Try
    End Sub

    ' BtnViewPost: a post code that another stored post has is refused; the stored post keeps it.
    <Fact>
    Public Sub PostCodeOfAnotherPostIsRefused()
        TestEnv.Fresh()
        Dim id = New ClsTbPostAccess()._Insert(New ClsTbPostData.InfoTable With {._Code_TbPost = 9001, ._Name_TbPost = "Teacher"})
        Using f As New FrmPost
            Assert.False(f._Validation(New ClsTbPostData.InfoTable With {._Code_TbPost = 9001, ._Name_TbPost = "Clerk"}))
            Assert.True(f._Validation(New ClsTbPostData.InfoTable With {._Code_TbPost = 9001, ._Name_TbPost = "Teacher", ._ID_TbPost = id}))
        End Using
    End Sub

    ' The four licence-screen buttons (test region) open FrmLicenseKey in their mode with its data.
    <Fact>
    Public Sub LicenceScreensOpenInTheirMode()
        TestEnv.Fresh()
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test
        SignIn("clerk")
        Dim m = TestEnv.OpenMain()
        Try
            Dim modes = New Dictionary(Of String, ClsGlobal._TypeData_Proccess) From {
                {"BtnKey", ClsGlobal._TypeData_Proccess._Key}, {"BtnLicense", ClsGlobal._TypeData_Proccess._License},
                {"BtnLicenseFromSite", ClsGlobal._TypeData_Proccess._License_For_Site}, {"BtnMainDataBaseLocal", ClsGlobal._TypeData_Proccess._MainDataBaseLocal}}
            For Each b In modes.Keys
                Dim mode = ClsGlobal._TypeData_Proccess._Key, rows = -1
                Assert.True(Opens(Of FrmLicenseKey)(Sub() TestEnv.Click(m, b), Sub(f)
                                                                                    mode = f._Type_Data_Proccess
                                                                                    rows = f.grdinfo.RecordCount
                                                                                    f.Close()
                                                                                End Sub), b)
                Assert.Equal(modes(b), mode)
                ' The files list a row per region; the site licences' table is empty.
                Assert.True(rows > 0 Or b = "BtnLicenseFromSite", b)
            Next
            Assert.Empty(TestEnv.Messages)
        Finally
            m.Close()
        End Try
    End Sub
End Class
