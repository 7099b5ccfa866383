' Stand-in for Janus UI.Dock and UI.StatusBar (not the vendor's code): plain panels; a StatusStrip whose panels are labels.
Imports System.ComponentModel

Namespace Janus.Windows.UI.Dock

    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize
        Public Property AllowPanelDrag As Boolean
        Public Property AllowPanelDrop As Boolean
        Public Property ContainerControl As ContainerControl
        Public Property TabbedMdi As Boolean
        Public Property VisualStyle As PanelVisualStyle

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class

    ''' <summary>A panel that shows its inner container; Closed hides it.</summary>
    Public Class UIPanel
        Inherits Panel
        Implements ISupportInitialize
        Private _inner As UIPanelInnerContainer
        Public Property AutoHide As Boolean
        Public Property CloseButtonVisible As Janus.Windows.UI.InheritableBoolean
        Public Property TextAlignment As PanelTextAlignment

        Public Property Closed As Boolean
            Get
                Return Not Visible
            End Get
            Set(v As Boolean)
                Visible = Not v
            End Set
        End Property

        Public Property InnerContainer As UIPanelInnerContainer
            Get
                Return _inner
            End Get
            Set(v As UIPanelInnerContainer)
                If _inner IsNot Nothing Then Controls.Remove(_inner)
                _inner = v
                If v IsNot Nothing Then
                    v.Dock = DockStyle.Fill
                    Controls.Add(v)
                End If
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Janus.Windows.UI.StatusBar

    Public Class UIStatusBar
        Inherits StatusStrip
        Public ReadOnly Property Panels As UIStatusBarPanelCollection
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property PanelsBorderColor As Color
        Public Property UseCompatibleTextRendering As Boolean

        Public Sub New()
            Panels = New UIStatusBarPanelCollection(Me)
            SizingGrip = False
        End Sub
    End Class

    Public Class UIStatusBarPanelCollection
        Private ReadOnly _owner As UIStatusBar
        Friend Sub New(owner As UIStatusBar)
            _owner = owner
        End Sub

        ''' <summary>A panel by position or by Key.</summary>
        Default Public ReadOnly Property Item(index As Object) As UIStatusBarPanel
            Get
                If TypeOf index Is String Then
                    For Each p As ToolStripItem In _owner.Items
                        If TypeOf p Is UIStatusBarPanel AndAlso DirectCast(p, UIStatusBarPanel).Key = CStr(index) Then Return DirectCast(p, UIStatusBarPanel)
                    Next
                    Return Nothing
                End If
                Return DirectCast(_owner.Items(CInt(index)), UIStatusBarPanel)
            End Get
        End Property

        Public Sub AddRange(panels As UIStatusBarPanel())
            _owner.Items.AddRange(panels)
        End Sub
    End Class

    Public Class UIStatusBarPanel
        Inherits ToolStripStatusLabel
        Private _auto As StatusBarPanelAutoSize = StatusBarPanelAutoSize.None
        Public Property Key As String
        Public Property BorderColor As Color
        Public Property ProgressBarValue As Integer
        Public Property MinWidth As Integer

        Public Sub New()
            MyBase.AutoSize = False
            Width = 100
            BorderSides = ToolStripStatusLabelBorderSides.All
        End Sub

        Public Shadows Property AutoSize As StatusBarPanelAutoSize
            Get
                Return _auto
            End Get
            Set(v As StatusBarPanelAutoSize)
                _auto = v
                Spring = v = StatusBarPanelAutoSize.Spring
                MyBase.AutoSize = v = StatusBarPanelAutoSize.Contents
            End Set
        End Property

        Public Shadows Property Alignment As HorizontalAlignment
            Get
                Return If(TextAlign = ContentAlignment.MiddleRight, HorizontalAlignment.Right, If(TextAlign = ContentAlignment.MiddleCenter, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End Get
            Set(v As HorizontalAlignment)
                TextAlign = If(v = HorizontalAlignment.Right, ContentAlignment.MiddleRight, If(v = HorizontalAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            End Set
        End Property

        Public Property DrawBorder As Boolean
            Get
                Return BorderSides <> ToolStripStatusLabelBorderSides.None
            End Get
            Set(v As Boolean)
                BorderSides = If(v, ToolStripStatusLabelBorderSides.All, ToolStripStatusLabelBorderSides.None)
            End Set
        End Property
    End Class

End Namespace
