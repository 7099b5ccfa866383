Imports System.Windows.Forms

' The debts stage form: the hub's test kind,
' listed in the region _Setad_MadaresGhir, opens FrmBedhiOKosorStage; its service periods are
' added, edited and deleted through the period dialog and the grid, and the debt shown follows
' the periods left; a form saved and approved is listed in the debts report.
Public Class DebtsStageTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Seen As New HashSet(Of Form)
    Private ReadOnly Debts As New List(Of String)
    Private _Start As String = "1368/01/01"
    Private _End As String = "1369/01/01"
    Private _Work As Action(Of FrmBedhiOKosorStage) = AddressOf Periods
    Private ReadOnly Listed As New List(Of String)
    Private _Kind As Integer = ClsGlobal._AllTypeHokm._Test
    Private _Type As Integer = ClsGlobal._TypeGovahiBedehiKosor._Gharardadi
    Private _WorkAll As Action(Of FrmBedhiOKosorAll)

    Public Sub New()
        TestEnv.RetirementClerk()
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    ' Each new modal window is worked once, from the message loop: the hub gets the test kind, a
    ' person and a date before 1370; the stage form is worked by _Work; the period dialog gets a
    ' service period; the forms list's drafts are all approved; the debts report's rows are kept;
    ' any other window is closed.
    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing OrElse Not _Seen.Add(f) Then Return
        If TypeOf f Is FrmInsertBazneshastegi Then
            Dim hub = CType(f, FrmInsertBazneshastegi)
            hub.CmbTypeHokm.SelectedValue = _Kind
            hub.TxtCode.Text = "11111111"
            hub.txtDtEjra.Text = "1369/06/01"
            hub.BeginInvoke(New Action(AddressOf hub.BtnOk.PerformClick))
        ElseIf TypeOf f Is FrmBedhiOKosorStage Then
            f.BeginInvoke(New Action(Sub() _Work(CType(f, FrmBedhiOKosorStage))))
        ElseIf TypeOf f Is FrmBedhiOKosorAll Then
            f.BeginInvoke(New Action(Sub() _WorkAll(CType(f, FrmBedhiOKosorAll))))
        ElseIf TypeOf f Is FrmSelectViewAllForm Then
            Dim v = CType(f, FrmSelectViewAllForm)
            f.BeginInvoke(New Action(Sub()
                                         For Each r In v.GrdInfo.GetRows()
                                             r.IsChecked = True
                                         Next
                                         v.BtnOk.PerformClick()
                                         If v.Visible Then v.Close()
                                     End Sub))
        ElseIf TypeOf f Is FrmReportOne Then
            Dim g = CType(f, FrmReportOne).Grdinfo
            Dim dt = g.RootTable.Columns.Cast(Of Janus.Windows.GridEX.GridEXColumn)().First(Function(c) c.Caption = "تاریخ مبنای محاسبه")
            Listed.AddRange(g.GetRows().Select(Function(r) CStr(r.Cells("Code").Value & " " & r.Cells(dt).Text & " " & r.Cells("Mabna").Value & " " & r.Cells("Sahm_Mostakhdem").Value)))
            f.BeginInvoke(New Action(AddressOf f.Close))
        ElseIf TypeOf f Is FrmInsertDBedehiKosor Then
            f.BeginInvoke(New Action(Sub()
                                         Dim d = CType(f, FrmInsertDBedehiKosor)
                                         d.CmbTypeBedehi.SelectedValue = _Type
                                         d.CmbFor_TypeBedehi.SelectedValue = CInt(ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm)
                                         d.TxtDtStart.Text = _Start
                                         d.TxtDtEnd.Text = _End
                                         GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.TxtDtEnd, {EventArgs.Empty})
                                         d.TxtSnGovahi.Text = "12"
                                         d.TxtDtGovahi.Text = "1369/01/01"
                                         Try
                                             d.BtnOk.PerformClick()
                                         Catch ex As Exception
                                             Debts.Add(ex.GetBaseException().Message)
                                         End Try
                                         If d.Visible Then d.Close()
                                     End Sub))
        Else
            f.BeginInvoke(New Action(AddressOf f.Close))
        End If
    End Sub

    ' The decree's group 5 (its pay before 1370 is worked out from group and step), then New (a
    ' year), Edit (to half a year), Delete, two New (half a year each, one after the other), the
    ' second once more (refused: the same period again) and the grid's own delete of both: the
    ' periods listed and the debt shown after each.
    Private Sub Periods(s As FrmBedhiOKosorStage)
        Dim shown = Sub() Debts.Add(s.GrdInfo.RecordCount & " " & s.NumBedhiMos.Text)
        s.NumGoroh.Value = 5
        click(s.BtnNew)
        shown()
        _End = "1368/07/01"
        click(s.BtnEdit)
        shown()
        click(s.BtnDelete)
        shown()
        ' Two periods, then the user's Delete key in the grid, once for each.
        click(s.BtnNew)
        _Start = "1368/07/01" : _End = "1369/01/01"
        click(s.BtnNew)
        click(s.BtnNew)
        shown()
        For i = 1 To 2
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.GrdInfo.Controls.OfType(Of DataGridView).First(), {New KeyEventArgs(Keys.Delete)})
            shown()
        Next
        s.Close()
    End Sub

    Private Shared Sub Click(c As Object)
        c.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, Nothing)
    End Sub

    ' The pay of group 5 step 0 before 1370 is 143 points at the factor 100 (14300); the debt
    ' shown is 9% of it for each month of the periods left: 12, 6, none, 12, 6, none.
    <Fact>
    Public Sub PeriodAddedEditedAndDeletedTheDebtFollows()
        TestEnv.ClickMain("BtnPishForms")
        Assert.Equal({"1 15444", "1 7722", "0 0", "2 15444", "1 7722", "0 0"}, Debts)
    End Sub

    ' A period of a year, then Next and the decree's date, number, degree and step 1 (the pay of
    ' group 5 step 1 before 1370 is 15900), OK saves the form; it is approved under BtnOkForms,
    ' and BtnAmalKardeBedehiKosor lists it with its decree's date, its base and its debt (12 months at 9%).
    <Fact>
    Public Sub ApprovedFormIsListedWithItsBaseAndDebt()
        _Work = Sub(s)
                    s.NumGoroh.Value = 5
                    Click(s.BtnNew)
                    s.BtnStage.PerformClick()
                    s.TxtSodorHokm.Text = "1369/06/01"
                    s.TxtSnHokm.Text = "100"
                    s.CmbMadrak.SelectedIndex = 0
                    s.numPaye.Value = 1
                    s.BtnOk.PerformClick()
                End Sub
        TestEnv.ClickMain("BtnPishForms")
        TestEnv.ClickMain("BtnOkForms")
        TestEnv.ClickMain("BtnAmalKardeBedehiKosor")
        Assert.Equal({"11111111 1369/06/01 15900 17172"}, Listed)
    End Sub

    ' The front-line kind (FrmBedhiOKosorAll): New stores a front-line period of a year and its
    ' credit of half of it (type 19); Edit to half a year keeps the period, now half a year, and
    ' halves the credit again.
    <Fact>
    Public Sub FrontLinePeriodEditedKeepsItAndItsCredit()
        Dim stored As New List(Of String)
        _Kind = ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande
        _Type = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27
        _WorkAll = Sub(all)
                       Dim rows = Sub() stored.Add(String.Join(" ", New ClsTbDBedehiKosorAccess()._Search(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = all._Nserial_HBedehiKosor}, Nothing, ClsGlobal._TypeDataBase.None, "").Rows.Cast(Of DataRow).
                                      OrderBy(Function(r) CInt(r("Type"))).Select(Function(r) r("Type") & ":" & String.Join("/", {"sal", "mah", "roz"}.Select(Function(c) If(IsDBNull(r(c & "_TbDBedehiKosor")), 0, r(c & "_TbDBedehiKosor")))))))
                       Try
                           Click(all.BtnNew)
                           rows()
                           _End = "1368/07/01"
                           all.GrdInfo_History.Row = all.GrdInfo_History.GetRows().First(Function(r) CInt(r.Cells("Type").Value) = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27).RowIndex
                           Click(all.BtnEdit)
                           rows()
                       Finally
                           all.Close()
                       End Try
                   End Sub
        TestEnv.ClickMain("BtnPishForms")
        Assert.Equal({"13:1/0/0 19:0/6/0", "13:0/6/0 19:0/3/0"}, stored)
    End Sub

    ' The notice calculator (FrmCalcPeriod) on a teacher's rows of three school years, with more
    ' hours reported than the assigned hours give, counts their years as years, not months (3 *
    ' 255 days: 2 years 1 month 15 days); a row that starts before month 7 is split into school
    ' years once, with no endless split (30 more days).
    <Fact>
    Public Sub NoticeRowsOfThreeYearsAreCountedInYears()
        Dim f As New FrmCalcPeriod
        Dim total = Function(start As String)
                        Dim r = New Double(2) {}, err As Exception = Nothing
                        Dim t As New Threading.Thread(Sub()
                                                          Try
                                                              f._Calc_Period_Hesab(ClsGlobal._Post_Eblagh._Dabir, start, "1395/06/31", 24, 5000, r(0), r(1), r(2))
                                                          Catch ex As Exception
                                                              err = ex
                                                          End Try
                                                      End Sub, 1024 * 1024)
                        t.Start()
                        Assert.True(t.Join(60000) AndAlso err Is Nothing, "no total: " & If(err Is Nothing, "", err.GetType().Name))
                        Return r
                    End Function
        Assert.Equal({2.0, 1.0, 15.0}, total("1392/07/01"))
        Assert.Equal({2.0, 2.0, 15.0}, total("1392/03/01"))
        f.Dispose()
    End Sub

    ' The debts form of a person's record (FrmOKBedhiOKosor) on two military-service periods of a
    ' month each, executed after month 5 of 1403, on a base of 45589600 (the 1403 minimum pay
    ' 35589600 and 10000000 more): each share is that of both periods, 9% of the base (8206128),
    ' 13.5% of the minimum pay (9609192) and 13.5% of the difference (2700000).
    <Fact>
    Public Sub MilitaryPeriodsAfterMonthFiveOf1403AreAllCharged()
        Dim h = New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._Type_Bedhi = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght,
            ._Status = ClsGlobal._StateHokm._Pish, ._DtEjra_TbHBedehiKosor = "1403/06/01", ._Mabna = 45589600}, ClsGlobal._TypeDataBase.None, "")
        For Each m In {"01", "02"}
            Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h, ._Type = ClsGlobal._TypeGovahiBedehiKosor._Nezam,
                ._DtStart = "1380/" & m & "/01", ._DtEnd = "1380/" & m & "/30", ._mah_TbDBedehiKosor = 1}, ClsGlobal._TypeDataBase.None, "")
        Next
        Dim f As New FrmOKBedhiOKosor With {._Nserial = h, ._Mabna = 45589600, ._DtEjra = "1403/06/01"}
        Dim today = ClsGlobal._CurrentDate
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        Try
            f.Show()
            Application.DoEvents()
            Assert.Equal({"9 8206128", "13.5 9609192", "13.5 2700000"}, f.GrdBedhi.GetRows().Select(Function(r) r.Cells("Nerkh").Value & " " & r.Cells("Sahm_Mostakhdem").Value))
        Finally
            f.Close()
            ClsGlobal._CurrentDate = today
        End Try
    End Sub
End Class
