Imports System.Windows.Forms

' Input as a user gives it: the main window's ribbon commands within reach at
' its designed width; in Form 580's decree dialog (BtnPishForms → the hub → FrmStage580, New on
' its decree page → FrmInsertHokm580) a start date typed key by key, and the family and child
' scores brought to the year's step when the user enters their boxes.
Public Class InputTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Ticks As New Dictionary(Of Form, Integer)
    ' What the user does in each decree dialog the stage form opens; each ends with OK or closes.
    Private ReadOnly _Steps As New List(Of Action(Of FrmInsertHokm580))
    Private _Opened As Integer
    Private _Error As Exception
    Private _Code As String = "11111111"
    ' An exception an event of the forms throws, kept as the exception dialog shows it (without a
    ' handler Mono here calls Application.Exit and the stage form's dialog loop never returns).
    Private ReadOnly _OnError As Threading.ThreadExceptionEventHandler = Sub(s, e) _Error = e.Exception

    Public Sub New()
        TestEnv.RetirementClerk()
        AddHandler Application.ThreadException, _OnError
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
        RemoveHandler Application.ThreadException, _OnError
    End Sub

    ' At the main window's designed width (1150) every command of every ribbon tab lies inside
    ' the ribbon once its tab is selected, where the user sees and clicks it.
    <Fact>
    Public Sub EveryRibbonCommandLiesInsideTheRibbon()
        Dim f = TestEnv.OpenMain()
        Try
            f.Width = 1150
            Dim out As New List(Of String)
            For Each t In f.RbnMain.Tabs
                t.Selected = True
                Application.DoEvents()
                Dim room = f.RbnMain.RectangleToScreen(f.RbnMain.ClientRectangle)
                For Each ts In f.RbnMain.Controls.OfType(Of TabControl)().Single().SelectedTab.Controls.OfType(Of ToolStrip)()
                    out.AddRange(ts.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available AndAlso i.Name <> "" AndAlso Not room.Contains(ts.RectangleToScreen(i.Bounds))).Select(Function(i) i.Name))
                Next
            Next
            Assert.Empty(out)
        Finally
            f.Close()
        End Try
    End Sub

    ' The hub gets Form 580, the person and the date; the stage form goes Next up to its decree
    ' page (with a service period) and opens a decree dialog by New for each step, then is
    ' closed; each decree dialog is worked by its step.
    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        Dim f = TestEnv.TopModal()
        If f Is Nothing Then Return
        Dim n As Integer = 0
        _Ticks.TryGetValue(f, n)
        _Ticks(f) = n + 1
        Try
            If TypeOf f Is FrmInsertBazneshastegi Then
                Dim hub = CType(f, FrmInsertBazneshastegi)
                If n = 0 Then
                    hub.CmbTypeHokm.SelectedValue = CInt(ClsGlobal._AllTypeHokm._Bazneshastegi)
                    hub.TxtCode.Text = _Code
                    hub.txtDtEjra.Text = "1403/07/01"
                    hub.BeginInvoke(New Action(AddressOf hub.BtnOk.PerformClick))
                ElseIf n = 100 Then
                    hub.Close()
                End If
            ElseIf TypeOf f Is FrmStage580 Then
                Dim st = CType(f, FrmStage580)
                If n Mod 5 <> 0 OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                If _Opened = 0 AndAlso st.TbMain.SelectedTab IsNot st.TbpOne AndAlso n < 300 Then
                    If st.TbMain.SelectedTab Is st.TbpTwo AndAlso st.grdInfoOne.RecordCount = 0 Then
                        Call New ClsTbOneAccess()._Insert(New ClsTbOne.InfoTable With {._Id_TbPrs = st._Nserial, ._ID_TbH580 = st._Nserial_TbH580, ._Sharhe = "رسمی",
                            ._StartDate = "1370/01/01", ._EndDate = "1403/06/31", ._Years = 33, ._Month = 6, ._Days = 0, ._Type_For_Form_TbOne = CInt(st._Var_Type_For_Form)}, ClsGlobal._TypeDataBase.None, "")
                        st.LoadData(1, True)
                    End If
                    st.BeginInvoke(New Action(AddressOf st.BtnNext.PerformClick))
                ElseIf _Opened < _Steps.Count AndAlso st.grdinfo.RecordCount = _Opened AndAlso n < 600 Then
                    st.BeginInvoke(New Action(Sub() st.BtnNew.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(st.BtnNew, Nothing)))
                ElseIf n Mod 20 = 0 Then
                    st.BeginInvoke(New Action(AddressOf st.Close))
                End If
            ElseIf TypeOf f Is FrmInsertHokm580 Then
                Dim h = CType(f, FrmInsertHokm580)
                If n = 0 Then
                    Dim a = _Steps(_Opened)
                    _Opened += 1
                    h.BeginInvoke(New Action(Sub()
                                                 Try
                                                     a(h)
                                                 Catch ex As Exception
                                                     _Error = ex
                                                     h.Close()
                                                 End Try
                                             End Sub))
                ElseIf n Mod 50 = 0 Then
                    h.BeginInvoke(New Action(AddressOf h.Close))
                End If
            ElseIf n Mod 20 = 1 Then
                f.BeginInvoke(New Action(AddressOf f.Close))
            End If
        Catch ex As Exception
            _Error = ex
        End Try
    End Sub

    Private Sub Issue()
        TestEnv.ClickMain("BtnPishForms")
        Assert.True(_Error Is Nothing, If(_Error Is Nothing, "", _Error.ToString()))
        Assert.True(_Opened = _Steps.Count, "decree dialogs opened: " & _Opened & " | " & String.Join(" | ", TestEnv.Messages))
    End Sub

    ' A decree of class 5 is stored; in the next decree's dialog the user types its start date
    ' key by key: while it is partly typed nothing happens, and once complete the dialog takes
    ' the decree before it (type and class).
    <Fact>
    Public Sub StartDateTypedKeyByKeyFillsTheDecree()
        Dim typed As String = Nothing, seen As Object() = Nothing
        _Steps.Add(Sub(h)
                       h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = "1")
                       h.TxtDtStart.Text = "1402/01/01"
                       h.TxtDtEnd.Text = "1402/12/29"
                       h.NumTabaghe_Hokm.Value = 5
                       h.Btnok.PerformClick()
                   End Sub)
        _Steps.Add(Sub(h)
                       ' Each key as the box takes it from the keyboard (WM_CHAR), from its start:
                       ' the 1 of the mask stands there, so the user types 4030101.
                       h.TxtDtStart.Focus()
                       h.TxtDtStart.SelectionStart = 0
                       Try
                           For Each k In "4030101"
                               GetType(MaskedTextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(h.TxtDtStart, {Message.Create(h.TxtDtStart.Handle, &H102, New IntPtr(AscW(k)), IntPtr.Zero)})
                           Next
                       Catch ex As Exception
                           ' A key that throws leaves the box half set, so that the dialog
                           ' can't close: a whole date lets it close, the test tells the error.
                           _Error = ex
                           h.TxtDtStart.Text = "1403/01/01"
                       End Try
                       typed = h.TxtDtStart.Text
                       seen = {Convert.ToString(h.cmbTypeHokm.SelectedValue), h.NumTabaghe_Hokm.Value}
                       h.Close()
                   End Sub)
        Issue()
        Assert.Equal("1403/01/01", typed)
        Assert.Equal(New Object() {"1", 5D}, seen)
    End Sub

    ' On a person's first decree, of 1403 (no management score, no post), the user types a family
    ' score of 2000 and a child score of 500: the boxes hold the year's maxima from the start date,
    ' and on entering each box again they are brought to the year's step (2900, and 1780 a child).
    <Fact>
    Public Sub FamilyAndChildScoresTakeTheYearsStep()
        Dim seen As New List(Of Decimal)
        ' The user enters the box, selects its 0 and types each key (WM_CHAR, as from the keyboard).
        Dim type = Sub(n As NumericUpDown, keys As String)
                       n.Focus()
                       Dim t = n.Controls.OfType(Of TextBox)().Single()
                       t.SelectAll()
                       For Each k In keys
                           GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {Message.Create(t.Handle, &H102, New IntPtr(AscW(k)), IntPtr.Zero)})
                       Next
                   End Sub
        _Steps.Add(Sub(h)
                       h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = "1")
                       h.TxtDtStart.Text = "1403/01/01"
                       h.TxtDtEnd.Text = "1403/06/31"
                       h.NumTabaghe_Hokm.Value = 5
                       type(h.NumEmtiazAeleMandi_Hokm, "2000")
                       type(h.NumEmtiazOlad_Hokm, "500")
                       h.NumEmtiazAeleMandi_Hokm.Focus()
                       h.NumEmtiazOlad_Hokm.Focus()
                       h.TxtDtEnd.Focus()
                       seen.AddRange({h.NumEmtiazAeleMandi_Hokm.Value, h.NumEmtiazOlad_Hokm.Value})
                       h.Close()
                   End Sub)
        For Each c In {"11111111", "22222222"}
            _Code = c
            _Opened = 0
            Issue()
        Next
        Assert.Equal({2900D, 1780D, 2900D, 1780D}, seen)
    End Sub

    ' A decree of class 5 is stored as an absence (Ghebat: its amounts cleared, its scores kept);
    ' in the next decree's dialog the start date, once set, takes that decree: its type, class,
    ' job score and (no amount, no score) holder's score.
    <Fact>
    Public Sub StartDateAfterAnAbsenceFillsTheDecree()
        Dim seen As Object() = Nothing, score As Decimal
        _Steps.Add(Sub(h)
                       h.TxtDtStart.Text = "1402/01/01"
                       h.TxtDtEnd.Text = "1402/12/29"
                       h.NumTabaghe_Hokm.Value = 5
                       h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat)))
                       score = h.NumEmtiazShoghl_Hokm.Value
                       h.Btnok.PerformClick()
                   End Sub)
        _Steps.Add(Sub(h)
                       h.TxtDtStart.Text = "1403/01/01"
                       seen = {Convert.ToString(h.cmbTypeHokm.SelectedValue), h.NumTabaghe_Hokm.Value, h.NumEmtiazShoghl_Hokm.Value, h.NumEmtiazShaghel_Hokm.Value}
                       h.Close()
                   End Sub)
        Issue()
        Assert.NotEqual(0D, score)
        Assert.Equal(New Object() {CStr(CInt(ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat)), 5D, score, 0D}, seen)
    End Sub

    ' The personnel code box of the personnel form (BtnInsertInfo) takes digits and backspace,
    ' with which the user corrects a mistyped digit, and refuses a letter.
    <Fact>
    Public Sub PersonnelCodeTakesBackspace()
        Using f As New FrmInsertPrsBazneshastegi
            Dim press = Function(c As Char)
                            Dim e As New KeyPressEventArgs(c)
                            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TxtCode, {e})
                            Return e.Handled
                        End Function
            Assert.Equal({False, True, False}, {"5"c, "x"c, ControlChars.Back}.Select(press))
        End Using
    End Sub

    ' The dialog refuses the 31st of Mehr (months 7 to 12 have 30 days at most) and takes its 30th.
    <Fact>
    Public Sub StartDateOfMehrHasThirtyDays()
        Dim seen As ClsGlobal.ValidationResult() = Nothing
        _Steps.Add(Sub(h)
                       h.TxtDtStart.Text = "1403/07/31"
                       Dim bad = h.Validate_Date(h.TxtDtStart)
                       h.TxtDtStart.Text = "1403/07/30"
                       seen = {bad, h.Validate_Date(h.TxtDtStart)}
                       h.Close()
                   End Sub)
        Issue()
        Assert.Equal({ClsGlobal.ValidationResult.InVaild, ClsGlobal.ValidationResult.Valid}, seen)
    End Sub

    ' On a 1403 decree a child score of 4000, above two children's 3560, is brought to the upper
    ' step when the user enters its box: 3560 + 2314 = 5874.
    <Fact>
    Public Sub ChildScoreAboveTwoStepsTakesTheUpperStep()
        Dim seen As Decimal
        _Steps.Add(Sub(h)
                       h.cmbTypeHokm.SelectedIndex = h.cmbTypeHokm.Items.Cast(Of DataRowView).ToList().FindIndex(Function(r) CStr(r("Id_Domain")) = "1")
                       h.TxtDtStart.Text = "1403/01/01"
                       h.TxtDtEnd.Text = "1403/06/31"
                       h.NumEmtiazOlad_Hokm.Value = 4000
                       h.NumEmtiazOlad_Hokm.Focus()
                       h.TxtDtEnd.Focus()
                       seen = h.NumEmtiazOlad_Hokm.Value
                       h.Close()
                   End Sub)
        Issue()
        Assert.Equal(5874D, seen)
    End Sub
End Class
