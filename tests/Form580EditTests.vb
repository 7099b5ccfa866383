Imports System.Windows.Forms

' Form 580, worked as a user does through BtnPishForms, the hub and FrmStage580, in the
' way of Form580Tests: the toolbar's Edit and Delete on the grid that has the focus, and a draft
' reopened from the hub. On a Local database, for two persons.
Public Class Form580EditTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Seen As New Dictionary(Of Form, Date)
    Private ReadOnly _Busy As New HashSet(Of Form)
    Private _Code As String
    Private _Class As Integer
    ' The Edit and Delete test: a period deleted and a decree edited on each form.
    Private _EditDelete, _Deleted, _Edited, _Reopened As Boolean
    Private ReadOnly Seen As New List(Of String)
    Private ReadOnly Prs As New List(Of Long)

    Public Sub New()
        Prs.AddRange(TestEnv.RetirementClerk())
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing OrElse _Busy.Contains(f) Then Return
        If Not _Seen.ContainsKey(f) Then _Seen(f) = Now
        If Now - _Seen(f) > TimeSpan.FromSeconds(60) Then Seen.Add("closed " & f.GetType().Name) : f.Close() : Return
        _Busy.Add(f)
        f.BeginInvoke(New Action(Sub()
                                     Try
                                         Work(f)
                                     Finally
                                         _Busy.Remove(f)
                                     End Try
                                 End Sub))
    End Sub

    Private Shared Sub Command(s As FrmStage580, c As Janus.Windows.UI.CommandBars.UICommand)
        c.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, Nothing)
    End Sub

    Private Sub Work(f As Form)
        If TypeOf f Is FrmInsertBazneshastegi Then
            Dim hub = CType(f, FrmInsertBazneshastegi)
            hub.CmbTypeHokm.SelectedValue = CInt(ClsGlobal._AllTypeHokm._Bazneshastegi)
            hub.TxtCode.Text = _Code
            hub.txtDtEjra.Text = "1403/01/01"
            hub.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmStage580 Then
            Dim s = CType(f, FrmStage580)
            If _Reopened Then
                ' The reopened draft: its service counters as shown, then Next on the details.
                Seen.Add(s.NumSanavat.Value & " " & s.NumMah.Value & " " & s.NumRoz.Value)
                _Reopened = False
                If s.cmbMostanad.SelectedIndex = -1 Then s.cmbMostanad.SelectedIndex = 0
                s.BtnNext.PerformClick()
                f.Close()
                Return
            End If
            If s.TbMain.SelectedTab Is s.TbpTwo AndAlso _EditDelete AndAlso Not _Deleted AndAlso s.grdInfoOne.RecordCount = 1 Then
                ' Delete on the service period just added.
                _Deleted = True
                s.grdInfoOne.Focus()
                Command(s, s.BtnDelete)
                Seen.Add("periods " & s.grdInfoOne.RecordCount)
                Return
            End If
            If s.TbMain.SelectedTab Is s.TbpOne AndAlso _EditDelete AndAlso Not _Edited AndAlso s.grdinfo.RecordCount = 1 Then
                ' Edit on the decree row just added.
                _Edited = True
                s.grdinfo.Focus()
                Command(s, s.BtnEdit)
                Return
            End If
            Dim grid = If(s.TbMain.SelectedTab Is s.TbpTwo, If(s.grdInfoOne.RecordCount = 0, s.grdInfoOne, s.GrdinfoThree), If(s.TbMain.SelectedTab Is s.TbpOne, s.grdinfo, Nothing))
            If s.TbMain.SelectedTab Is s.TbpInfo AndAlso s.cmbMostanad.SelectedIndex = -1 Then s.cmbMostanad.SelectedIndex = 0
            If grid IsNot Nothing AndAlso grid.RecordCount = 0 Then
                grid.Focus()
                Command(s, s.BtnNew)
            ElseIf grid IsNot Nothing OrElse s.TbMain.SelectedTab Is s.TbpInfo Then
                s.BtnNext.PerformClick()
            End If
        ElseIf TypeOf f Is FrmInsert580One Then
            Dim d = CType(f, FrmInsert580One)
            d.CmbSharhe.Text = "رسمی"
            d.TxtStartDate.Text = "1375/04/11"
            d.TxtEndDate.Text = "1403/01/01"
            d.Btnok.PerformClick()
        ElseIf TypeOf f Is FrmInsert580TwoThree Then
            Dim d = CType(f, FrmInsert580TwoThree)
            d.CmbSharhe.SelectedValue = CInt(ClsGlobal._Type_Savabegh_Three._MorakhasiBedonHoghogh)
            d.TxtStartDate.Text = "1380/01/01"
            d.TxtEndDate.Text = "1380/04/01"
            d.BtnOk.PerformClick()
        ElseIf TypeOf f Is FrmInsertHokm580 Then
            Dim d = CType(f, FrmInsertHokm580)
            If d._Form_State = ClsGlobal._state._Edit Then
                ' The decree opened by Edit: what it shows, then the form's management score 600.
                Seen.Add("edit " & d.TxtDtStart.Text & " " & d.TxtDtEnd.Text & " " & d.NumTabaghe_Hokm.Value & " " & d.NumEmtiazFogholadeModiriat.Value)
                d.NumEmtiazFogholadeModiriat.Value = 600
            Else
                d.cmbTypeHokm.SelectedIndex = d.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)))
                d.TxtDtStart.Text = "1402/01/01"
                d.TxtDtEnd.Text = "1402/12/29"
                d.CmbRaste_Hokm.SelectedValue = CInt(ClsGlobal._Rasteh.edari) : d.CmbRaste.SelectedValue = CInt(ClsGlobal._Rasteh.edari)
                d.NumTabaghe_Hokm.Value = _Class
                d.NumEmtiazFogholadeModiriat_Hokm.Value = 500
            End If
            d.Btnok.PerformClick()
        End If
    End Sub

    ' On each person's form the period just added is deleted with Delete (the grid is empty, the
    ' period is added again) and the decree row opened with Edit shows its dates, class and
    ' management score 500; the form's score changed to 600 is stored with the one decree, and
    ' its form total ((2400 + 200 per class above 1) × 1.5 + 600, at the execution year's
    ' coefficient) with it.
    <Fact>
    Public Sub EditAndDeleteOnTheStageGrids()
        _EditDelete = True
        For Each c In {"11111111", "22222222"}
            _Code = c
            _Class = If(c = "11111111", 4, 5)
            _Deleted = False
            _Edited = False
            TestEnv.ClickMain("BtnPishForms")
        Next
        Assert.Equal({"periods 0", "edit 1402/01/01 1402/12/29 4 500", "periods 0", "edit 1402/01/01 1402/12/29 5 500"}, Seen)
        Dim z = ClsGlobal.Calc_Zarib("1403", 0)
        For Each p In Prs
            Dim sum = ((2400 + 200 * (If(p = Prs(0), 4, 5) - 1)) * 1.5 + 600) * z
            Assert.Equal("1 600 " & sum, String.Join(" ", TestEnv.Rows("Select count(*),max(Tb21.Col95),max(Tb21.Col130) From Tb21 inner join Tb69 on Tb21.Col813=Tb69.Col744 Where Tb69.Col746=" & p).Rows(0).ItemArray.Select(Function(v) Convert.ToString(v))))
            Assert.Equal(1, CInt(TestEnv.Rows("Select count(*) From Tb23 inner join Tb69 on Tb23.Col817=Tb69.Col744 Where Tb69.Col746=" & p).Rows(0)(0)))
        Next
    End Sub

    ' Each person's draft, issued with 27 years 8 months 20 days of service, reopened from the hub
    ' shows them in its counters and keeps them stored after Next on the details.
    <Fact>
    Public Sub ReopenedDraftKeepsItsService()
        For Each c In {"11111111", "22222222"}
            _Code = c
            _Class = If(c = "11111111", 4, 5)
            TestEnv.ClickMain("BtnPishForms")
            _Reopened = True
            TestEnv.ClickMain("BtnPishForms")
        Next
        Assert.Equal({"27 8 20", "27 8 20"}, Seen)
        For Each p In Prs
            Assert.Equal("27 8 20", String.Join(" ", TestEnv.Rows("Select Col781,Col783,Col784 From Tb69 Where Col746=" & p).Rows(0).ItemArray.Select(Function(v) Convert.ToString(v))))
        Next
    End Sub
End Class
