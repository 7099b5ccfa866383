Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

' Received decrees in the debts forms, from FrmMain's BtnPishForms on a Local database,
' for each of two persons: FrmBedhiOKosorAll's New enters a service period, Next the decree step
' (its offered import cancelled), BtnReload of the grid's menu takes a decree workbook in, the
' person's decree of the period's kind is listed, and Next works out the debt from it.
Public Class DebtsReceiveTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Seen As New HashSet(Of Form)
    Private ReadOnly _File As String = Path.Combine(Path.GetTempPath(), "debts.xlsx")
    Private _Code, _PeriodEnd As String
    Private _Type, _Basis, _Offers, _Ticks As Integer
    Private _Kind As Integer = ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi
    Private ReadOnly Listed As New List(Of String)
    Private ReadOnly Refused As New List(Of String)
    Private ReadOnly Prs As New List(Of Long)

    Public Sub New()
        Prs.AddRange(TestEnv.RetirementClerk())
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    ' A decree row of the workbook: person, group, event, pay item.
    Private Shared Function Item(code As Integer, goroh As Integer, eventCode As Integer, codePardakht As Integer, fi As Long) As Dictionary(Of String, Object)
        Return New Dictionary(Of String, Object) From {{"Code", code}, {"Serial", 7}, {"DtEjra", 13700101}, {"DtSodor", 13700101}, {"NoSodor", "70-" & goroh},
            {"Tabaghe", goroh}, {"EventCode", eventCode}, {"CodePardakht", codePardakht}, {"Fi", fi}}
    End Function

    ' Works the top window: the hub gets the kind, person and date; the debts form is worked by
    ' Issue; the period dialog gets the period; the decree import offered by the decree step is
    ' cancelled, the one BtnReload opens takes the workbook.
    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing OrElse Not _Seen.Add(f) Then Return
        If TypeOf f Is FrmInsertBazneshastegi Then
            Dim hub = CType(f, FrmInsertBazneshastegi)
            hub.CmbTypeHokm.SelectedValue = _Kind
            hub.TxtCode.Text = _Code
            hub.txtDtEjra.Text = "1403/01/01"
            hub.BeginInvoke(New Action(AddressOf hub.BtnOk.PerformClick))
        ElseIf TypeOf f Is FrmBedhiOKosorAll Then
            f.BeginInvoke(New Action(Sub() Issue(CType(f, FrmBedhiOKosorAll))))
        ElseIf TypeOf f Is FrmBedhiOKosorStage Then
            ' Closed once the import it offers on loading is done; tried again while it stays open.
            _Seen.Remove(f)
            _Ticks += 1
            If _Offers > 1 AndAlso Not Application.OpenForms.OfType(Of FrmInsertDataExcel).Any() AndAlso _Ticks Mod 10 = 1 Then f.BeginInvoke(New Action(AddressOf f.Close))
        ElseIf TypeOf f Is FrmInsertDBedehiKosor Then
            Dim d = CType(f, FrmInsertDBedehiKosor)
            d.CmbTypeBedehi.SelectedIndex = CType(d.CmbTypeBedehi.DataSource, DataView).Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(_Type))
            d.CmbFor_TypeBedehi.SelectedIndex = CType(d.CmbFor_TypeBedehi.DataSource, DataView).Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(_Basis))
            d.TxtDtStart.Text = "1370/01/01"
            d.TxtDtEnd.Text = _PeriodEnd
            GetType(Control).GetMethod("OnValidated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.TxtDtEnd, {EventArgs.Empty})
            d.TxtSnGovahi.Text = "12"
            d.TxtDtGovahi.Text = "1402/01/01"
            d.BeginInvoke(New Action(AddressOf d.BtnOk.PerformClick))
        ElseIf TypeOf f Is FrmInsertDataExcel Then
            _Offers += 1
            If _Offers = 1 Then f.BeginInvoke(New Action(AddressOf f.Close)) Else ExcelImportTests.Import(f, _File)
        ElseIf f.GetType().Name = "DialogForm" Then
            ExcelImportTests.Import(f, _File)
        ElseIf TypeOf f Is FrmKhata Then
            Dim k = CType(f, FrmKhata)
            If k.BtnContinue.Visible Then k.BtnContinue.PerformClick() Else Refused.AddRange(k.Grdinfo.GetRows().Select(Function(r) CStr(r.Cells("Msg").Value))) : k.Close()
        End If
    End Sub

    ' New, the period; Next, the decree step; BtnReload from the decrees' menu; the decrees listed;
    ' Next, the debt; Next, confirmed (a form the checks kept open is closed).
    Private Sub Issue(all As FrmBedhiOKosorAll)
        Try
            all.BtnNew.GetType().GetMethod("RaiseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(all.BtnNew, Nothing)
            all.BtnNext.PerformClick()
            Dim menu = all.Grdinfo_Hokm.ContextMenuStrip
            menu.Show(all.Grdinfo_Hokm, New Drawing.Point(1, 1))
            Application.DoEvents()
            Dim reload = menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = "BtnReload1")
            menu.Close()
            reload.PerformClick()
            Listed.Add(_Code & ": " & String.Join(" | ", all.Grdinfo_Hokm.GetRows().Select(Function(r) r.Cells("For_TypeBedehi").Value & " " & r.Cells("SnHokm").Value)))
            all.BtnNext.PerformClick()
            all.BtnNext.PerformClick()
        Finally
            If all.Visible Then all.Close()
        End Try
    End Sub

    ' Person 1 has a contract period on the first decree (9%), person 2 a contract fund change on
    ' the fund-change decree (22.5%, the decree of event 13): the workbook holds each one's decree
    ' of 1370 with its base pay and job allowance, and the debt is worked out from it as from a
    ' decree entered by hand (FormsHubTests.DebtsFormIsIssuedForEachPerson).
    <Fact>
    Public Sub DecreeWorkbookTakenInThroughBtnReloadGivesTheDebt()
        ExcelImportTests.Book(_File, "Sheet1", ExcelImportTests.Rows(GetType(ClsTbInputFiHokmBazneshastegiView), New Dictionary(Of String, Object)() {
            Item(11111111, 1, 0, 1, ClsGlobal._Calc_Mabna(1, 1370)), Item(11111111, 1, 0, 2, 20000),
            Item(22222222, 5, ClsGlobal._Type_Value_Return._Akhz_Ragham, 1, ClsGlobal._Calc_Mabna(5, 1370)), Item(22222222, 5, ClsGlobal._Type_Value_Return._Akhz_Ragham, 2, 100000)}))
        For Each d In {({"11111111", "1371/01/01", ClsGlobal._TypeGovahiBedehiKosor._Gharardadi, ClsGlobal._Selected_Hokm_For_Bedehi._First}),
                       ({"22222222", "1370/07/01", ClsGlobal._TypeGovahiBedehiKosor._Change_Peimani, ClsGlobal._Selected_Hokm_For_Bedehi._Change})}
            _Code = d(0) : _PeriodEnd = d(1) : _Type = d(2) : _Basis = d(3) : _Offers = 0
            TestEnv.ClickMain("BtnPishForms")
        Next
        Assert.Equal({"11111111: 1 70-1", "22222222: 2 70-5"}, Listed)
        For Each e In {({Prs(0), "60000 64800"}), ({Prs(1), "162000 218700"})}
            Dim r = TestEnv.Rows("Select Tb31.Col294 From Tb31 inner join Tb32 on Tb31.Col295=Tb32.Col304 Where Tb32.Col305=" & e(0))
            Assert.Equal(1, r.Rows.Count)
            Dim a = String.Join(" | ", New ClsTbFiBedehiKosorAccess()._Search(New ClsTbFiBedehiKosorData.infoTable With {._ID_TbDBedehiKosor = r.Rows(0)(0)}).Rows.Cast(Of DataRow).Select(Function(x) x("Mabna") & " " & x("Sahm_Mostakhdem")))
            Assert.True(a = e(1), "expected " & e(1) & ", stored " & a & " | " & String.Join(" | ", Refused) & " | " & String.Join(" | ", TestEnv.Messages))
        Next
    End Sub

    ' FrmBedhiOKosorStage (its kind is listed in region _Setad_MadaresGhir) offers the decree import
    ' when the person has no received decree (_Load_LastHokm): the workbook's decree is stored as
    ' the draft's decree, with its number, group and pay items.
    <Fact>
    Public Sub StageFormStoresTheDecreeOfAWorkbookTakenIn()
        ExcelImportTests.Book(_File, "Sheet1", ExcelImportTests.Rows(GetType(ClsTbInputFiHokmBazneshastegiView), New Dictionary(Of String, Object)() {Item(11111111, 3, 0, 1, 50000), Item(11111111, 3, 0, 2, 30000)}))
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir
        ' The import offered on loading takes the workbook (_Offers from 1).
        _Kind = ClsGlobal._AllTypeHokm._Test : _Code = "11111111" : _Offers = 1
        TestEnv.ClickMain("BtnPishForms")
        Dim h = New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable With {._Id_TbPrs = Prs(0), ._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi}).Rows.Cast(Of DataRow).Select(Function(r) r("SnHokm") & " " & r("Goroh") & ":" &
            String.Join(" ", New ClsTbItemHokmAccess()._Search(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = r("Id_TbHokms")}, ClsGlobal._TypeDataBase.None, "", Nothing).Rows.Cast(Of DataRow).Select(Function(i) CLng(i("FiNew")))))
        Assert.Equal({"70-3 3:50000 30000"}, h)
    End Sub
End Class
