Imports System.Windows.Forms

' A decree row of Form 580: FrmStage580, opened through BtnPishForms and the hub for
' a person, adds a decree through BtnNew on its decree page; the decree dialog FrmInsertHokm580
' computes the amounts from the scores the user enters, and OK stores the row in the decree
' table and lists it in the stage form's decree grid.
Public Class Hokm580RowTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Ticks As New Dictionary(Of Form, Integer)
    Private ReadOnly Shown As New List(Of String)
    Private _Prs As Long
    ' What the user does in each new decree's dialog before OK; what the stage form's grid then
    ' lists.
    Private ReadOnly _Rows As New List(Of Action(Of FrmInsertHokm580))
    Private _Listed As List(Of String)
    ' What the user does when the stored decree is opened again (grid double-click); the grid then.
    Private _Reopen As Action(Of FrmInsertHokm580)
    Private _Reopened As Boolean
    Private _Relisted As List(Of String)
    Private _Error As Exception

    Public Sub New()
        _Prs = TestEnv.RetirementClerk()(0)
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    ' Answers the top modal window: the hub gets Form 580, the person and the date; the stage
    ' form adds a decree on its decree page (BtnNew), then, once the dialog has closed, its grid
    ' is read and it is closed; the decree dialog is worked by _OnHokm and confirmed.
    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing Then Return
        Dim n As Integer = 0
        _Ticks.TryGetValue(f, n)
        _Ticks(f) = n + 1
        If n = 0 Then Shown.Add(f.GetType().Name)
        Try
            Select Case True
                Case TypeOf f Is FrmInsertBazneshastegi
                    Dim hub = CType(f, FrmInsertBazneshastegi)
                    If n = 0 Then
                        hub.CmbTypeHokm.SelectedValue = CInt(ClsGlobal._AllTypeHokm._Bazneshastegi)
                        hub.TxtCode.Text = "11111111"
                        hub.txtDtEjra.Text = "1403/07/01"
                        hub.BeginInvoke(New Action(AddressOf hub.BtnOk.PerformClick))
                    ElseIf n = 100 Then
                        hub.Close()
                    End If
                Case TypeOf f Is FrmStage580
                    Dim st = CType(f, FrmStage580)
                    Dim opened = Shown.Where(Function(x) x = "FrmInsertHokm580").Count()
                    Dim tab = If(st.TbMain.SelectedTab Is Nothing, "-", st.TbMain.SelectedTab.Name)
                    If n Mod 5 <> 0 OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                    If opened = 0 AndAlso tab <> st.TbpOne.Name AndAlso n < 300 Then
                        ' Next through the wizard's pages up to the decree page.
                        Shown.Add(tab)
                        If tab = st.TbpTwo.Name AndAlso st.grdInfoOne.RecordCount = 0 Then
                            ' The person's service period (the wizard's service page), stored
                            ' under this form and listed, as its own dialog does.
                            Call New ClsTbOneAccess()._Insert(New ClsTbOne.InfoTable With {._Id_TbPrs = st._Nserial, ._ID_TbH580 = st._Nserial_TbH580, ._Sharhe = "رسمی",
                                ._StartDate = "1370/01/01", ._EndDate = "1403/06/31", ._Years = 33, ._Month = 6, ._Days = 0, ._Type_For_Form_TbOne = CInt(st._Var_Type_For_Form)}, ClsGlobal._TypeDataBase.None, "")
                            st.LoadData(1, True)
                        End If
                        st.BeginInvoke(New Action(AddressOf st.BtnNext.PerformClick))
                    ElseIf opened < _Rows.Count AndAlso st.grdinfo.RecordCount = opened AndAlso n < 600 Then
                        ' New on the decree page, once the decree before is listed.
                        st.BeginInvoke(New Action(Sub() st.BtnNew.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(st.BtnNew, Nothing)))
                    ElseIf _Listed Is Nothing AndAlso (st.grdinfo.RecordCount = _Rows.Count OrElse n >= 600) Then
                        _Listed = Listed(st)
                        If _Reopen IsNot Nothing Then
                            ' The last stored decree opened again by a double-click on its row.
                            _Reopened = True
                            st.grdinfo.Row = st.grdinfo.RecordCount - 1
                            st.BeginInvoke(New Action(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(st.grdinfo, {EventArgs.Empty})))
                        End If
                    ElseIf _Reopened AndAlso _Relisted Is Nothing AndAlso opened > _Rows.Count Then
                        _Relisted = Listed(st)
                    ElseIf _Listed IsNot Nothing AndAlso (Not _Reopened OrElse _Relisted IsNot Nothing OrElse n >= 900) AndAlso n Mod 20 = 0 Then
                        st.BeginInvoke(New Action(AddressOf st.Close))
                    ElseIf n >= 900 Then
                        st.BeginInvoke(New Action(AddressOf st.Close))
                    End If
                Case TypeOf f Is FrmInsertHokm580
                    Dim h = CType(f, FrmInsertHokm580)
                    If n = 0 Then
                        Dim i = Shown.Where(Function(x) x = "FrmInsertHokm580").Count() - 1
                        Dim a = If(i < _Rows.Count, _Rows(i), _Reopen)
                        h.BeginInvoke(New Action(Sub()
                                                     Try
                                                         If a IsNot Nothing Then a(h)
                                                     Catch ex As Exception
                                                         _Error = ex
                                                     End Try
                                                     h.Btnok.PerformClick()
                                                 End Sub))
                    ElseIf n Mod 20 = 0 Then
                        ' The dialog refused its OK: left, the test says what it showed.
                        h.BeginInvoke(New Action(AddressOf h.Close))
                    End If
                Case Else
                    If n Mod 20 = 1 Then f.BeginInvoke(New Action(AddressOf f.Close))
            End Select
        Catch ex As Exception
            _Error = ex
        End Try
    End Sub

    Private Function Listed(st As FrmStage580) As List(Of String)
        Return st.grdinfo.GetRows().Select(Function(r) CStr(r.Cells("Dtstart").Value & " " & r.Cells("Type").Value & " " & r.Cells("Shoghl_Hokm").Value & " " & r.Cells("FogholadeModiriat").Value)).ToList()
    End Function

    Private Sub Issue()
        TestEnv.ClickMain("BtnPishForms")
        Assert.True(_Error Is Nothing, If(_Error Is Nothing, "", _Error.ToString()))
        Assert.True(Shown.Contains("FrmInsertHokm580"), "no decree dialog: " & String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
    End Sub

    ' The user picks the decree type (in service), enters its dates, the job category (office and
    ' finance: no 1.1 factor), the job class (4, then 5) and the holder's, management, hardship
    ' and family scores: the dialog works out the job
    ' score from the class ((2400 + 200 per class above 1) × 1.5 from 1399), shows each decree
    ' amount as score × the year's coefficient with their total (family apart), and the form's
    ' own amounts as score × the execution year's coefficient (family by the decree year's); OK
    ' stores the row with those amounts and its period in the decree table and the stage form's
    ' decree grid lists it.
    <Fact>
    Public Sub DecreeRowIsComputedStoredAndListed()
        Dim first As Decimal() = Nothing, amounts As Decimal() = Nothing
        _Rows.Add(Sub(h)
                      h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)))
                      h.TxtDtStart.Text = "1403/01/01"
                      h.TxtDtEnd.Text = "1403/06/31"
                      h.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
                      h.NumTabaghe_Hokm.Value = 4
                      first = {h.NumEmtiazShoghl_Hokm.Value, h.NumShoghl_Hokm.Value}
                      h.NumTabaghe_Hokm.Value = 5
                      h.NumEmtiazShaghel_Hokm.Value = 1000
                      h.NumEmtiazFogholadeModiriat_Hokm.Value = 500
                      h.NumEmtiazFogholadeSakhtiKar_Hokm.Value = 100
                      h.NumEmtiazAeleMandi_Hokm.Value = 2900
                      amounts = {h.NumEmtiazShoghl_Hokm.Value, h.NumShoghl_Hokm.Value, h.NumShaghel_Hokm.Value, h.NumFogholadeModiriat_Hokm.Value, h.NumFogholadeSakhtiKar_Hokm.Value, h.NumAeleMandi_Hokm.Value, h.NumMSum_Hokm.Value,
                                 h.NumEmtiazShoghl.Value, h.NumShoghl.Value, h.NumShaghel.Value, h.NumFogholadeModiriat.Value, h.NumFogholadeSakhtiKar.Value, h.NumAeleMandi.Value}
                  End Sub)
        Issue()
        Dim z = CDec(ClsGlobal.Calc_Zarib("1403", 0))
        Assert.Equal({4500, 4500 * z}, first)
        Assert.Equal({4800, 4800 * z, 1000 * z, 500 * z, 100 * z, 2900 * z, 6400 * z, 4800, 4800 * z, 1000 * z, 500 * z, 100 * z, 2900 * z}, amounts)
        Dim t = New ClsHokmAccess()._Search(New ClsHokm.InfoTable With {._Id_TbPrs = _Prs, ._selected = ClsGlobal._Selection._By_Header})
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("1403/01/01 1403/06/31 " & ClsGlobal.Calc_Per_Bazneshastegi("1403/01/01", "1403/06/31", 0, 0, 0, False) & " 1 5 " & 4800 * z & " " & 500 * z & " " & 2900 * z & " " & 6400 * z & " " & 4800 * z & " " & 500 * z,
                     String.Join(" ", {"Dtstart", "DtEnd", "Per", "Type", "Tabaghe_Hokm", "Shoghl_Hokm", "FogholadeModiriat_Hokm", "Aelemandi_Hokm", "MSum_Hokm", "Shoghl", "FogholadeModiriat"}.Select(Function(c) Convert.ToString(CObj(t.Rows(0)(c))))))
        Assert.Equal({"1403/01/01 1 " & 4800 * z & " " & 500 * z}, _Listed)
    End Sub

    ' The stored decree opened again from the stage form's grid (double-click) shows its type,
    ' class and scores as stored, so its amounts stay; OK keeps the row as it was.
    <Fact>
    Public Sub StoredDecreeReopensWithItsValues()
        Dim seen As Object() = Nothing
        _Rows.Add(Sub(h)
                      h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = "1")
                      h.TxtDtStart.Text = "1403/01/01"
                      h.TxtDtEnd.Text = "1403/06/31"
                      h.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
                      h.NumTabaghe_Hokm.Value = 5
                      h.NumEmtiazFogholadeModiriat_Hokm.Value = 500
                  End Sub)
        _Reopen = Sub(h) seen = {Convert.ToString(h.cmbTypeHokm.SelectedValue), h.NumTabaghe_Hokm.Value, h.NumEmtiazShoghl_Hokm.Value, h.NumEmtiazFogholadeModiriat_Hokm.Value, h.NumFogholadeModiriat.Value}
        Issue()
        Assert.Equal(New Object() {"1", 5D, 4800D, 500D, 500 * CDec(ClsGlobal.Calc_Zarib("1403", 0))}, seen)
        Assert.Equal(_Listed, _Relisted)
    End Sub

    ' A second decree of the form takes what the decree before its start date held (type, class,
    ' ranks, scores) once its date is entered, works its amounts out with its own year's
    ' coefficient, and is stored and listed beside the first.
    <Fact>
    Public Sub NextDecreeTakesThePreviousOne()
        Dim seen As Object() = Nothing
        _Rows.Add(Sub(h)
                      h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = "1")
                      h.TxtDtStart.Text = "1402/01/01"
                      h.TxtDtEnd.Text = "1402/12/29"
                      h.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
                      h.CmbRotbe_Hokm.SelectedIndex = h.CmbRotbe_Hokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = "2")
                      h.NumTabaghe_Hokm.Value = 5
                      h.NumEmtiazFogholadeModiriat_Hokm.Value = 500
                  End Sub)
        _Rows.Add(Sub(h)
                      h.TxtDtStart.Text = "1403/01/01"
                      h.TxtDtEnd.Text = "1403/06/31"
                      seen = {Convert.ToString(h.cmbTypeHokm.SelectedValue), Convert.ToString(h.CmbRotbe_Hokm.SelectedValue), Convert.ToString(h.CmbRotbe.SelectedValue), h.NumTabaghe_Hokm.Value, h.NumEmtiazShoghl_Hokm.Value, h.NumShoghl_Hokm.Value, h.NumEmtiazFogholadeModiriat_Hokm.Value, h.NumFogholadeModiriat_Hokm.Value, h.NumFogholadeModiriat.Value}
                  End Sub)
        Issue()
        ' Class 5, rank Paye: (2400 + 4 × 200 + 250) × 1.5.
        Dim z2 = CDec(ClsGlobal.Calc_Zarib("1402", 0)), z3 = CDec(ClsGlobal.Calc_Zarib("1403", 0))
        Assert.Equal(New Object() {"1", "2", "1", 5D, 5175D, 5175 * z3, 500D, 500 * z3, 500 * z3}, seen)
        Assert.Equal({"1402/01/01 1 " & 5175 * z2 & " " & 500 * z3, "1403/01/01 1 " & 5175 * z3 & " " & 500 * z3}, _Listed)
    End Sub

    ' A decree with a grade allowance (KhGang) counts it once in its totals.
    <Fact>
    Public Sub GradeAllowanceCountsOnceInTheTotal()
        Dim h As New ClsHokm.InfoTable With {._DtStart = "1403/01/01", ._DtEnd = "1403/06/31", ._KhGang = 100, ._KhGang_Hokm = 100}
        Dim id = FrmStage580._Modify_TbHokm(h, "1403/07/01", 1, _Prs, New ClsHokm)
        Dim row = New ClsHokmAccess()._Search(New ClsHokm.InfoTable With {._Id_TbHokm = id}).Rows(0)
        Assert.Equal({100L, 100L}, {CLng(row("MSum")), CLng(row("MSum_Hokm"))})
    End Sub

    ' Stored by pay code, a decree gets its header id back and one detail row per pay code.
    <Fact>
    Public Sub PayCodeDecreeStoresEachCodeOnce()
        Dim mode = ClsGlobal._InputDataTwo
        ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht
        Try
            Dim id = FrmStage580._Modify_TbHokm(New ClsHokm.InfoTable With {._DtStart = "1403/01/01", ._DtEnd = "1403/06/31"}, "1403/07/01", 1, _Prs, New ClsHokm)
            Dim codes = TestEnv.Rows("select Col1496 from Tb05 where Col1505 = " & _Prs).Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToList()
            Assert.True(id > 0, "no header id: " & id)
            Assert.NotEmpty(codes)
            Assert.Equal(codes.Distinct().Count(), codes.Count)
        Finally
            ClsGlobal._InputDataTwo = mode
        End Try
    End Sub

    ' The shortfall from the year's minimum pay counts a decree's big-city difference once, on
    ' the decree's amounts and on the form's.
    <Fact>
    Public Sub MinimumPayCountsTheCityDifferenceOnce()
        Dim r = New ClsHokm().NewRow()
        r("Dtstart") = "1403/01/01" : r("Sal") = 1403 : r("Type") = CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        r("Shoghl") = 1000000 : r("Shoghl_Hokm") = 1000000
        r("TafavotTatbighKalanshahr") = 100000 : r("TafavotTatbighKalanshahr_Hokm") = 100000 : r("TafavotTatbigh_Maghamat_Hokm") = 0
        Dim m = CDbl(ClsGlobal._Calc_Hadeaghal_Hoghogh("1403", ClsGlobal._Taahol._None, True))
        Dim t = FrmInsertHokm580._Calc_HadeaghalDaryafti("1403/07/01", r)
        Assert.Equal({m - 1100000, m - 100000}, t.Rows.Cast(Of DataRow).Select(Function(x) CDbl(x("Value"))).ToArray())
    End Sub

    ' Set to work the minimum pay out on the year's amounts, the form's shortfall counts the
    ' form's band-Y difference (TafavotBandYe98) with its other amounts.
    <Fact>
    Public Sub MinimumPayOnTheYearCountsTheFormAmounts()
        Dim r = New ClsHokm().NewRow()
        r("Dtstart") = "1403/01/01" : r("Sal") = 1403 : r("Type") = CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        r("Shoghl") = 1000000 : r("Shoghl_Hokm") = 1000000 : r("TafavotBandYe98") = 100000
        Dim m = CDbl(ClsGlobal._Calc_Hadeaghal_Hoghogh("1403", ClsGlobal._Taahol._None, True))
        ClsGlobal._Form580_HadeaghlDaryafti_By_Last_Year = True
        Try
            Assert.Equal(m - 1100000, CDbl(FrmInsertHokm580._Calc_HadeaghalDaryafti("1403/07/01", r).Rows(1)("Value")))
        Finally
            ClsGlobal._Form580_HadeaghlDaryafti_By_Last_Year = False
        End Try
    End Sub

    ' The score of a decree's job pay is worked out with the decree's own course (office) where
    ' the form's course (primary, with the 1.1 factor) differs.
    <Fact>
    Public Sub RankingScoreUsesTheDecreeCourse()
        Dim r = New ClsHokm().NewRow()
        r("Dtstart") = "1403/01/01" : r("Sal") = 1403 : r("Type") = CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        r("Tabaghe_Hokm") = 5 : r("Raste_Hokm") = CInt(ClsGlobal._Rasteh.edari)
        r("Course_Hokm") = CInt(ClsGlobal._Course._Edari) : r("Course") = CInt(ClsGlobal._Course._Ebtedai)
        Dim office = ClsGlobal.Calc_Emtiaz_Shoghl(5, 0, 0, ClsGlobal._Rasteh.edari, 0, "1403/01/01", ClsGlobal._Course._Edari, False, 0, 0, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, True)
        Assert.NotEqual(office, ClsGlobal.Calc_Emtiaz_Shoghl(5, 0, 0, ClsGlobal._Rasteh.edari, 0, "1403/01/01", ClsGlobal._Course._Ebtedai, False, 0, 0, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, True))
        r("Shoghl_Hokm") = office * 3 : r("Shoghl") = office * 3
        FrmInsertHokm580._Calc_RotbeBandi(True, r)
        Assert.Equal(3.0, CDbl(r("Score")))
    End Sub

    ' The same for a post of the high offices (Maghamat): the decree's post (code 1) counts where
    ' the form's (code 2) differs.
    <Fact>
    Public Sub RankingScoreUsesTheDecreePost()
        Dim r = New ClsHokm().NewRow()
        r("Dtstart") = "1403/01/01" : r("Sal") = 1403 : r("Type") = CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Maghamat)
        r("Tabaghe_Hokm") = 5 : r("Raste_Hokm") = CInt(ClsGlobal._Rasteh.edari) : r("Course_Hokm") = CInt(ClsGlobal._Course._Edari)
        r("Post_Maghamat_Hokm") = 1 : r("Post_Maghamat") = 2
        r("Shoghl_Hokm") = 18000 * 1.5 * 3 : r("Shoghl") = 18000 * 1.5 * 3
        FrmInsertHokm580._Calc_RotbeBandi(True, r)
        Assert.Equal(3.0, CDbl(r("Score")))
    End Sub

    ' The special allowance of a teacher (primary course, 12 % from 1400 at grade 0): the form's
    ' management score differs from the decree's, so the allowance on the form's amounts differs
    ' from the one on the decree's; entered as the form's amount, it stays with its percentage.
    <Fact>
    Public Sub SpecialAllowanceKeepsTheMatchingSuggestion()
        Dim seen As Object() = Nothing
        _Rows.Add(Sub(h)
                      h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)))
                      h.TxtDtStart.Text = "1403/01/01"
                      h.TxtDtEnd.Text = "1403/06/31"
                      h.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
                      h.CmbCourse.SelectedIndex = h.CmbCourse.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._Course._Ebtedai)))
                      h.NumTabaghe_Hokm.Value = 5
                      h.NumEmtiazFogholadeModiriat_Hokm.Value = 500
                      h.NumEmtiazFogholadeModiriat.Value = 600
                      h.NumEmtiazFogholadeVige.Value = 12
                      Dim t = h._Fill_All_Fi_FogholadeVige(0, 0.12, h._Fill_Var_Row(0, Nothing), False)
                      h.NumFogholadeVige.Value = CDec(t.Rows(1)("Value"))
                      h._Calc_FogholadeVigeh()
                      seen = {CDec(t.Rows(0)("Value")) <> CDec(t.Rows(1)("Value")), h.NumFogholadeVige.Value - CDec(t.Rows(1)("Value")), h.NumEmtiazFogholadeVige.Value}
                  End Sub)
        Issue()
        Assert.Equal(New Object() {True, 0D, 12D}, seen)
    End Sub

    ' The special allowance's percentage worked out on a given decree row, not the dialog's
    ' fields: 1,545,280 is 32 % of the row's form total (1,000) at the 1403 coefficient, so the
    ' decree side shows 32, not its 16 % of the decree total.
    <Fact>
    Public Sub SpecialAllowancePercentageOnAGivenRow()
        Dim seen As Decimal = -1
        _Rows.Add(Sub(h)
                      h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)))
                      h.TxtDtStart.Text = "1403/01/01"
                      h.TxtDtEnd.Text = "1403/06/31"
                      h.NumFogholadeVige.Value = 1
                      Dim row = New ClsHokm().NewRow()
                      row("Shoghl") = 1000 : row("Shoghl_Hokm") = 2 * 1000 * ClsGlobal.Calc_Zarib("1403", 0) : row("Vige_Hokm") = 1545280
                      h._Calc_Darsad_Vige(row)
                      seen = h.NumEmtiazFogholadeVige_Hokm.Value
                  End Sub)
        Issue()
        Assert.Equal(32D, seen)
    End Sub

    ' A decree of the category with the percentage (band j, article 9) at 80 %: the decree row and
    ' its details, built from the dialog, both carry the 80 % the user entered.
    <Fact>
    Public Sub DecreeRowKeepsTheEnteredPercentage()
        Dim seen As Object() = Nothing
        _Rows.Add(Sub(h)
                      h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat)))
                      h.TxtDtStart.Text = "1403/01/01"
                      h.TxtDtEnd.Text = "1403/06/31"
                      h.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
                      h.NumTabaghe_Hokm.Value = 5
                      h.NumDarsadZarib.Value = 80
                      Dim info As ClsHokm.InfoTable = Nothing
                      Dim row = h._Fill_Var_Row(0, info)
                      seen = {info._DarsadZarib, CDbl(row("DarsadZarib"))}
                  End Sub)
        Issue()
        Assert.Equal(New Object() {80.0, 80.0}, seen)
    End Sub

    ' The job-score check of the 230 circular (all job scores without the 1.1 factor): on a
    ' decree at 80 % whose job score still has the factor (80 % of 5,280), the check asks once;
    ' the user accepts, the score stands at 80 % of 4,800 and the check asks no more.
    <Fact>
    Public Sub JobScoreCheckAsksOnceAtAPercentage()
        Dim seen As Object() = Nothing
        ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 = True
        Try
            _Rows.Add(Sub(h)
                          h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat)))
                          h.TxtDtStart.Text = "1403/01/01"
                          h.TxtDtEnd.Text = "1403/06/31"
                          h.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.CmbCourse.SelectedIndex = h.CmbCourse.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._Course._Edari)))
                          h.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : h.NumTabaghe_Hokm.Value = 5 : h.NumTabaghe.Value = 5
                          h.NumDarsadZarib.Value = 80
                          h.NumEmtiazShoghl.Value = 4224
                          Dim asked = Function() TestEnv.Messages.Where(Function(m) m.Contains("230")).Count()
                          Dim before = asked()
                          h._CheckShoghl()
                          Dim first = asked() - before
                          Dim score = h.NumEmtiazShoghl.Value
                          h._CheckShoghl()
                          seen = {first, asked() - before, score}
                      End Sub)
            Issue()
        Finally
            ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 = False
        End Try
        Assert.Equal(New Object() {1, 1, 3840D}, seen)
    End Sub

    ' A half-pay decree (50 %, no full payment): the difference of the 12 (1-a) note, worked out
    ' on its amounts, is taken at half.
    <Fact>
    Public Sub HalfPayDecreeHalvesTheNoteDifference()
        Dim r = New ClsHokm().NewRow()
        r("Dtstart") = "1403/01/01" : r("Sal") = 1403 : r("Type") = CInt(ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full)
        r("Shoghl") = 500000 : r("Shoghl_Hokm") = 1000000
        Dim gap = CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12("1403", ClsGlobal._Taahol._None, True) * 0.5) - 1000000
        ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = True
        Try
            Assert.Equal(CDbl(CLng(gap * 0.5)), CDbl(FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12("1403/07/01", r).Rows(0)("Value")))
        Finally
            ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = False
        End Try
    End Sub

    ' Shown but not recalculated, the ranking allowance of a teacher (primary course) whose form
    ' agrees with the decree offers the decree's amount (its 3 % of the decree's pay) first, not
    ' a blank zero.
    <Fact>
    Public Sub RankingAllowanceOffersTheDecreeAmount()
        Dim r = New ClsHokm().NewRow()
        r("Dtstart") = "1403/01/01" : r("Sal") = 1403 : r("Type") = CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) : r("Rank") = 1 : r("Rank_Hokm") = 1
        r("Tabaghe_Hokm") = 5 : r("Raste_Hokm") = CInt(ClsGlobal._Rasteh.edari) : r("Course_Hokm") = CInt(ClsGlobal._Course._Ebtedai) : r("Course") = CInt(ClsGlobal._Course._Ebtedai)
        r("Shoghl_Hokm") = 1000000 : r("Shoghl") = 1000000 : r("Score_Shoghl_Hokm") = 100 : r("Score_Shoghl") = 100
        r("FogholadeRotbeBandi_Hokm") = 30000 : r("FogholadeRotbeBandi") = 30000
        ClsGlobal._Form580_RotbeBandi_Show = True
        Try
            Dim t = FrmInsertHokm580._Calc_RotbeBandi(False, r)
            Assert.Equal(Math.Round(CDbl(r("MSum_Hokm")) * 0.03, MidpointRounding.AwayFromZero), CDbl(t.Rows(0)("Value")))
        Finally
            ClsGlobal._Form580_RotbeBandi_Show = False
        End Try
    End Sub
End Class
