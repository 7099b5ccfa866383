Imports System.Windows.Forms

' Form 580, issued as a user does: BtnPishForms → the hub (kind 1, person, date, OK) →
' FrmStage580: the person's details, Next; a service period (New on the periods grid,
' FrmInsert580One) and a leave without pay (New on the third grid, FrmInsert580TwoThree), Next;
' a paid decree row (New on the decree grid, FrmInsertHokm580: type, dates, job class and a
' management score), Next and confirm. On a Local database, for two persons, as a user of every
' retirement permission.
Public Class Form580Tests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Seen As New Dictionary(Of Form, Date)
    ' A form whose step is running (a dialog it opened is then worked instead).
    Private ReadOnly _Busy As New HashSet(Of Form)
    Private ReadOnly Shown As New List(Of String)
    Private _Code As String
    Private _Class As Integer
    ' Tadil scores entered on the decree: the decree's and the form's (0: none).
    Private _TadilHokm, _Tadil As Integer
    ' A difference for positions entered on the earlier of two decrees (0: one decree), and the
    ' decrees opened so far.
    Private _Maghamat, _Decrees As Integer
    Private _Listed As List(Of String)
    Private ReadOnly Prs As New List(Of Long)

    Public Sub New()
        Prs.AddRange(TestEnv.RetirementClerk())
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    ' One step of the user on the top modal window a tick, run from the message loop; a window
    ' that takes no step for 60 s is closed and the test says what was shown.
    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing OrElse _Busy.Contains(f) Then Return
        If Not _Seen.ContainsKey(f) Then _Seen(f) = Now : Shown.Add(f.GetType().Name)
        If Now - _Seen(f) > TimeSpan.FromSeconds(60) Then f.Close() : Return
        _Busy.Add(f)
        f.BeginInvoke(New Action(Sub()
                                     Try
                                         Work(f)
                                     Finally
                                         _Busy.Remove(f)
                                     End Try
                                 End Sub))
    End Sub

    Private Sub Work(f As Form)
        If TypeOf f Is FrmInsertBazneshastegi Then
            Dim hub = CType(f, FrmInsertBazneshastegi)
            hub.CmbTypeHokm.SelectedValue = CInt(ClsGlobal._AllTypeHokm._Bazneshastegi)
            hub.TxtCode.Text = _Code
            hub.txtDtEjra.Text = "1403/01/01"
            hub.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmStage580 Then
            ' Next on the details; New on an empty grid, else Next (the last one confirmed).
            Dim s = CType(f, FrmStage580)
            Dim grid = If(s.TbMain.SelectedTab Is s.TbpTwo, If(s.grdInfoOne.RecordCount = 0, s.grdInfoOne, s.GrdinfoThree), If(s.TbMain.SelectedTab Is s.TbpOne, s.grdinfo, Nothing))
            If s.TbMain.SelectedTab Is s.TbpInfo AndAlso s.cmbMostanad.SelectedIndex = -1 Then s.cmbMostanad.SelectedIndex = 0
            If grid IsNot Nothing AndAlso grid.RecordCount < If(grid Is s.grdinfo AndAlso _Maghamat <> 0, 2, 1) Then
                grid.Focus()
                s.BtnNew.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.BtnNew, Nothing)
            ElseIf grid IsNot Nothing OrElse s.TbMain.SelectedTab Is s.TbpInfo Then
                s.BtnNext.PerformClick()
            End If
        ElseIf TypeOf f Is FrmInsert580One Then
            ' Official service up to the form's date: 27 years 8 months 20 days.
            Dim d = CType(f, FrmInsert580One)
            d.CmbSharhe.Text = "رسمی"
            d.TxtStartDate.Text = "1375/04/11"
            d.TxtEndDate.Text = "1403/01/01"
            d.Btnok.PerformClick()
        ElseIf TypeOf f Is FrmInsert580TwoThree Then
            ' Three months of leave without pay.
            Dim d = CType(f, FrmInsert580TwoThree)
            d.CmbSharhe.SelectedValue = CInt(ClsGlobal._Type_Savabegh_Three._MorakhasiBedonHoghogh)
            d.TxtStartDate.Text = "1380/01/01"
            d.TxtEndDate.Text = "1380/04/01"
            d.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmInsertHokm580 Then
            ' A decree in service of the last year: the office and finance category, the person's
            ' job class and a management score of 500; the dialog works out the amounts.
            ' With a difference for positions: two decrees of the positions type, the second half
            ' of the year first, then the first half, which carries the difference.
            Dim d = CType(f, FrmInsertHokm580)
            Dim half = If(_Maghamat = 0, 0, If(_Decrees = 0, 2, 1))
            _Decrees += 1
            d.cmbTypeHokm.SelectedIndex = d.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(If(half = 0, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, ClsGlobal._TypeHokm_Bazneshastehi580._Maghamat))))
            d.TxtDtStart.Text = If(half = 2, "1402/07/01", "1402/01/01")
            d.TxtDtEnd.Text = If(half = 1, "1402/06/31", "1402/12/29")
            d.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : d.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
            d.NumTabaghe_Hokm.Value = _Class
            d.NumEmtiazFogholadeModiriat_Hokm.Value = 500
            If _TadilHokm <> 0 Then d.NumEmtiazTadil_Hokm.Value = _TadilHokm : d.NumEmtiazTadil.Value = _Tadil
            If half = 1 Then d.numTafavotTatbigh_Maghamat.Value = _Maghamat
            d.Btnok.PerformClick()
        ElseIf TypeOf f Is FrmSelectViewAllForm Then
            _Listed = CType(f, FrmSelectViewAllForm).GrdInfo.GetRows().Select(Function(r) CStr(r.Cells("Type_Event").Value & " " & r.Cells("Code").Value)).ToList()
            f.Close()
        End If
    End Sub

    ' Each person's form is stored (kind 1, a draft) with its service (27 years 8 months 20 days)
    ' worked out from the period, the period, the leave (its 3 months worked out from its dates) and
    ' the decree row under it, the decree's days worked out from its dates (11 months 28 days: the
    ' end day is not counted). The decree's form total is its job score ((2400 + 200 per class
    ' above 1) × 1.5; class 4, then 5) plus the management score, at the execution year's
    ' coefficient; the form stores the average pay (the totals weighted by their days over two
    ' 360-day years, rounded) and the pension (the average prorated by the service days over 30
    ' years, rounded). Both drafts are listed under BtnOkForms.
    <Fact>
    Public Sub Form580IsIssuedForEachPerson()
        For Each c In {"11111111", "22222222"}
            _Code = c
            _Class = If(c = "11111111", 4, 5)
            TestEnv.ClickMain("BtnPishForms")
        Next
        Dim z = ClsGlobal.Calc_Zarib("1403", 0)
        For Each p In Prs
            Dim r = TestEnv.Rows("Select Tb69.Col799,Tb69.Col798,Tb69.Col781,Tb69.Col783,Tb69.Col784,Tb23.Col180,Tb23.Col181,Tb23.Col184,Tb25.Col188,Tb25.Col189,Tb25.Col191,Tb21.Col111,Tb21.Col112,Tb21.Col723,Tb21.Col113,Tb21.Col130,Tb69.Col823,Tb69.Col824 From Tb69" &
                " inner join Tb23 on Tb23.Col817=Tb69.Col744 inner join Tb25 on Tb25.Col815=Tb69.Col744 inner join Tb21 on Tb21.Col813=Tb69.Col744 Where Tb69.Col746=" & p)
            Assert.True(r.Rows.Count = 1, r.Rows.Count & " rows: " & String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
            Dim sum = ((2400 + 200 * (If(p = Prs(0), 4, 5) - 1)) * 1.5 + 500) * z
            Dim ave = Math.Round(sum * 358 / 720, 0, MidpointRounding.AwayFromZero)
            Dim pension = Math.Round(ave * (27 * 360 + 8 * 30 + 20) / 10800, 0, MidpointRounding.AwayFromZero)
            Assert.Equal("1 5 27 8 20 1375/04/11 1403/01/01 27 1380/01/01 1380/04/01 3 1402/01/01 1402/12/29 1 358 " & sum & " " & ave & " " & pension, String.Join(" ", r.Rows(0).ItemArray.Select(Function(v) Convert.ToString(v))))
        Next
        TestEnv.ClickMain("BtnOkForms")
        Assert.Equal({"1 11111111", "1 22222222"}, _Listed)
    End Sub

    ' A woman's form, issued the same way, stores the pension prorated by the service days over
    ' 30 years too.
    <Fact>
    Public Sub WomansPensionIsProrated()
        Dim p = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "33333333", ._Name = "Zahra", ._Family = "Karimi", ._NFather = "Reza",
            ._Jensiat = "2", ._DtBorn = "1350/01/01", ._CMeli = "3333333300", ._ShSh = "12", ._dtEstekhdam = "1375/01/01"})
        _Code = "33333333"
        _Class = 4
        TestEnv.ClickMain("BtnPishForms")
        Dim r = TestEnv.Rows("Select Col823,Col824 From Tb69 Where Col746=" & p)
        Assert.True(r.Rows.Count = 1, r.Rows.Count & " rows: " & String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Dim ave = CLng(r.Rows(0)(0))
        Assert.True(ave > 0)
        Assert.Equal(Math.Round(ave * (27 * 360 + 8 * 30 + 20) / 10800, 0, MidpointRounding.AwayFromZero), CDbl(r.Rows(0)(1)))
    End Sub

    ' With the Tadil worked out by the program, a 1402 decree with a decree Tadil score of 200 and
    ' a form score of 100: with the carried maximum as a floor (Max_Fi), with or without the
    ' earlier-decree limit, the larger amount is stored, 200 at the 1401 coefficient; without
    ' Max_Fi the form score caps it, 100 at the 1402 coefficient.
    <Theory>
    <InlineData(True, True, 200, "1401")>
    <InlineData(True, False, 200, "1401")>
    <InlineData(False, True, 100, "1402")>
    Public Sub TadilOfTheFormScore(maxFi As Boolean, lastYear As Boolean, score As Integer, year As String)
        For Each t In {ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Software, ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_Max_Fi, ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear}
            Dim v = If(t = ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_Max_Fi, maxFi, If(t = ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear, lastYear, True))
            Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = t, ._Id_TbUser = ClsGlobal._CurrentUser, ._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe), ._Value_TbPara = v.ToString})
        Next
        Try
            _Code = "11111111"
            _Class = 4
            _TadilHokm = 200
            _Tadil = 100
            TestEnv.ClickMain("BtnPishForms")
        Finally
            ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_By_Software = False
            ClsGlobal._Form580_Tadil_Or_BandAlef_Max_Fi = False
            ClsGlobal._Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear = True
        End Try
        Dim r = TestEnv.Rows("Select Tb21.Col126 From Tb21 inner join Tb69 on Tb21.Col813=Tb69.Col744 Where Tb69.Col746=" & Prs(0))
        Assert.True(r.Rows.Count = 1, r.Rows.Count & " rows: " & String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Assert.Equal(CLng(score * ClsGlobal.Calc_Zarib(year, 0)), CLng(r.Rows(0)(0)))
    End Sub

    ' A difference for positions of 1,000,000 entered on a decree is carried to the later decree
    ' after it, as the difference for adjustment is: both decrees store it, and their form totals
    ' (the job score of class 4 plus the management score, at the execution year's coefficient)
    ' take it in.
    <Fact>
    Public Sub PositionsDifferenceReachesTheLaterDecree()
        _Code = "11111111"
        _Class = 4
        _Maghamat = 1000000
        TestEnv.ClickMain("BtnPishForms")
        Dim r = TestEnv.Rows("Select Tb21.Col930,Tb21.Col130 From Tb21 inner join Tb69 on Tb21.Col813=Tb69.Col744 Where Tb69.Col746=" & Prs(0) & " Order by Tb21.Col111")
        Assert.True(r.Rows.Count = 2, r.Rows.Count & " rows: " & String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Dim sum = ((2400 + 200 * 3) * 1.5 + 500) * ClsGlobal.Calc_Zarib("1403", 0) + 1000000
        Assert.Equal({"1000000 " & sum, "1000000 " & sum}, r.Rows.Cast(Of DataRow).Select(Function(x) String.Join(" ", x.ItemArray.Select(Function(v) Convert.ToString(v)))).ToArray())
    End Sub
End Class
