' Stand-in for Janus UI.CommandBars (not the vendor's code): commands shown as context-menu items; rebars are empty docked strips.
Imports System.ComponentModel
Imports Janus.Windows.UI

Namespace Janus.Windows.UI.CommandBars

    Public Class CommandEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A command. Menu copies carry the Key of a command of the manager: clicking a copy raises that command's
    ''' Click, and the manager's command also decides Visible / Enabled / Text of its copies.</summary>
    Public Class UICommand
        Public Event Click(sender As Object, e As CommandEventArgs)
        Public Property Key As String
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As InheritableBoolean = InheritableBoolean.True
        Public Property Enabled As InheritableBoolean = InheritableBoolean.True
        Public Property CommandType As CommandType
        Public ReadOnly Property Commands As New UICommandCollection

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, New CommandEventArgs())
        End Sub
    End Class

    Public Class UICommandCollection
        Friend ReadOnly List As New List(Of UICommand)
        Public Sub AddRange(commands As UICommand())
            List.AddRange(commands)
        End Sub
        Public Sub Clear()
            List.Clear()
        End Sub
    End Class

    Public Class UIContextMenuCollection
        Friend ReadOnly List As New List(Of UIContextMenu)
        Public Sub AddRange(menus As UIContextMenu())
            List.AddRange(menus)
        End Sub
    End Class

    Public Class UICommandManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Commands As New UICommandCollection
        Public ReadOnly Property ContextMenus As New UIContextMenuCollection
        Public ReadOnly Property EditContextMenu As New UIContextMenu
        Public Property TopRebar As UIRebar
        Public Property BottomRebar As UIRebar
        Public Property LeftRebar As UIRebar
        Public Property RightRebar As UIRebar
        Public Property ContainerControl As ContainerControl
        Public Property Id As Guid
        Public Property VisualStyle As VisualStyle

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetContextMenu(control As Control, menu As UIContextMenu)
            If menu Is Nothing Then
                control.ContextMenuStrip = Nothing
            Else
                If menu.CommandManager Is Nothing Then menu.CommandManager = Me
                control.ContextMenuStrip = menu.Strip
            End If
        End Sub

        Friend Function Master(c As UICommand) As UICommand
            Return Commands.List.Find(Function(m) m IsNot c AndAlso m.Key = c.Key AndAlso Not String.IsNullOrEmpty(c.Key))
        End Function

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIContextMenu
        Implements ISupportInitialize
        Friend ReadOnly Strip As New ContextMenuStrip
        Public Event Popup As EventHandler
        Public ReadOnly Property Commands As New UICommandCollection
        Public Property CommandManager As UICommandManager
        Public Property Key As String
        Public Property VisualStyle As VisualStyle

        Public Sub New()
            AddHandler Strip.Opening, AddressOf Opening
        End Sub

        Private Sub Opening(sender As Object, e As CancelEventArgs)
            RaiseEvent Popup(Me, EventArgs.Empty)
            Strip.Items.Clear()
            Fill(Strip.Items, Commands)
            e.Cancel = Strip.Items.Count = 0
        End Sub

        Private Sub Fill(items As ToolStripItemCollection, cmds As UICommandCollection)
            For Each c In cmds.List
                Dim m = If(CommandManager Is Nothing, Nothing, CommandManager.Master(c))
                If c.Visible = InheritableBoolean.False OrElse (m IsNot Nothing AndAlso m.Visible = InheritableBoolean.False) Then Continue For
                If c.CommandType = CommandType.Separator Then
                    If items.Count > 0 AndAlso Not TypeOf items(items.Count - 1) Is ToolStripSeparator Then items.Add(New ToolStripSeparator())
                    Continue For
                End If
                Dim text = If(String.IsNullOrEmpty(c.Text) AndAlso m IsNot Nothing, m.Text, c.Text)
                Dim it As New ToolStripMenuItem(text) With {.Name = c.Name}
                it.Enabled = c.Enabled <> InheritableBoolean.False AndAlso (m Is Nothing OrElse m.Enabled <> InheritableBoolean.False)
                Dim target = If(m, c)
                If c.CommandType = CommandType.Menu OrElse c.Commands.List.Count > 0 Then
                    Fill(it.DropDownItems, c.Commands)
                Else
                    AddHandler it.Click, Sub() target.RaiseClick()
                End If
                items.Add(it)
            Next
            If items.Count > 0 AndAlso TypeOf items(items.Count - 1) Is ToolStripSeparator Then items.RemoveAt(items.Count - 1)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A docked strip holding no bar (the program's commands live in context menus).</summary>
    Public Class UIRebar
        Inherits Control
        Implements ISupportInitialize
        Public Property CommandManager As UICommandManager
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
