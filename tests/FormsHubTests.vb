Imports System.Windows.Forms

' The retirement-forms hub: BtnPishForms opens FrmInsertBazneshastegi, the user picks
' a kind, a person and a date and presses OK, and the hub opens the stage form of that kind. On a
' Local database with two persons, as a user of every retirement permission.
Public Class FormsHubTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Ticks As New Dictionary(Of Form, Integer)
    Private ReadOnly Shown As New List(Of String)
    Private ReadOnly Sizes As New Dictionary(Of String, Drawing.Size)
    Private _Kind As Integer
    Private _Code As String = "11111111"
    Private _Date As String = "1403/01/01"
    Private _Picked As Object
    Private _PickedDate As String
    ' What the user does in the stage form before it is closed.
    Private _OnStage As Action(Of Form)
    Friend ReadOnly Prs As New List(Of Long)

    Public Sub New()
        Prs.AddRange(TestEnv.RetirementClerk())
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    ' Answers the top modal window: the hub gets the kind, person and date and OK; any other
    ' window is what the hub opened: it is recorded, worked by _OnStage, and closed a tick later,
    ' once no window it opened is above it. Work is done from the message loop (BeginInvoke):
    ' this timer doesn't tick while its handler runs.
    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing Then Return
        Dim n As Integer = 0
        _Ticks.TryGetValue(f, n)
        _Ticks(f) = n + 1
        Dim hub = TryCast(f, FrmInsertBazneshastegi)
        If n = 0 Then
            Shown.Add(f.GetType().Name)
            Sizes(f.GetType().Name) = f.Size
            If hub IsNot Nothing Then
                ' _Kind -1: the hub is taken as it opened (a draft to correct).
                If _Kind <> -1 Then
                    hub.CmbTypeHokm.SelectedValue = _Kind
                    hub.TxtCode.Text = _Code
                    hub.txtDtEjra.Text = _Date
                    If hub.TxtDtEnd.Visible Then hub.TxtDtEnd.Text = "1403/06/31"
                End If
                _Picked = hub.CmbTypeHokm.SelectedValue
                _PickedDate = hub.txtDtEjra.Text
                hub.BeginInvoke(New Action(AddressOf hub.BtnOk.PerformClick))
            ElseIf _OnStage IsNot Nothing Then
                f.BeginInvoke(New Action(Sub() _OnStage(f)))
            End If
        ElseIf (hub Is Nothing AndAlso n Mod 20 = 1) OrElse n = 100 Then
            ' A hub still open after 10 s refused its OK: closed, the test says what it showed.
            f.BeginInvoke(New Action(AddressOf f.Close))
        End If
    End Sub

    ' Each kind the hub lists opens the stage form its case opens, and stays picked.
    <Theory>
    <InlineData(0, "FrmBedhiOKosorStage")>
    <InlineData(1, "FrmStage580")>
    <InlineData(2, "FrmStage580")>
    <InlineData(3, "FrmStage580")>
    <InlineData(11, "FrmStage580")>
    <InlineData(4, "FrmBedhiOKosorAll")>
    <InlineData(5, "FrmBedhiOKosorAll")>
    <InlineData(6, "FrmBedhiOKosorAll")>
    <InlineData(7, "FrmBedhiOKosorAll")>
    <InlineData(8, "FrmBedhiOKosorAll")>
    <InlineData(9, "FrmBedhiOKosorAll")>
    <InlineData(10, "FrmBedhiOKosorAll")>
    <InlineData(22, "FrmBedhiOKosorAll")>
    <InlineData(12, "FrmInsertHokmJanus")>
    <InlineData(13, "FrmInsertHokmJanus")>
    <InlineData(14, "FrmStageFormFiveOne")>
    <InlineData(15, "FrmStageFormFiveOne")>
    <InlineData(16, "FrmStageFormFiveOne")>
    <InlineData(17, "FrmInsurance")>
    <InlineData(18, "FrmHistoryModiriat")>
    <InlineData(24, "FrmHazineSafarTransfer")>
    <InlineData(25, "FrmFormAzKarOftadegi")>
    Public Sub EachKindOpensItsStageForm(kind As Integer, form As String)
        _Kind = kind
        ' The test kind is listed in this region only.
        If kind = ClsGlobal._AllTypeHokm._Test Then ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir
        TestEnv.ClickMain("BtnPishForms")
        Assert.Equal(kind, _Picked)
        Assert.True(Shown.Contains(form), form & " not opened: " & String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        ' The user sees it: it keeps its designed size.
        Assert.True(Sizes(form).Width > 300 AndAlso Sizes(form).Height > 100, form & " " & Sizes(form).ToString())
    End Sub

    ' The administrator has a Form 580 setting the clerk lacks: asked before the death form, the
    ' clerk takes the administrator's settings (Yes) and gets that setting once.
    <Fact>
    Public Sub AdminSettingIsTakenOnce()
        Dim admin = New ClsTbUserAccess()._Insert(New ClsTbUserData.InfoTable With {._Namek = "Admin", ._Pass = "a", ._ID_Group = ClsGlobal._Current_Software})
        Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = ClsGlobal._Type_Parameter._Form580_Col29, ._Id_TbUser = admin, ._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe), ._Value_TbPara = "True"})
        _Kind = ClsGlobal._AllTypeHokm._Fot
        TestEnv.ClickMain("BtnPishForms")
        Assert.True(Shown.Contains("FrmStage580"), String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Assert.Equal(1, TestEnv.Rows("Select Col108 From Tb20 Where Col1179=" & ClsGlobal._CurrentUser & " and Col106=" & ClsGlobal._Type_Parameter._Form580_Col29).Rows.Count)
    End Sub

    ' A person registered without gender and national code, as the personnel forms may leave
    ' him: Form 580 asks for the gender first and opens no stage form; the insurance form opens.
    <Fact>
    Public Sub PersonWithoutGenderOrNationalCode()
        Call New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "33333333", ._Name = "Ali", ._Family = "Karimi", ._DtBorn = "1340/01/01", ._dtEstekhdam = "1370/01/01"})
        _Code = "33333333"
        _Kind = ClsGlobal._AllTypeHokm._Bazneshastegi
        TestEnv.ClickMain("BtnPishForms")
        Assert.False(Shown.Contains("FrmStage580"), String.Join(", ", Shown))
        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("جنسیت"))
        _Kind = ClsGlobal._AllTypeHokm._Register_Takafol
        TestEnv.ClickMain("BtnPishForms")
        Assert.True(Shown.Contains("FrmInsurance"), String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
    End Sub

    ' The kind and person code of each row of the forms list that BtnOkForms shows (the drafts).
    Private Function DraftsListed() As List(Of String)
        Dim l As List(Of String) = Nothing
        _OnStage = Sub(f)
                       If TypeOf f Is FrmSelectViewAllForm Then l = CType(f, FrmSelectViewAllForm).GrdInfo.GetRows().Select(Function(r) CStr(r.Cells("Type_Event").Value & " " & r.Cells("Code").Value)).ToList()
                   End Sub
        TestEnv.ClickMain("BtnOkForms")
        Assert.True(l IsNot Nothing, "no forms list: " & String.Join(", ", Shown))
        Return l
    End Function

    ' A 5-1 draft saved on closing its stage form is listed with its person and kind under
    ' BtnOkForms.
    <Theory>
    <InlineData(14)>
    <InlineData(15)>
    Public Sub FiveOneDraftIsListedUnderBtnOkForms(kind As Integer)
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = Prs(0), ._DtEjra = "1403/02/01", ._DtSodor = "1403/02/01", ._State = ClsGlobal._StateHokm._New, ._TypeHokm = 1, ._Serial = 1, ._SnHokm = "100"})
        _Kind = kind
        TestEnv.ClickMain("BtnPishForms")
        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("با موفقیت"))
        Assert.Equal({CInt(_Kind) & " " & _Code}, DraftsListed())
    End Sub

    ' The 5-1 form's decree search with its start date left empty takes the person's decrees up
    ' to the end date.
    <Fact>
    Public Sub FiveOneDecreesWithoutStartDate()
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = Prs(0), ._DtEjra = "1403/02/01", ._DtSodor = "1403/02/01", ._State = ClsGlobal._StateHokm._New, ._TypeHokm = 1, ._Serial = 1, ._SnHokm = "100"})
        Dim v = New ClsTbHokmsAccess()._Search_ClsTbHokmsFormFiveOneView(New ClsTbHokmsFormFiveOneView.InfoTable With {._DtEnd = "1403/06/31", ._Id_TbPrs = Prs(0),
            ._State = ClsGlobal._StateHokm._New, ._Selection = ClsTbHokmsFormFiveOneView.Selection._For_Current_Vaghfe_Holm}, Nothing, True)
        Assert.Equal({"100"}, v.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SnHokm"))))
    End Sub

    ' Next on the 5-1 form's decree step works out the deductions schedule from the person's
    ' decrees: the first decree's pay counts from 1403/02/01 up to the next decree on the 16th
    ' (half the month), and the month's amount subject to deductions is that pay plus benefits.
    ' The next decree has no pay items yet; the schedule is still made.
    <Fact>
    Public Sub FiveOneScheduleOfADecreeEndingMidMonth()
        Dim hokm = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = Prs(0), ._DtEjra = "1403/02/01", ._DtSodor = "1403/02/01", ._State = ClsGlobal._StateHokm._New, ._TypeHokm = 1, ._Serial = 1, ._SnHokm = "100"})
        Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = ClsGlobal.CodePardakht.HaghShaghel, ._FiNew = 3000000})
        Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = ClsGlobal.CodePardakht.FogholadeShoghl, ._FiNew = 600000})
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = Prs(0), ._DtEjra = "1403/02/16", ._DtSodor = "1403/02/16", ._State = ClsGlobal._StateHokm._New, ._TypeHokm = 1, ._Serial = 2, ._SnHokm = "101"})
        Dim month2 As String = Nothing
        _Kind = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
        _OnStage = Sub(f)
                       Dim s = CType(f, FrmStageFormFiveOne)
                       s.BtnNext.PerformClick()
                       Dim v = TryCast(s.GrdInfoRizKosor.DataSource, DataView)
                       If v Is Nothing Then Return
                       month2 = String.Join(" ", v.Cast(Of DataRowView).Where(Function(r) r("Month_TbRizKosor").ToString() = "2").
                           Select(Function(r) r("Hoghogh_TbRizKosor") & " " & r("Mazaya_TbRizKosor") & " " & r("SumMashmolKosor_TbRizKosor")))
                   End Sub
        TestEnv.ClickMain("BtnPishForms")
        Assert.True(Shown.Contains("FrmStageFormFiveOne"), String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Assert.Equal("1500000 300000 1800000", month2)
    End Sub

    ' New on the 5-1 form's decree step, pressed before the decree grid was clicked, does nothing.
    <Fact>
    Public Sub FiveOneNewBeforeTheDecreeGridIsClicked()
        Dim err As Exception = Nothing
        _Kind = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
        _OnStage = Sub(f)
                       Try
                           Dim n = CType(f, FrmStageFormFiveOne).BtnNew
                           n.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(n, Nothing)
                       Catch ex As Exception
                           err = ex
                       End Try
                   End Sub
        TestEnv.ClickMain("BtnPishForms")
        Assert.True(Shown.Contains("FrmStageFormFiveOne"), String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
        Assert.Null(err)
    End Sub

    ' A draft opened to correct (BtnPishEditHokmBaz) brings its kind and date to the hub, whose OK
    ' then opens the draft's stage form; with the setting that shows the history of forms too.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub DraftToCorrectOpensWithItsKindAndDate(viewHistory As Boolean)
        Call New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = Prs(1), ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande,
            ._Status = ClsGlobal._StateHokm._Pish, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._DtSodor_HBedehiKosor = "1402/02/01", ._Serial = 1, ._Mabna = 1000, ._sal = 2, ._mah = 3, ._roz = 5})
        _Kind = -1
        _OnStage = Sub(f)
                       If TypeOf f Is FrmSelectViewAllForm Then CType(f, FrmSelectViewAllForm).BtnOk.PerformClick()
                   End Sub
        Dim old = ClsGlobal._View_History
        ClsGlobal._View_History = viewHistory
        Try
            TestEnv.ClickMain("BtnPishEditHokmBaz")
        Finally
            ClsGlobal._View_History = old
        End Try
        Assert.Equal(CInt(ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande), _Picked)
        Assert.Equal("1402/01/01", _PickedDate)
        Assert.True(Shown.Contains("FrmBedhiOKosorAll"), String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
    End Sub
    ' A debts form issued for each of two persons: the user enters a service period (New on the
    ' first step), then the person's decree of that period with its pay items (New on the decree
    ' step, after cancelling the offered import), and the debt step works out the person's share
    ' of the decree's monthly pay for each month of the period: person 1 has a contract period on
    ' the first decree (9%), person 2 a contract fund change on the fund-change decree (22.5%).
    ' Their stored lengths and amounts differ. The drafts are listed under BtnOkForms.
    <Fact>
    Public Sub DebtsFormIsIssuedForEachPerson()
        _Kind = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi
        _OnStage = AddressOf IssueDebt
        For Each d In {({"11111111", "1371/01/01", 1, ClsGlobal._TypeGovahiBedehiKosor._Gharardadi, ClsGlobal._Selected_Hokm_For_Bedehi._First}),
                       ({"22222222", "1370/07/01", 5, ClsGlobal._TypeGovahiBedehiKosor._Change_Peimani, ClsGlobal._Selected_Hokm_For_Bedehi._Change})}
            _Code = d(0) : _PeriodEnd = d(1) : _Goroh = d(2) : _Type = d(3) : _Basis = d(4)
            TestEnv.ClickMain("BtnPishForms")
        Next
        ' Monthly pay: the base pay of group 1 or 5 in 1370 (400 or 620 points times the year's
        ' factor 100) and a job allowance of 20000 or 100000; 12 months at 9% or 6 at 22.5%.
        For Each e In {({Prs(0), "1370/01/01 1371/01/01 1 0", "60000 64800"}), ({Prs(1), "1370/01/01 1370/07/01 0 6", "162000 218700"})}
            Dim r = TestEnv.Rows("Select Tb31.Col296,Tb31.Col297,coalesce(Tb31.Col299,0),coalesce(Tb31.Col300,0),Tb31.Col294 From Tb31 inner join Tb32 on Tb31.Col295=Tb32.Col304 Where Tb32.Col305=" & e(0))
            Assert.Equal(1, r.Rows.Count)
            Assert.Equal(e(1), String.Join(" ", r.Rows(0).ItemArray.Take(4).Select(Function(v) Convert.ToString(v))))
            Dim a = String.Join(" | ", New ClsTbFiBedehiKosorAccess()._Search(New ClsTbFiBedehiKosorData.infoTable With {._ID_TbDBedehiKosor = r.Rows(0)(4)}).Rows.Cast(Of DataRow).Select(Function(x) x("Mabna") & " " & x("Sahm_Mostakhdem")))
            Assert.True(a = e(2), "expected " & e(2) & ", stored " & a & " | " & String.Join(" | ", Refused))
        Next
        Assert.Equal({_Kind & " 11111111", _Kind & " 22222222"}, DraftsListed())
    End Sub

    Private _PeriodEnd As String
    Private _Goroh As Integer
    Private _Type, _Basis As Integer
    Private ReadOnly Refused As New List(Of String)

    ' In the debts form: New, the period; Next, the decree step: the import it offers is
    ' cancelled and New enters the decree; Next, the debt worked out; Next, confirmed.
    Private Sub IssueDebt(f As Form)
        Dim click = Sub(c As Object) c.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, Nothing)
        If TypeOf f Is FrmBedhiOKosorAll Then
            Dim all = CType(f, FrmBedhiOKosorAll)
            click(all.BtnNew)
            all.BtnNext.PerformClick()
            click(all.BtnNew)
            all.BtnNext.PerformClick()
            all.BtnNext.PerformClick()
        ElseIf TypeOf f Is FrmInsertDBedehiKosor Then
            Dim d = CType(f, FrmInsertDBedehiKosor)
            d.CmbTypeBedehi.SelectedIndex = CType(d.CmbTypeBedehi.DataSource, DataView).Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(_Type))
            d.CmbFor_TypeBedehi.SelectedIndex = CType(d.CmbFor_TypeBedehi.DataSource, DataView).Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(_Basis))
            d.TxtDtStart.Text = "1370/01/01"
            d.TxtDtEnd.Text = _PeriodEnd
            GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.TxtDtEnd, {EventArgs.Empty})
            d.TxtSnGovahi.Text = "12"
            d.TxtDtGovahi.Text = "1402/01/01"
            d.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmInsertHokmBedehiKosor Then
            ' The decree: date, number, group, the period's basis, then each pay item typed into the
            ' new row of the items grid, stored when the grid is left for OK.
            Dim h = CType(f, FrmInsertHokmBedehiKosor)
            h.TxtDtEjra.Text = "1370/01/01"
            h.TxtDtSodor.Text = "1370/01/01"
            h.TxtSnHokm.Text = "70-" & _Goroh
            h.NumTabaghe.Value = _Goroh
            h.CmbSelected_Hokm_For_Bedehi.SelectedIndex = CType(h.CmbSelected_Hokm_For_Bedehi.DataSource, DataTable).Rows.Cast(Of DataRow).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(_Basis))
            Dim g = h.Grdinfo_ItemHokm.Controls.OfType(Of DataGridView)().First()
            For Each item In {({"1", ClsGlobal._Calc_Mabna(_Goroh, 1370)}), ({"2", _Goroh * 20000})}
                g.Focus()
                Dim n = h.Grdinfo_ItemHokm.RecordCount
                g.CurrentCell = g.Rows(n).Cells("FiNew")
                g.Rows(n).Cells("CodePardakht").Value = CStr(item(0))
                g.Rows(n).Cells("FiNew").Value = CStr(item(1))
                h.BtnOk.Focus()
            Next
            h.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmKhata Then
            ' The checks' list: warnings are passed over, errors recorded.
            Dim k = CType(f, FrmKhata)
            If k.BtnContinue.Visible Then k.BtnContinue.PerformClick() Else Refused.AddRange(k.Grdinfo.GetRows().Select(Function(r) CStr(r.Cells("Msg").Value))) : k.Close()
        Else
            f.Close()
        End If
    End Sub

    ' The exceptional extra-years debts form (kind 7) for each of two persons: New opens the period
    ' dialog on its three ranges; the grace days typed into a range are kept and shown again (a
    ' count over the range's limit gets the code's message) and OK stores each range once; the
    ' debt of a range is the last decree's monthly pay / 30 x its days at 9% (employer 13.5%).
    ' Both forms, approved under BtnOkForms, print with those debts and each line's sum of both shares.
    <Fact>
    Public Sub ExceptionalDebtsFormKeepsItsGraceDays()
        IssueExceptionalForms()
        TestEnv.ClickMain("BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii")
        Assert.True({"18000", "13500", "145800", "Sumi = 45000", "Sumi = 243000"}.All(Function(a) If(_Report, "").Contains(a)), If(_Report, String.Join(" | ", TestEnv.Messages)))
    End Sub

    ' The two persons' exceptional forms issued and approved (MainRetirementFormsTests' report reads them).
    Friend Sub IssueExceptionalForms()
        _Kind = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
        _Basis = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
        _OnStage = AddressOf IssueExceptional
        ' Monthly pay 60000 (group 1) or 162000 (group 5), as in DebtsFormIsIssuedForEachPerson.
        For Each d In {({"11111111", "1", "0:2000 0:100 2:50", "100 0 50", "1370/01/01 100 18000 27000 | 1388/01/01 0 0 0 | 1391/10/12 50 9000 13500"}),
                       ({"22222222", "5", "1:200", "0 200 0", "1370/01/01 0 0 0 | 1388/01/01 200 97200 145800 | 1391/10/12 0 0 0"})}
            _Code = d(0) : _Goroh = d(1)
            _Typed = d(2).Split(" "c).Select(Function(t) t.Split(":"c).Select(AddressOf Integer.Parse).ToArray()).ToList()
            TestEnv.ClickMain("BtnPishForms")
            Assert.Equal(d(3), _Days)
            Dim r = TestEnv.Rows("Select Tb31.Col296,coalesce(Tb31.Col301,0),coalesce(Tb58.Col620,0),coalesce(Tb58.Col1078,0) From Tb31 inner join Tb32 on Tb31.Col295=Tb32.Col304 left outer join Tb58 on Tb58.Col2288=Tb31.Col294 Where Tb32.Col305=" & Prs(If(_Code = "11111111", 0, 1)) & " order by Tb31.Col296")
            Assert.Equal(d(4), String.Join(" | ", r.Rows.Cast(Of DataRow).Select(Function(x) String.Join(" ", x.ItemArray))))
        Next
        Assert.Contains(Khata, Function(m) m.Contains("حداکثر مدت ارفاقی از 1370/01/01 تا 1388/01/01 می تواند 1296 باشد"))
        TestEnv.ClickMain("BtnOkForms")
        Assert.Equal(2, TestEnv.Rows("Select Col304 From Tb32 Where Col612=1").Rows.Count)
    End Sub

    Private _Typed As List(Of Integer())
    Private _Days, _Report As String
    Private ReadOnly Khata As New List(Of String)

    ' The exceptional form: in the period dialog the days are typed into the ranges' rows, each
    ' stored when the row is left, then OK; the forms lists are ticked and confirmed; the print
    ' is read. The rest as IssueDebt does.
    Private Sub IssueExceptional(f As Form)
        If TypeOf f Is FrmInsertDBedehiKosor Then
            Dim d = CType(f, FrmInsertDBedehiKosor)
            Dim g = d.GrdInfo_Estesnaei.Controls.OfType(Of DataGridView)().First()
            For Each t In _Typed.Where(Function(x) x(0) < d.GrdInfo_Estesnaei.RecordCount)
                g.Focus()
                g.CurrentCell = g.Rows(t(0)).Cells("roz_TbDBedehiKosor")
                g.CurrentCell.Value = CStr(t(1))
                d.BtnOk.Focus()
            Next
            _Days = String.Join(" ", d.GrdInfo_Estesnaei.GetRows().Select(Function(r) r.Cells("roz_TbDBedehiKosor").Value))
            d.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmSelectViewAllForm OrElse TypeOf f Is FrmSelectNoskhe Then
            CType(f.Controls.Find("GrdInfo", True)(0), Janus.Windows.GridEX.GridEX).GetRows().ToList().ForEach(Sub(r) r.IsChecked = True)
            CType(f.Controls.Find("BtnOk", True)(0), Button).PerformClick()
        ElseIf TypeOf f Is FrmPrint Then
            _Report = CType(f, FrmPrint).CrsViw.Controls.OfType(Of TextBox)().First().Text
        Else
            If TypeOf f Is FrmKhata Then Khata.AddRange(CType(f, FrmKhata).Grdinfo.GetRows().Select(Function(r) CStr(r.Cells("Msg").Value)))
            IssueDebt(f)
        End If
    End Sub

    ' The management history form, as the hub opens it for a person with none: an entry added with
    ' New (its years typed) is kept under the person's own form, OK is enabled and saves it: one
    ' row with its years, under the person's form, and none under a form of no one.
    <Fact>
    Public Sub HistoryEntryIsKeptUnderThePersonsForm()
        _OnStage = Sub(f)
                       Dim d = CType(f, FrmInsertDetailHistoryModiriat)
                       d.TxtName.Text = "Modir"
                       d.TxtDtStart.Text = "1390/01/01"
                       d.TxtDtEnd.Text = "1392/01/01"
                       d.TxtSnGovahi.Text = "12"
                       d.TxtDtGovahi.Text = "1390/01/01"
                       d.numSal.Value = 2
                       d.BtnOk.PerformClick()
                   End Sub
        Dim h As New FrmHistoryModiriat With {._Nserial_ID_TbPrs = Prs(0), ._Form_State = ClsGlobal._state._insert}
        h._Intialize()
        h.TxtCode.Text = "11111111" : h.TxtCMeli.Text = "1111111100" : h.TxtName.Text = "Ali" : h.TxtFamily.Text = "Rezaei1"
        h.Show()
        Try
            h.BtnNew.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(h.BtnNew, Nothing)
            Assert.True(h.BtnOK.Enabled, "OK disabled: " & String.Join(" | ", TestEnv.Messages))
            h.BtnOK.PerformClick()
            Assert.True(h.DialogResult = DialogResult.OK, "not saved: " & String.Join(" | ", TestEnv.Messages))
        Finally
            h.Close()
        End Try
        Dim hdr = New ClsTbHeaderHistoryModiriatAccess().Search_ClsTbHeaderHistoryModiriatData(New ClsTbHeaderHistoryModiriatData.InfoTable With {._ID_TbPrs = Prs(0)}).Rows(0)("ID_TbHeaderHistoryModiriat")
        Assert.Equal({hdr & " 2"}, New ClsTbDetailHistoryModiriatAccess().Search_ClsTbDetailHistoryModiriatData(New ClsTbDetailHistoryModiriatData.InfoTable).Rows.Cast(Of DataRow).Select(Function(r) r("ID_TbHeaderHistoryModiriat") & " " & r("Year_TbDetailHistoryModiriat")))
    End Sub

    ' A decree of person 1 received as the decree receive stores it (FrmInsertDataExcel, delete
    ' all: the person's earlier decrees go; the temporary database when Local): one pay item,
    ' under the region code of the office that sent it.
    Private Sub ReceiveDecree(serial As Integer, region As String, fi As Long)
        Dim t As ClsGlobal._type_InputHokm = CInt(ClsGlobal._InputType._MainInputType)
        Call New ClsTbInputHeaderAllHokmAccess()._Delete_By_Prs(Prs(0), t)
        Call New ClsTbInputDetailAllHokmAccess()._Delete_By_ID_TbPrs(Prs(0), t)
        Call New ClsTbInputHeaderAllHokmAccess()._Insert(New ClsTbInputHeaderAllHokmData.InfoTable With {._ID_TbPrs = Prs(0), ._Code = 11111111, ._Serial = CStr(serial),
            ._Type_TbInputHeaderAllHokm = t, ._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm = region}, ClsGlobal._TypeDataBase.FromTemp, "")
        Call New ClsTbInputDetailAllHokmAccess()._Insert(New ClsTbInputDetailAllHokmData.InfoTable With {._ID_TbPrs = Prs(0), ._Code = 11111111, ._Serial = serial,
            ._Type_TbInputDetailAllHokm = t, ._CodePardakht = 1, ._Fi = fi}, ClsGlobal._TypeDataBase.FromTemp, "")
    End Sub

    ' The transfer-cost form imports the pay items of the person's decree received from this
    ' region (code 102, region 1200). A decree received later from another region (code 2120,
    ' region 1022) is refused on Reload: the message says so, and the items imported before stay,
    ' shown and stored.
    <Fact>
    Public Sub TransferCostFormKeepsItsItemsOnReloadOfAnotherRegion()
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        ReceiveDecree(7, "102", 5000)
        Dim f As New FrmHazineSafarTransfer With {._Nserial_Prs = Prs(0), ._Status = ClsGlobal._StateHokm._Pish, ._DtEjra = "1403/01/01", ._Form_State = ClsGlobal._state._insert}
        Try
            f._Intiallize()
            f.Show()
            Application.DoEvents()
            Dim items = Function() String.Join(" | ", f.GrdInfo_Hokm.GetRows().Select(Function(r) r.Cells("CodePardakht_TbItemHokmHazineSafarTransfer").Value & " " & r.Cells("FiNew_TbItemHokmHazineSafarTransfer").Value))
            Assert.Equal("1 5000", items())
            ReceiveDecree(8, "2120", 6000)
            f.BtnReload.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.BtnReload, Nothing)
            Assert.Contains(TestEnv.Messages, Function(m) m.Contains("منطقه شما"))
            Assert.Equal("1 5000", items())
            Assert.Equal(1, New ClsTbItemHokmHazineSafarTransferAccess()._Search_View(New ClsTbItemHokmHazineSafarTransferView.InfoTable With {._ID_TbHHazineSafarTransfer = f._Nserial_TbHHazineSafarTransfer}).Rows.Count)
        Finally
            f.Close()
        End Try
    End Sub

    ' The same on the end-of-service bonus form, whose pay items are on its second step, reached
    ' (BtnNext) once the service step is saved.
    <Fact>
    Public Sub BonusFormKeepsItsItemsOnReloadOfAnotherRegion()
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        ReceiveDecree(7, "102", 5000)
        Dim f As New FrmPadashPaianKhedmatVaZakhireMorkhasi With {._Nserial_Prs = Prs(0), ._Status = ClsGlobal._StateHokm._Pish, ._DtEjra = "1403/01/01", ._Form_State = ClsGlobal._state._insert}
        Try
            f._Intiallize()
            f.Show()
            Application.DoEvents()
            ' What BtnNext does once the service step is saved.
            f.TbpSanavat.TabVisible = False
            f.TbpPadashPaianKhedmat.TabVisible = True
            f.TbpPadashPaianKhedmat.Selected = True
            f._LoadData_Hokm(f._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, f._Nserial_Prs)
            Dim items = Function() String.Join(" | ", f.GrdInfo_Hokm.GetRows().Select(Function(r) r.Cells("CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value & " " & r.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value))
            Assert.Equal("1 5000", items())
            ReceiveDecree(8, "2120", 6000)
            f.BtnReload.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.BtnReload, Nothing)
            Assert.Contains(TestEnv.Messages, Function(m) m.Contains("منطقه شما"))
            Assert.Equal("1 5000", items())
            Assert.Equal(1, New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess()._Search_View(New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable With {._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = f._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi}).Rows.Count)
        Finally
            f.Close()
        End Try
    End Sub
End Class
