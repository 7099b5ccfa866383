' Stand-in for Janus Ribbon (not the vendor's code): each ribbon tab is a tab page holding a tool strip of its groups and
' commands; drop-down commands open menus. Visible / Enabled / Text / ImageIndex take effect; visual settings are ignored.
Imports System.ComponentModel
Imports Janus.Windows.EditControls

Namespace Janus.Windows.Ribbon

    Public Class CommandEventArgs
        Inherits EventArgs
    End Class

    Public MustInherit Class CommandBase
        Friend Notify As Action(Of Boolean)
        Friend ReadOnly Items As New List(Of ToolStripItem)
        Friend Sub Changed(Optional structural As Boolean = False)
            If Notify IsNot Nothing Then Notify(structural)
        End Sub
    End Class

    ''' <summary>Every command kind derives from this one: FrmMain casts each command of a group to ButtonCommand.</summary>
    Public Class ButtonCommand
        Inherits CommandBase
        Private _text As String, _enabled As Boolean = True, _visible As Boolean = True, _image As Integer = -1
        Public Event Click(sender As Object, e As CommandEventArgs)
        Public Property Key As String
        Public Property Name As String
        Public Property SupertipSettingsData As String
        Public Property SizeStyle As CommandSizeStyle
        Public Property Style As CommandStyle
        Public Property Description As String
        Public Property KeyTip As String

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(v As String)
                _text = v
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(v As Boolean)
                _enabled = v
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v
                Changed()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _image
            End Get
            Set(v As Integer)
                _image = v
                Changed()
            End Set
        End Property

        Friend Sub DoClick()
            If _enabled Then RaiseEvent Click(Me, New CommandEventArgs())
        End Sub
    End Class

    Public Class DropDownCommand
        Inherits ButtonCommand
        Public ReadOnly Property Commands As New CommandCollection(Me)
    End Class

    Public Class LabelCommand
        Inherits ButtonCommand
    End Class

    Public Class TextBoxCommand
        Inherits ButtonCommand
        Public ReadOnly Property TextBox As New TextBox With {.Width = 100}
    End Class

    Public Class CheckBoxCommand
        Inherits ButtonCommand
        Public Event CheckedChanged(sender As Object, e As CommandEventArgs)
        Public ReadOnly Property CheckBox As New UICheckBox
        Public Property CheckOnClick As Boolean
        Public Property ControlWidth As Integer

        Public Sub New()
            ' Raised once the command sits on a built ribbon (not while the designer code sets it up).
            AddHandler CheckBox.CheckedChanged, Sub()
                                                    If Notify IsNot Nothing Then RaiseEvent CheckedChanged(Me, New CommandEventArgs())
                                                End Sub
        End Sub

        Public Property Checked As Boolean
            Get
                Return CheckBox.Checked
            End Get
            Set(v As Boolean)
                CheckBox.Checked = v
            End Set
        End Property
    End Class

    Public Class CommandCollection
        Friend ReadOnly List As New List(Of CommandBase)
        Private ReadOnly _owner As CommandBase
        Friend Sub New(owner As CommandBase)
            _owner = owner
        End Sub
        Public Sub AddRange(commands As CommandBase())
            List.AddRange(commands)
            If _owner IsNot Nothing Then _owner.Changed(True)
        End Sub
        Public Function GetEnumerator() As List(Of CommandBase).Enumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class SuperTipSettings
        Public Property ImageListProvider As Object
    End Class

    Public Class RibbonGroup
        Inherits CommandBase
        Private _enabled As Boolean = True, _visible As Boolean = True, _text As String
        Friend Label As ToolStripLabel, Separator As ToolStripSeparator
        Public ReadOnly Property Commands As CommandCollection
        Public ReadOnly Property DialogButtonSuperTipSettings As New SuperTipSettings
        Public Property Key As String
        Public Property Name As String
        Public Property SupertipSettingsData As String
        Public Property AllowAutoSizeItems As Boolean
        Public Property AllowAddToQuickAccessBar As Boolean

        Public Sub New()
            Commands = New CommandCollection(Me)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(v As String)
                _text = v
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(v As Boolean)
                _enabled = v
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v
                Changed()
            End Set
        End Property
    End Class

    Public Class RibbonGroupCollection
        Friend ReadOnly List As New List(Of RibbonGroup)
        Private ReadOnly _owner As RibbonTab
        Friend Sub New(owner As RibbonTab)
            _owner = owner
        End Sub
        Public Sub AddRange(groups As RibbonGroup())
            List.AddRange(groups)
            _owner.Changed(True)
        End Sub
        Public Function GetEnumerator() As List(Of RibbonGroup).Enumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class RibbonTab
        Inherits CommandBase
        Private _enabled As Boolean = True, _visible As Boolean = True, _text As String
        Friend Page As TabPage, Owner As Ribbon
        Public ReadOnly Property Groups As RibbonGroupCollection
        Public Property Key As String
        Public Property Name As String

        Public Sub New()
            Groups = New RibbonGroupCollection(Me)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(v As String)
                _text = v
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(v As Boolean)
                _enabled = v
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v
                Changed()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Page IsNot Nothing AndAlso Owner.Pages.SelectedTab Is Page
            End Get
            Set(v As Boolean)
                If v AndAlso Owner IsNot Nothing AndAlso Page IsNot Nothing AndAlso _visible Then Owner.Pages.SelectedTab = Page
            End Set
        End Property
    End Class

    Public Class RibbonTabCollection
        Friend ReadOnly List As New List(Of RibbonTab)
        Private ReadOnly _owner As Ribbon
        Friend Sub New(owner As Ribbon)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As RibbonTab
            Get
                Return List(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Sub AddRange(tabs As RibbonTab())
            List.AddRange(tabs)
            _owner.Changed(True)
        End Sub
        Public Function GetEnumerator() As List(Of RibbonTab).Enumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class SuperTipComponent
        Public Property AutoPopDelay As Integer
        Public Property InitialDelay As Integer
        Public Property Font As Font
        Public Property ImageList As ImageList
    End Class

    Public Class RibbonHelpButton
        Public Property Image As Image
        Public Property Key As String
    End Class

    ''' <summary>Builds tool strip items for commands and keeps them in step with the commands' settings.</summary>
    Friend Module RibbonItems
        Friend Sub AddItems(items As ToolStripItemCollection, c As ButtonCommand, top As Boolean)
            c.Items.Clear()
            Dim dd = TryCast(c, DropDownCommand)
            Dim it As ToolStripItem
            If TypeOf c Is TextBoxCommand OrElse TypeOf c Is CheckBoxCommand Then
                ' A check box is followed by the command's text; a text box follows it.
                Dim ctl As Control = If(TypeOf c Is TextBoxCommand, DirectCast(c, TextBoxCommand).TextBox, DirectCast(c, CheckBoxCommand).CheckBox)
                ctl.BackColor = If(TypeOf c Is TextBoxCommand, SystemColors.Window, Color.Transparent)
                Dim host As New ToolStripControlHost(ctl) With {.AutoSize = False, .Size = New Size(If(TypeOf c Is TextBoxCommand, 100, 20), 20)}
                it = New ToolStripLabel()
                If TypeOf c Is CheckBoxCommand Then c.Items.Add(host) Else c.Items.Add(it) : it = host
            ElseIf dd IsNot Nothing AndAlso dd.Commands.List.Count > 0 Then
                Dim m As ToolStripDropDownItem = If(top, CType(New ToolStripDropDownButton(), ToolStripDropDownItem), New ToolStripMenuItem())
                For Each s In dd.Commands.List
                    AddItems(m.DropDownItems, DirectCast(s, ButtonCommand), False)
                Next
                it = m
            Else
                If TypeOf c Is LabelCommand AndAlso top Then
                    it = New ToolStripLabel()
                ElseIf top Then
                    it = New ToolStripButton()
                Else
                    it = New ToolStripMenuItem()
                End If
                AddHandler it.Click, Sub() c.DoClick()
            End If
            it.Name = c.Name
            If top AndAlso c.SizeStyle = CommandSizeStyle.Large Then it.TextImageRelation = TextImageRelation.ImageAboveText
            c.Items.Add(it)
            For Each i In c.Items
                items.Add(i)
            Next
        End Sub

        Friend Sub Apply(c As ButtonCommand, visible As Boolean, enabled As Boolean, images As ImageList)
            For Each it In c.Items
                it.Visible = visible AndAlso c.Visible
                it.Enabled = enabled AndAlso c.Enabled
                If Not TypeOf it Is ToolStripControlHost Then
                    it.Text = c.Text
                    If images IsNot Nothing AndAlso c.ImageIndex >= 0 AndAlso c.ImageIndex < images.Images.Count Then it.Image = images.Images(c.ImageIndex)
                End If
            Next
            If TypeOf c Is DropDownCommand Then
                For Each s In DirectCast(c, DropDownCommand).Commands.List
                    s.Notify = c.Notify
                    Apply(DirectCast(s, ButtonCommand), True, True, images)
                Next
            End If
        End Sub
    End Module

    ''' <summary>The ribbon: a tab control docked at the top; each tab page holds one tool strip.</summary>
    Public Class Ribbon
        Inherits Control
        Implements ISupportInitialize
        Friend ReadOnly Pages As New TabControl With {.Dock = DockStyle.Fill}
        Private _built As Boolean, _init As Boolean, _height As Integer
        Public ReadOnly Property Tabs As RibbonTabCollection
        Public ReadOnly Property SuperTipComponent As New SuperTipComponent
        Public ReadOnly Property HelpButton As New RibbonHelpButton
        Public Property ImageList As ImageList
        Public Property AllowMinimize As Boolean
        Public Property BackstageMenuData As String
        Public Property ControlBoxDoubleClickAction As ControlBoxDoubleClickAction
        Public Property ControlBoxIcon As Icon
        Public Property ControlBoxMode As ControlBoxMode
        Public Property FirstTabOffset As Integer
        Public Property SettingsKey As String
        Public Property ShowCustomizeButton As Boolean
        Public Property ShowQuickCustomizeMenu As Boolean
        Public Property TitleBarFont As Font
        Public Property UseCompatibleTextRendering As Boolean
        Public Property VisualStyle As VisualStyle

        Public Sub New()
            Tabs = New RibbonTabCollection(Me)
            Dock = DockStyle.Top
            Height = 110
            Controls.Add(Pages)
            AddHandler Pages.SelectedIndexChanged, Sub() PerformLayout()
        End Sub

        ' The selected tab's commands flow into rows: where they need more rows than the designed
        ' height holds, the ribbon grows to show them all (never lower than designed).
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim p = Pages.SelectedTab
            If _height > 0 AndAlso p IsNot Nothing Then
                Dim need = p.Controls.OfType(Of ToolStrip)().Sum(Function(ts) ts.GetPreferredSize(New Size(Pages.DisplayRectangle.Width, 0)).Height)
                Height = Math.Max(_height, Height - Pages.DisplayRectangle.Height + need)
            End If
            MyBase.OnLayout(e)
        End Sub

        Friend Sub Changed(structural As Boolean)
            If _init Then Return
            If structural OrElse Not _built Then Build() Else ApplyState()
        End Sub

        Private Sub Build()
            _built = True
            Dim sel = Pages.SelectedTab
            Pages.TabPages.Clear()
            For Each t In Tabs.List
                t.Owner = Me
                t.Notify = AddressOf Changed
                If t.Page Is Nothing Then t.Page = New TabPage() With {.Name = t.Name}
                Dim ts As New ToolStrip With {.Dock = DockStyle.Top, .LayoutStyle = ToolStripLayoutStyle.Flow, .GripStyle = ToolStripGripStyle.Hidden, .ImageScalingSize = New Size(32, 32)}
                ts.Items.Clear()
                For Each ctl As Control In t.Page.Controls
                    If TypeOf ctl Is ToolStrip Then DirectCast(ctl, ToolStrip).Items.Clear()
                Next
                t.Page.Controls.Clear()
                For Each g In t.Groups.List
                    g.Notify = AddressOf Changed
                    g.Separator = New ToolStripSeparator()
                    g.Label = New ToolStripLabel() With {.ForeColor = SystemColors.GrayText}
                    If ts.Items.Count > 0 Then ts.Items.Add(g.Separator)
                    ts.Items.Add(g.Label)
                    For Each c In g.Commands.List
                        c.Notify = AddressOf Changed
                        AddItems(ts.Items, DirectCast(c, ButtonCommand), True)
                    Next
                Next
                t.Page.Controls.Add(ts)
            Next
            ApplyState()
            If sel IsNot Nothing AndAlso Pages.TabPages.Contains(sel) Then Pages.SelectedTab = sel
        End Sub

        Private Sub ApplyState()
            Dim want = Tabs.List.FindAll(Function(t) t.Visible)
            Dim same = want.Count = Pages.TabPages.Count
            For i = 0 To want.Count - 1
                If Not same Then Exit For
                same = Pages.TabPages(i) Is want(i).Page
            Next
            If Not same Then
                Dim sel = Pages.SelectedTab
                Pages.TabPages.Clear()
                For Each t In want
                    Pages.TabPages.Add(t.Page)
                Next
                If sel IsNot Nothing AndAlso Pages.TabPages.Contains(sel) Then Pages.SelectedTab = sel
            End If
            For Each t In Tabs.List
                t.Page.Text = t.Text
                t.Page.Enabled = t.Enabled
                For Each g In t.Groups.List
                    g.Label.Text = "[" & g.Text & "]"
                    g.Label.Visible = g.Visible
                    g.Separator.Visible = g.Visible
                    For Each c In g.Commands.List
                        Apply(DirectCast(c, ButtonCommand), g.Visible, g.Enabled, ImageList)
                    Next
                Next
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Not _built Then Build()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
            _height = Height
            Build()
        End Sub
    End Class

    ''' <summary>A context menu of ribbon commands, built when it opens.</summary>
    Public Class RibbonContextMenu
        Inherits Component
        Private ReadOnly _strip As New ContextMenuStrip
        Public ReadOnly Property Commands As New CommandCollection(Nothing)
        Public Property Name As String
        Public Property VisualStyle As VisualStyle

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
            AddHandler _strip.Opening, AddressOf Opening
        End Sub

        Private Sub Opening(sender As Object, e As CancelEventArgs)
            _strip.Items.Clear()
            For Each c In Commands.List
                Dim b = DirectCast(c, ButtonCommand)
                AddItems(_strip.Items, b, False)
                Apply(b, True, True, Nothing)
            Next
            e.Cancel = Not Commands.List.Exists(Function(c) DirectCast(c, ButtonCommand).Visible)
        End Sub

        Public Sub SetContextMenu(control As Control, show As Boolean)
            control.ContextMenuStrip = If(show, _strip, Nothing)
        End Sub
    End Class

    Public Class OfficeFormAdorner
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As Form
        Public Property VisualStyle As VisualStyle
        Public Property TitleBarFont As Font

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
