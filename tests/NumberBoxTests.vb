Imports System.Windows.Forms

' Number boxes and two
' settings the user could not read under Mono in right-to-left forms.
Public Class NumberBoxTests

    ' The boxes whose value is drawn under their spin buttons (which lie over the right end of
    ' the box's text): a value aligned to the right, as its text box's right to left aligns it,
    ' can't be seen, nor the part of a longer value that runs on under them.
    Private Shared Function Hidden(f As Form, ParamArray names() As String) As String()
        Return names.Where(Function(n)
                               Dim b = CType(f.GetType().GetProperty(n, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f), NumericUpDown)
                               Dim spin = b.Controls.Cast(Of Control).First(Function(c) Not TypeOf c Is TextBox)
                               Dim box = b.Controls.OfType(Of TextBox)().First()
                               Dim w = TextRenderer.MeasureText(b.Text, b.Font, Drawing.Size.Empty, TextFormatFlags.NoPadding).Width
                               Dim right = (box.RightToLeft = RightToLeft.Yes) <> (b.TextAlign = HorizontalAlignment.Right)
                               Return If(right, box.Right - w, box.Left) + w > spin.Left
                           End Function).ToArray()
    End Function

    ' The decree form, opened as the program opens it, shows class, grade, children and the
    ' service counters: a decree of 1401 (the civil service tab) and one of 1387 (the
    ' coordinated system's tab).
    <Fact>
    Public Sub DecreeFormShowsClassGradeChildrenAndService()
        TestEnv.DecreeClerk()
        Call New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1", ._Status_Taahol = ClsGlobal._Taahol.Moteaahel})
        Dim tabs As New Dictionary(Of String, String()) From {
            {"1401/07/01", {"NumTabagheNew", "NumTabagheOld", "NumGradeKhNew", "NumGradeKhOld", "NumOladKh", "NumSalExp", "NumMahExp", "NumRozExp", "numSalDol", "NumMahDol", "NumRozDol",
                "NumTabahgTashvighiKh", "numDarsadJanbaziKH", "NumAzadegi", "NumHJebhe"}},
            {"1387/07/01", {"NumGorohNew", "NumGorohPast", "NumOlad", "numSal", "numMah", "numRoz", "NumDarsadAfzayeshSanavati", "NumDarsadAfzayeshSanavatibasiji",
                "numDarajeMadreseh", "NumDarajeRosta", "NumDarajeManatghMahrom", "NumPayeHamtarazi", "numRadifHamtarazi"}}}
        Dim m = TestEnv.OpenMain()
        Dim unseen As New List(Of String), names As String() = Nothing, shown As New HashSet(Of Form)
        Try
            Dim tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    Dim h = Application.OpenForms.OfType(Of FrmHokm)().FirstOrDefault(Function(x) x.Visible)
                                    If h Is Nothing OrElse Not shown.Add(h) Then Return
                                    unseen.AddRange(Hidden(h, names))
                                    h.Close()
                                End Sub
            tm.Start()
            For Each t In tabs
                names = t.Value
                Assert.True(Opens(Of FrmInsertHokmJanus)(Sub() TestEnv.Click(m, "BtnPishHokm"), Sub(f)
                                                                                                   f.TxtCode.Text = "12345678"
                                                                                                   f.txtDtEjra.Text = t.Key
                                                                                                   f.TxtCodeType.Text = CInt(ClsGlobal._TypeHokm.SabtAvalieh).ToString
                                                                                                   f.BtnOk.PerformClick()
                                                                                                   f.Close()
                                                                                               End Sub))
            Next
            tm.Stop()
        Finally
            m.Close()
        End Try
        Assert.True(shown.Count = 2, String.Join(" | ", TestEnv.Messages))
        Assert.True(Not unseen.Any(), String.Join(", ", unseen))
    End Sub

    ' The person's views and entry forms, the post score dialog, Form 580's service, leave and
    ' debt steps and decree dialog, the debts period and first decree dialogs and the site's
    ' register form show their number boxes' values; so do the debts stage form, its period
    ' dialog and Form 580's details, opened from the hub (BtnPishForms) as the program opens them.
    <Fact>
    Public Sub OtherNumberBoxesShowTheirValues()
        TestEnv.RetirementClerk()
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir
        ' A payment code: without one the site's register form closes at once.
        Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = ClsGlobal._Type_Parameter._Calrorio_TarikhShorou, ._Id_TbUser = ClsGlobal._CurrentUser, ._Value_TbPara = "1"})
        Dim boxes As New Dictionary(Of Func(Of Form), String()) From {
            {Function() New FrmInfobaz, {"NumDarman", "NumGradeRotbe", "numTabagheh", "NumSanavat", "NumMah", "NumRoz"}},
            {Function() New FrmPrs, {"NumSanavat", "NumMah", "NumRoz", "NumGorohErfaghi", "NumGorohTashvighi", "numTabagheh"}},
            {Function() New FrmPrsBazneshastegi, {"NumDarman", "numTabagheh", "NumSanavat", "NumMah", "NumRoz"}},
            {Function() New FrmInsertPrsBazneshastegi, {"numTabagheh", "NumGradeRotbe"}},
            {Function() New FrmInsertSakhtiKarPost, {"NumValue"}},
            {Function() New FrmInsert580One, {"NumDay", "NumMonth", "NumYear", "NumDayBime", "NumMonthBime", "NumYearBime"}},
            {Function() New FrmInsert580TwoThree, {"NumDay", "NumMonth", "NumYear"}},
            {Function() New FrmInsert580Four, {"NumYear", "NumMonth", "NumDay", "NumDayToDay"}},
            {Function() New FrmInsertBedehiKosorAll, {"NumRoz", "NumMah", "numSal"}},
            {Function() New FrmOKBedhiOKosor With {._TypeForm = ClsGlobal._state._None}, {"NumGoroh", "NumPaye"}},
            {Function() New FrmInsertHokm580 With {._DtEjra_Global = "1403/01/01"}, {"NumTabaghe_Hokm", "NumGeradeRotbe_Hokm"}},
            {Function() New Frm580ForRegisterCalrorio, {"NumRozTajil", "NumMahTajil", "NumSalTajil"}}}
        Dim unseen As New List(Of String)
        For Each b In boxes
            Dim f = b.Key()()
            f.Show()
            Application.DoEvents()
            unseen.AddRange(Hidden(f, b.Value).Select(Function(n) f.Name & "." & n))
            f.Close()
        Next
        Dim staged As New Dictionary(Of Type, String()) From {
            {GetType(FrmBedhiOKosorStage), {"NumGoroh", "numPaye", "NumRotbe"}},
            {GetType(FrmInsertDBedehiKosor), {"numSal", "NumMah", "NumRoz"}},
            {GetType(FrmStage580), {"numTabagheh", "NumGradeRotbe", "NumDarman", "NumChildNo"}}}
        Dim worked As New HashSet(Of Form), kind = ClsGlobal._AllTypeHokm._Test, dt = "1369/06/01", code = "11111111"
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = TestEnv.TopModal()
                                If f Is Nothing OrElse Not worked.Add(f) Then Return
                                f.BeginInvoke(New Action(Sub()
                                                             Dim hub = TryCast(f, FrmInsertBazneshastegi)
                                                             If hub IsNot Nothing Then
                                                                 hub.CmbTypeHokm.SelectedValue = CInt(kind)
                                                                 hub.TxtCode.Text = code
                                                                 hub.txtDtEjra.Text = dt
                                                                 hub.BtnOk.PerformClick()
                                                                 Return
                                                             End If
                                                             If staged.ContainsKey(f.GetType()) Then unseen.AddRange(Hidden(f, staged(f.GetType())).Select(Function(n) f.Name & "." & n)) : staged.Remove(f.GetType())
                                                             ' New on the stage form opens the period dialog.
                                                             Dim stage = TryCast(f, FrmBedhiOKosorStage)
                                                             If stage IsNot Nothing Then stage.BtnNew.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stage.BtnNew, Nothing)
                                                             f.Close()
                                                         End Sub))
                            End Sub
        tm.Start()
        TestEnv.ClickMain("BtnPishForms")
        ' Form 580 for the other person: the hub would take the first one's debts draft.
        kind = ClsGlobal._AllTypeHokm._Bazneshastegi
        dt = "1403/01/01"
        code = "22222222"
        TestEnv.ClickMain("BtnPishForms")
        tm.Stop()
        Assert.True(Not unseen.Any() AndAlso Not staged.Any(), String.Join(", ", unseen.Concat(staged.Keys.Select(Function(t) t.Name))))
    End Sub

    ' Form 580 settings: the two switches for using the posts' scores show their box and their
    ' text beside the versions grid, not under it; its rounding digits and the general settings'
    ' secretariat indicator (1000 to 5000) show their number boxes' values.
    <Fact>
    Public Sub Form580PostScoreSettingsShowTheirState()
        TestEnv.Fresh()
        TestEnv.SignIn(61, 36)
        Dim m = TestEnv.OpenMain()
        Dim covered As New List(Of String)
        Try
            Assert.True(Opens(Of FrmAllOption)(Sub() TestEnv.Click(m, "Btn_Form580_Options"), Sub(f)
                                                                                                 Dim grid = f.GrdInfo_NoskheForm580.Bounds
                                                                                                 For Each c As CheckBox In {f.Ckb_Form580_FogholadeSakhtiKar_Defined, f.Ckb_Form580_FogholadeModiriat_Defined}
                                                                                                     ' The box is drawn at the check box's left end, the text after it.
                                                                                                     If c.Bounds.IntersectsWith(grid) OrElse Not c.Parent.ClientRectangle.Contains(c.Bounds) OrElse
                                                                                                         16 + TextRenderer.MeasureText(c.Text, c.Font).Width > c.Width Then covered.Add(c.Name)
                                                                                                 Next
                                                                                                 covered.AddRange(Hidden(f, "Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit"))
                                                                                                 f.Close()
                                                                                             End Sub))
            ' The general settings: the secretariat indicator's first and last numbers.
            Assert.True(Opens(Of FrmAllOption)(m, "BtnOptionAll", Sub(f)
                                                                      f.Num_StartSn.Value = 1000
                                                                      f.Num_EndSn.Value = 5000
                                                                      covered.AddRange(Hidden(f, "Num_StartSn", "Num_EndSn"))
                                                                      f.Close()
                                                                  End Sub))
        Finally
            m.Close()
        End Try
        Assert.True(Not covered.Any(), String.Join(", ", covered))
    End Sub
End Class
