' Stand-in for Janus UI.Tab (not the vendor's code): UITab on TabControl, UITabPage on TabPage; hidden pages leave the strip.
Imports System.ComponentModel

Namespace Janus.Windows.UI.Tab

    Public Class TabEventArgs
        Inherits EventArgs
    End Class

    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize
        Friend ReadOnly Pages As New List(Of UITabPage)
        Private ReadOnly _tabPages As UITabPageCollection
        Private _sync As Boolean, _init As Boolean, _showTabs As Boolean = True
        Public Event SelectedTabChanged(sender As Object, e As TabEventArgs)
        Public Property VisualStyle As TabVisualStyle
        Public Property TabDisplay As TabDisplay
        Public Property TextOrientation As TextOrientation
        Public Property PageBorder As PageBorder
        Public Property TabStripAlignment As TabStripAlignment
        Public Property TabStripOffset As Integer
        Public Property FirstTabOffset As Integer

        Public Sub New()
            _tabPages = New UITabPageCollection(Me)
        End Sub

        Public Shadows ReadOnly Property TabPages As UITabPageCollection
            Get
                Return _tabPages
            End Get
        End Property

        ''' <summary>False hides the tab strip (the pages are switched by code).</summary>
        Public Property ShowTabs As Boolean
            Get
                Return _showTabs
            End Get
            Set(v As Boolean)
                _showTabs = v
                If Not v Then
                    Appearance = TabAppearance.FlatButtons
                    ItemSize = New Size(0, 1)
                    SizeMode = TabSizeMode.Fixed
                End If
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, UITabPage)
            If p IsNot Nothing AndAlso Not Pages.Contains(p) Then
                Pages.Add(p)
                p.Owner = Me
            End If
        End Sub

        ''' <summary>Puts the pages whose TabVisible is True on the strip, in their order.</summary>
        Friend Sub SyncPages()
            Dim want = Pages.FindAll(Function(p) p.TabVisible)
            Dim have = MyBase.TabPages
            Dim same = have.Count = want.Count
            For i = 0 To want.Count - 1
                If Not same Then Exit For
                same = have(i) Is want(i)
            Next
            If same Then Return
            Dim sel = SelectedTab
            _sync = True
            Try
                SuspendLayout()
                have.Clear()
                For Each p In want
                    have.Add(p)
                Next
                If sel IsNot Nothing AndAlso want.Contains(CType(sel, UITabPage)) Then SelectedTab = sel
                ResumeLayout()
            Finally
                _sync = False
            End Try
            If SelectedTab IsNot sel AndAlso Not _init Then RaiseEvent SelectedTabChanged(Me, New TabEventArgs())
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _sync AndAlso Not _init Then RaiseEvent SelectedTabChanged(Me, New TabEventArgs())
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
            SyncPages()
            _init = False
        End Sub
    End Class

    Public Class UITabPageCollection
        Private ReadOnly _owner As UITab
        Friend Sub New(owner As UITab)
            _owner = owner
        End Sub
        Public Sub AddRange(pages As UITabPage())
            For Each p In pages
                If Not _owner.Pages.Contains(p) Then _owner.Pages.Add(p)
                p.Owner = _owner
            Next
            _owner.SyncPages()
        End Sub
    End Class

    ''' <summary>
    ''' As with Janus's pages, a page that holds the focus is what its form's ActiveControl gives (once a control
    ''' inside has the focus, the form's active control is set to the page) and the page's ActiveControl gives the
    ''' control inside. Windows Forms then starts its Leave walk at the page: the page raises Leave on the
    ''' controls inside that it passes over, and gives the focus back inside when it gets it.
    ''' </summary>
    Public Class UITabPage
        Inherits TabPage
        Friend Owner As UITab
        Private _tabVisible As Boolean = True
        Private _active As Control
        ' The control inside that has the focus and has not been left.
        Private _focused As Control
        Private Shared ReadOnly FormActive As Reflection.FieldInfo = If(GetType(ContainerControl).GetField("active_control", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance), GetType(ContainerControl).GetField("activeControl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance))
        Private Shared ReadOnly LeaveMethod As Reflection.MethodInfo = GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Public Property Key As String

        Public Property TabVisible As Boolean
            Get
                Return _tabVisible
            End Get
            Set(v As Boolean)
                If v = _tabVisible Then Return
                _tabVisible = v
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(v As Boolean)
                If v AndAlso Owner IsNot Nothing AndAlso _tabVisible Then Owner.SelectedTab = Me
            End Set
        End Property

        ''' <summary>The control inside the page that last had the focus (looking through plain containers).</summary>
        Public ReadOnly Property ActiveControl As Control
            Get
                Return _active
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Track(e.Control)
            Hook(e.Control)
        End Sub

        ' Every control inside, at any depth: its focus makes the page its form's active control.
        Private Sub Hook(c As Control)
            AddHandler c.GotFocus, Sub()
                                       _focused = c
                                       Dim f = TryCast(Parent?.GetContainerControl(), ContainerControl)
                                       If f IsNot Nothing AndAlso f.ActiveControl IsNot Nothing AndAlso Contains(f.ActiveControl) Then FormActive.SetValue(f, Me)
                                   End Sub
            AddHandler c.Leave, Sub() If _focused IsNot Nothing AndAlso (c Is _focused OrElse c.Contains(_focused)) Then _focused = Nothing
            ' Entering another control of the page: the one left behind gets its Leave.
            AddHandler c.Enter, Sub() If _focused IsNot Nothing AndAlso c IsNot _focused AndAlso Not c.Contains(_focused) Then LeaveTo(c)
            AddHandler c.ControlAdded, Sub(s, e) Hook(e.Control)
            For Each ch As Control In c.Controls
                Hook(ch)
            Next
        End Sub

        ' Raises Leave from the focused control up to the page, or up to the container of the control entered.
        Private Sub LeaveTo(entered As Control)
            Dim c = _focused
            _focused = Nothing
            While c IsNot Nothing AndAlso c IsNot Me AndAlso (entered Is Nothing OrElse Not c.Contains(entered))
                LeaveMethod.Invoke(c, {EventArgs.Empty})
                c = c.Parent
            End While
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _focused IsNot Nothing Then LeaveTo(Nothing)
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If _focused IsNot Nothing AndAlso _focused.CanFocus Then _focused.Focus()
        End Sub

        ' Tab moves among the controls of the page.
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If (keyData And Not Keys.Shift) = Keys.Tab AndAlso _focused IsNot Nothing AndAlso SelectNextControl(_focused, (keyData And Keys.Shift) = Keys.None, True, True, False) Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Private Sub Track(c As Control)
            AddHandler c.Enter, Sub() _active = c
            If TypeOf c Is Janus.Windows.EditControls.UIGroupBox OrElse c.GetType() Is GetType(Panel) OrElse c.GetType() Is GetType(GroupBox) Then
                AddHandler c.ControlAdded, Sub(s, e) Track(e.Control)
                For Each ch As Control In c.Controls
                    Track(ch)
                Next
            End If
        End Sub
    End Class

End Namespace
