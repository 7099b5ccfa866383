Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

' Form 580's decrees from the received decree file: BtnPishForms → the hub →
' FrmStage580, Next to the decree page; there BtnAutoHokm finds no received decree, offers the
' import, takes a decree workbook in (FrmInsertDataExcel, as ExcelImportTests works it) and shows
' the received decrees as the form's decree rows beside one typed by hand; pressed again, it adds
' none; New then types a decree after them. Two persons.
Public Class Form580AutoHokmTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Seen As New Dictionary(Of Form, Date)
    Private ReadOnly _Busy As New HashSet(Of Form)
    Private ReadOnly Shown As New List(Of String)
    Private _File As String
    Private _Decrees As List(Of String)
    Private _Import As Form
    Private _Code As String

    Public Sub New()
        TestEnv.RetirementClerk()
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing OrElse _Busy.Contains(f) Then Return
        If Not _Seen.ContainsKey(f) Then _Seen(f) = Now : Shown.Add(f.GetType().Name)
        If Now - _Seen(f) > TimeSpan.FromSeconds(60) Then f.DialogResult = DialogResult.Cancel : Return
        _Busy.Add(f)
        f.BeginInvoke(New Action(Sub()
                                     Try
                                         Work(f)
                                     Catch ex As Exception
                                         Shown.Add(ex.GetType().Name)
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
            ' Next to the decree page (a service period entered on the way), where a decree is typed
            ' by hand and BtnAutoHokm (the decree grid's menu) is used twice, then New: the rows, days
            ' and average (and the average of the rows shown) after each.
            Dim s = CType(f, FrmStage580)
            Dim grid = If(s.TbMain.SelectedTab Is s.TbpTwo, s.grdInfoOne, If(s.TbMain.SelectedTab Is s.TbpOne, s.grdinfo, Nothing))
            If s.TbMain.SelectedTab Is s.TbpInfo AndAlso s.cmbMostanad.SelectedIndex = -1 Then s.cmbMostanad.SelectedIndex = 0
            If grid IsNot Nothing AndAlso grid.RecordCount = 0 Then
                grid.Focus()
                s.BtnNew.GetType().GetMethod("RaiseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(s.BtnNew, Nothing)
            ElseIf s.TbMain.SelectedTab IsNot s.TbpOne Then
                s.BtnNext.PerformClick()
            End If
            If s.TbMain.SelectedTab IsNot s.TbpOne OrElse s.grdinfo.RecordCount = 0 Then Return
            _Decrees = New List(Of String)
            For press = 1 To 3
                s.grdinfo.Focus()
                s.grdinfo.ContextMenuStrip.Show(s.grdinfo, New Drawing.Point(1, 1))
                Application.DoEvents()
                Dim it = s.grdinfo.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = If(press < 3, "AutoHokm1", "BtnNew1"))
                s.grdinfo.ContextMenuStrip.Close()
                it.PerformClick()
                _Decrees.Add(String.Join(", ", s.grdinfo.GetRows().Select(Function(r) CStr(r.Cells("Dtstart").Value & " " & r.Cells("Per").Value & " " & r.Cells("Shoghl_Hokm").Value & " " & r.Cells("DarsadZarib").Value))) & " | " & s.TxtSumPer.Text & " " & s.TxtAveHogh.Text &
                             " " & Math.Round(s.grdinfo.GetRows().Sum(Function(r) CDbl(r.Cells("MSum").Value) * CDbl(r.Cells("Per").Value)) / 720, MidpointRounding.AwayFromZero))
            Next
            s.Dispose() ' closing would ask to save the unfinished form
        ElseIf TypeOf f Is FrmInsert580One Then
            Dim d = CType(f, FrmInsert580One)
            d.CmbSharhe.Text = "رسمی"
            d.TxtStartDate.Text = "1375/04/11"
            d.TxtEndDate.Text = "1403/01/01"
            d.Btnok.PerformClick()
        ElseIf TypeOf f Is FrmInsertHokm580 Then
            Dim d = CType(f, FrmInsertHokm580)
            d.cmbTypeHokm.SelectedIndex = d.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)))
            d.TxtDtStart.Text = If(_Decrees Is Nothing, "1402/10/01", "1402/07/01")
            d.TxtDtEnd.Text = If(_Decrees Is Nothing, "1403/01/01", "1402/10/01")
            If _Decrees Is Nothing Then d.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : d.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : d.NumTabaghe_Hokm.Value = 4
            d.Btnok.PerformClick()
        ElseIf TypeOf f Is FrmInsertDataExcel AndAlso _Import IsNot Nothing Then
            If f IsNot _Import Then f.Close() ' the import offered again: declined (the first one is still at work)
        ElseIf TypeOf f Is FrmInsertDataExcel OrElse f.GetType().Name = "DialogForm" Then
            If TypeOf f Is FrmInsertDataExcel Then _Import = f
            ExcelImportTests.Import(f, _File)
        End If
    End Sub

    ' A workbook of two decrees a person (job pay 5,000,000 / 7,000,000 from 1402/01/01, 6,000,000 /
    ' 8,000,000 from 1402/07/01): beside the decree typed by hand (1402/10/01 to the form's date
    ' 1403/01/01), the 1403/01/01 form takes the first as a row of 180 days at 100 %, and not the
    ' second, which overlaps it; a second press leaves the rows, the days and the
    ' average as they are. A decree then typed in the gap (New, 1402/07/01) opens
    ' at 100 % with the received amounts, is saved, and the average follows.
    <Fact>
    Public Sub AutoHokmTakesTheReceivedDecreesIn()
        Dim dir = Path.Combine(Path.GetTempPath(), "autohokm")
        Directory.CreateDirectory(dir)
        Dim row = Function(code As Integer, serial As Integer, dt As Integer, fi As Integer) New Dictionary(Of String, Object) From {{"Code", code}, {"Serial", serial}, {"DtEjra", dt}, {"CodePardakht", CInt(ClsGlobal.CodePardakht.HaghShoghl)}, {"Fi", fi}}
        _File = ExcelImportTests.Book(Path.Combine(dir, "hokm.xlsx"), "Sheet1", ExcelImportTests.Rows(GetType(ClsTbInputFiHokmBazneshastegiView), {row(11111111, 1, 14020101, 5000000), row(11111111, 2, 14020701, 6000000), row(22222222, 3, 14020101, 7000000), row(22222222, 4, 14020701, 8000000)}))
        For Each c In {"11111111", "22222222"}
            _Code = c : _Decrees = Nothing
            TestEnv.ClickMain("BtnPishForms")
            Assert.True(_Decrees IsNot Nothing, String.Join(", ", Shown) & " | " & String.Join(" | ", TestEnv.Messages))
            Dim fi = If(c = "11111111", 5000000, 7000000)
            Assert.Matches("^1402/01/01 180 " & fi & " 100, 1402/10/01 90 \d+ 100 \| 270 (\d+) \1$", _Decrees(0))
            Assert.Equal(_Decrees(0), _Decrees(1))
            Assert.DoesNotContain(Shown, Function(n) n.EndsWith("Exception"))
            Assert.Matches("^1402/01/01 180 " & fi & " 100, 1402/07/01 90 [1-9]\d* 100, 1402/10/01 90 \d+ 100 \| 360 (\d+) \1$", _Decrees(2))
        Next
    End Sub
End Class
