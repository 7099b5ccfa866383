Imports System.Windows.Forms
Imports System.Text.RegularExpressions

' The lists the program builds from enums: each member once, under its
' Persian title.
Public Class EnumListTests

    ' A title the user can read: not empty, no Latin letters.
    Private Shared Sub AssertPersian(names As IEnumerable(Of String), what As String)
        For Each n In names
            Assert.False(String.IsNullOrWhiteSpace(n) OrElse Regex.IsMatch(n, "[A-Za-z]"), what & ": """ & n & """ in " & String.Join(" | ", names))
        Next
    End Sub

    ' The rows of a list as the program binds it (Id_Domain, Name_Domain).
    Private Shared Sub AssertEachOnceInPersian(t As DataTable, what As String)
        Dim ids = t.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Id_Domain"))).ToList()
        Assert.True(ids.Distinct().Count() = ids.Count, what & " repeats a value: " & String.Join(",", ids))
        AssertPersian(t.Rows.Cast(Of DataRow).Select(Function(r) If(IsDBNull(r("Name_Domain")), "", CStr(r("Name_Domain")))).ToList(), what)
    End Sub

    ' The gender list, built as the program builds it (FrmPrs, FrmInsertVares, FrmInsertTakafol).
    <Fact>
    Public Sub GenderListHasEachMemberOnceInPersian()
        Dim t As New ClsDomain(ClsGlobal._Enum._Jensiat)
        AssertEachOnceInPersian(t, "gender list")
        Assert.Equal({"مرد", "زن"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name_Domain"))).ToArray())
    End Sub

    ' Every GetString_* function written for the build names every member of its enum in Persian;
    ' for _AllTypeHokm, every kind of this version (0 to 25, 10000, 10001).
    <Fact>
    Public Sub EveryGetStringTitleIsPersian()
        Dim names = {"Type_Calc_PadashPaianKhedmat", "TypeSazman", "TypePadashPaianKhedmat", "TypeHokm", "TypeGhanon", "TypeBedehiKosor",
            "TypeBazneshastegi", "Taahol", "Status_Wife", "Status_Tashvigh", "Status_Faraiand", "StateHokm", "Seri_Shenasname", "RotbeHerfei_Hokm",
            "RotbeHerfei", "RelationShip", "Radif", "Post", "OccupationState", "Madrak_View", "Isargari", "Faraiand", "Emza", "AllTypeHokm",
            "Item_FormFiveOne", "Jensiat"}
        For Each n In names
            Dim m = GetType(ClsGlobal).GetMethod("GetString_" & n)
            Dim e = m.GetParameters()(0).ParameterType
            Dim titles As New List(Of String)
            For Each v In [Enum].GetValues(e)
                titles.Add(CStr(m.Invoke(Nothing, {v})))
            Next
            AssertPersian(titles, "GetString_" & n)
        Next
    End Sub

    ' BtnEditUser opens FrmInsertUser: its software combo lists each software once, in Persian.
    <Fact>
    Public Sub UserSoftwareComboListsEachOnceInPersian()
        TestEnv.Fresh()
        ClsGlobal._CurrentUser = New ClsTbUserAccess()._Insert(New ClsTbUserData.InfoTable With {._Namek = "admin", ._Pass = "p", ._ID_Group = ClsGlobal._Current_Software})
        Dim m = TestEnv.OpenMain()
        Dim items As New List(Of String), ids As New List(Of Long), picked = ""
        Try
            Dim seen = False
            Dim tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of FrmInsertUser)().FirstOrDefault(Function(x) x.Visible)
                                    If f Is Nothing OrElse seen Then Return
                                    seen = True
                                    tm.Stop()
                                    Dim c As ComboBox = f.CmbTypeUser
                                    For i = 0 To c.Items.Count - 1
                                        items.Add(c.GetItemText(c.Items(i)))
                                    Next
                                    ids.AddRange(CType(c.DataSource, DataView).Table.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Id_Domain"))))
                                    picked = c.Text
                                    f.Close()
                                End Sub
            tm.Start()
            TestEnv.Click(m, "BtnEditUser")
            tm.Stop()
            Assert.True(seen, "FrmInsertUser did not open: " & String.Join(" | ", TestEnv.Messages))
        Finally
            m.Close()
        End Try
        Assert.True(ids.Distinct().Count() = ids.Count, "a software is listed twice: " & String.Join(" | ", items))
        AssertPersian(items, "software combo")
        Assert.Equal(ClsGlobal.GetString_Faraiand(ClsGlobal._Current_Software), picked)
        Assert.Equal("بازنشستگی", picked)
    End Sub

    ' BtnPishForms opens the forms hub: a user allowed every debt form and every Form 580 finds
    ' each kind once, under its Persian title.
    <Fact>
    Public Sub HubKindListHasEachKindOnceInPersian()
        TestEnv.Fresh()
        TestEnv.SignIn(ClsGlobal._Permission_Bazneshastegi._Sodor_BedehiKosor_All, ClsGlobal._Permission_Bazneshastegi._Sodor_Form580_All)
        Dim kinds As DataTable = Nothing
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of FrmInsertBazneshastegi)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing OrElse kinds IsNot Nothing Then Return
                                tm.Stop()
                                kinds = CType(f.CmbTypeHokm.DataSource, DataView).ToTable()
                                f.Close()
                            End Sub
        tm.Start()
        TestEnv.ClickMain("BtnPishForms")
        tm.Stop()
        Assert.True(kinds IsNot Nothing, "the hub did not open: " & String.Join(" | ", TestEnv.Messages))
        ' Form 580, death, heirs and the eight debt kinds.
        Assert.Equal(11, kinds.Rows.Count)
        AssertEachOnceInPersian(kinds, "hub kind list")
    End Sub

    ' BtnPishForms, the debt kind of informal service, the debts form's New: the period dialog
    ' opens with a type and a basis chosen (no type is set yet: the form is arranged for full-time
    ' teaching, on the first decree), and its type and basis lists name each entry once, in
    ' Persian, with no blank "0" entry.
    <Fact>
    Public Sub DebtPeriodDialogOpensWithItsTypeChosen()
        TestEnv.Fresh()
        ClsGlobal._Date_Max = 14041229
        ClsGlobal._Date_Max_For_Edition = 14041229
        ClsGlobal._End_Date_License = 14041229
        TestEnv.SignIn(ClsGlobal._Permission_Bazneshastegi._Sodor_BedehiKosor_All)
        TestEnv.TwoPersons()
        Dim seen = False, shown As New List(Of String), chosen As New List(Of String), lists As New List(Of DataTable)
        Dim ticks As New Dictionary(Of Form, Integer)
        Dim tm As New Timer With {.Interval = 100}
        ' The top window is worked once; once the dialog was seen, or after 10 s, it is closed.
        AddHandler tm.Tick, Sub()
                                Dim f = TestEnv.TopModal()
                                If f Is Nothing Then Return
                                Dim n = 0
                                ticks.TryGetValue(f, n)
                                ticks(f) = n + 1
                                If n > 0 Then
                                    If seen OrElse n = 100 Then f.BeginInvoke(New Action(AddressOf f.Close))
                                    Return
                                End If
                                shown.Add(f.GetType().Name)
                                If TypeOf f Is FrmInsertBazneshastegi Then
                                    Dim hub = CType(f, FrmInsertBazneshastegi)
                                    hub.CmbTypeHokm.SelectedValue = CInt(ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi)
                                    hub.TxtCode.Text = "11111111"
                                    hub.txtDtEjra.Text = "1403/01/01"
                                    hub.BeginInvoke(New Action(AddressOf hub.BtnOk.PerformClick))
                                ElseIf TypeOf f Is FrmBedhiOKosorAll Then
                                    Dim all = CType(f, FrmBedhiOKosorAll)
                                    all.BeginInvoke(New Action(Sub() all.BtnNew.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(all.BtnNew, Nothing)))
                                ElseIf TypeOf f Is FrmInsertDBedehiKosor Then
                                    Dim d = CType(f, FrmInsertDBedehiKosor)
                                    For Each c As ComboBox In {d.CmbTypeBedehi, d.CmbFor_TypeBedehi}
                                        chosen.Add(c.SelectedIndex & " " & c.Text)
                                        lists.Add(CType(c.DataSource, DataView).ToTable())
                                    Next
                                    seen = True
                                End If
                            End Sub
        tm.Start()
        TestEnv.ClickMain("BtnPishForms")
        tm.Stop()
        Assert.True(seen, "the period dialog did not open: " & String.Join(", ", shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Assert.Equal({"0 " & ClsGlobal.GetString_TypeGovahiBedehiKosor(ClsGlobal._TypeGovahiBedehiKosor._HagholTadris),
                      "0 " & ClsGlobal.GetString_Selected_Hokm_For_Bedehi(ClsGlobal._Selected_Hokm_For_Bedehi._First)}, chosen.ToArray())
        AssertEachOnceInPersian(lists(0), "period type list")
        AssertEachOnceInPersian(lists(1), "decree basis list")
    End Sub

    ' BtnPishHokm, a decree of 1401 for a person: the decree form's job class, school level and
    ' relation lists (CmbRastehKh, CmbMaghtaKh, CmbTypeNesbatIsargarKh) have no blank row; the
    ' build's _Rasteh.intact, _Maghta.Kardani and _Nesbat.Blank have no title and are not offered.
    <Fact>
    Public Sub DecreeFormListsHaveNoBlankRow()
        TestEnv.DecreeClerk()
        TestEnv.TwoPersons()
        Dim lists As New Dictionary(Of String, List(Of String))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                If Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                                Dim h = Application.OpenForms.OfType(Of FrmHokm)().FirstOrDefault(Function(x) x.Visible)
                                If h IsNot Nothing Then
                                    If lists.Count = 0 Then
                                        For Each c As ComboBox In {h.CmbRastehKh, h.CmbMaghtaKh, h.CmbTypeNesbatIsargarKh}
                                            lists(c.Name) = Enumerable.Range(0, c.Items.Count).Select(Function(i) c.GetItemText(c.Items(i))).ToList()
                                        Next
                                    End If
                                    h.Close()
                                    Return
                                End If
                                Dim f = Application.OpenForms.OfType(Of FrmInsertHokmJanus)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing OrElse f.Tag IsNot Nothing Then Return
                                f.Tag = "worked"
                                f.TxtCode.Text = "11111111"
                                f.txtDtEjra.Text = "1401/07/01"
                                f.TxtCodeType.Text = CInt(ClsGlobal._TypeHokm.SabtAvalieh).ToString
                                f.BeginInvoke(New Action(Sub()
                                                             f.BtnOk.PerformClick()
                                                             f.Close()
                                                         End Sub))
                            End Sub
        tm.Start()
        TestEnv.ClickMain("BtnPishHokm")
        tm.Stop()
        Assert.True(lists.Count = 3, "the decree form did not open: " & String.Join(" | ", TestEnv.Messages))
        For Each l In lists
            Assert.True(l.Value.Count > 0, l.Key & " is empty")
            AssertPersian(l.Value, l.Key)
        Next
    End Sub

    ' Every list the program builds from an enum offers a member added after the first commit
    ' under its Persian title or not at all. Blank rows remain only for the first commit's own
    ' untitled members (Parameter has no titles; _Columns_All few).
    <Fact>
    Public Sub NoListHasABlankRowForAnAddedMember()
        Dim firstCommit As New Dictionary(Of ClsGlobal._Enum, Func(Of Long, Boolean)) From {
            {ClsGlobal._Enum.Parameter, Function(i) i >= 1 AndAlso i <= 237},
            {ClsGlobal._Enum._Columns_All, Function(i) i = 75 OrElse i >= 153},
            {ClsGlobal._Enum._Manategh, Function(i) i = ClsGlobal._Manategh._Demo},
            {ClsGlobal._Enum._GorohTadris, Function(i) i = ClsGlobal._GorohTadris._AolomVarzeshi},
            {ClsGlobal._Enum._Type_User, Function(i) i = 0}, {ClsGlobal._Enum._TypeGhanonoBazneshtehi, Function(i) i = 0},
            {ClsGlobal._Enum._MostanadBazneshastegi, Function(i) i = 0}, {ClsGlobal._Enum._StarField, Function(i) i = 0}}
        Dim blank As New List(Of String)
        For Each e As ClsGlobal._Enum In [Enum].GetValues(GetType(ClsGlobal._Enum))
            For Each r As DataRow In New ClsDomain(e).Rows
                Dim id = CLng(r(ClsDomain._Id_Domain))
                If String.IsNullOrWhiteSpace(If(IsDBNull(r(ClsDomain._Name_Domain)), "", CStr(r(ClsDomain._Name_Domain)))) AndAlso
                    Not (firstCommit.ContainsKey(e) AndAlso firstCommit(e)(id)) Then blank.Add(e.ToString() & " " & id)
            Next
        Next
        Assert.True(blank.Count = 0, "blank rows: " & String.Join(", ", blank))
    End Sub
End Class
