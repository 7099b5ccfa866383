' Stand-in for Janus EditControls (not the vendor's code): buttons, combos, check boxes, group boxes on Windows Forms bases.
Imports System.ComponentModel

Namespace Janus.Windows.EditControls

    Public Class UIButton
        Inherits Button
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property ButtonStyle As ButtonStyle
        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
        Public Property ImageSize As Size
        ' Janus's button clicks when hidden too (FrmShowConfigureData's Load starts its run so).
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property TextAlignment As TextAlignment
        Public Property TextVerticalAlignment As TextAlignment
        Public Property ShowFocusRectangle As Boolean
    End Class

    Public Class UIRadioButton
        Inherits RadioButton
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property TextAlignment As TextAlignment
    End Class

    Public Class UIProgressBar
        Inherits ProgressBar
        Public Event ValueChanged As EventHandler
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property ShowPercentage As Boolean
        Public Property StringAlignment As StringAlignment

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(v As Integer)
                If v = MyBase.Value Then Return
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>A panel with an optional frame and caption; it scrolls when AutoScroll is set.</summary>
    Public Class UIGroupBox
        Inherits Panel
        Implements ISupportInitialize
        Private _frame As FrameStyle = FrameStyle.Etched
        Public Property VisualStyle As Janus.Windows.UI.Dock.PanelVisualStyle
        Public Property BackgroundStyle As BackgroundStyle

        Public Property FrameStyle As FrameStyle
            Get
                Return _frame
            End Get
            Set(v As FrameStyle)
                _frame = v
                Invalidate()
            End Set
        End Property

        <Browsable(True)> Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(v As String)
                MyBase.Text = v
                Padding = New Padding(2, If(String.IsNullOrEmpty(v), 2, Font.Height + 2), 2, 2)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim top = If(Text = "", 0, Font.Height \ 2)
            If _frame <> FrameStyle.None AndAlso _frame <> FrameStyle.NoBorders Then
                ControlPaint.DrawBorder3D(e.Graphics, New Rectangle(0, top, Width, Height - top), Border3DStyle.Etched)
            End If
            If Text <> "" Then
                Dim sz = TextRenderer.MeasureText(Text, Font)
                Dim x = If(RightToLeft = RightToLeft.Yes, Width - sz.Width - 8, 8)
                Dim r As New Rectangle(x, 0, sz.Width, sz.Height)
                Using b As New SolidBrush(BackColor)
                    e.Graphics.FillRectangle(b, r)
                End Using
                TextRenderer.DrawText(e.Graphics, Text, Font, r, If(Enabled, ForeColor, SystemColors.GrayText))
            End If
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A ComboBox: bound (DataSource/DisplayMember/ValueMember) or filled through Items.Add(text, value).</summary>
    Public Class UIComboBox
        Inherits ComboBox
        Private ReadOnly _items As UIComboBoxItemCollection
        Private _last As Object, _raised As Boolean, _quiet As Boolean
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property [ReadOnly] As Boolean
        Public Property SelectInDataSource As Boolean
        Public Property HasImage As Boolean
        Public Property IncludeLiterals As Boolean

        Public Sub New()
            _items = New UIComboBoxItemCollection(Me)
        End Sub

        Public Shadows ReadOnly Property Items As UIComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        Friend ReadOnly Property BaseItems As ComboBox.ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Public Property ComboStyle As ComboStyle
            Get
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyle.DropDownList, ComboStyle.DropDown)
            End Get
            Set(v As ComboStyle)
                DropDownStyle = If(v = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Private Function ItemValue(i As Integer) As Object
            Dim it = MyBase.Items(i)
            If TypeOf it Is UIComboBoxItem Then Return DirectCast(it, UIComboBoxItem).Value
            If String.IsNullOrEmpty(ValueMember) Then Return If(TypeOf it Is DataRowView, Nothing, it)
            Return FilterItemOnProperty(it, ValueMember)
        End Function

        Private Shared Function Same(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return (a Is Nothing OrElse IsDBNull(a)) AndAlso (b Is Nothing OrElse IsDBNull(b))
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then Return CDec(a) = CDec(b)
            Return a.Equals(b) OrElse a.ToString() = b.ToString()
        End Function

        Public Shadows Property SelectedValue As Object
            Get
                If SelectedIndex < 0 OrElse SelectedIndex >= MyBase.Items.Count Then Return Nothing
                Return ItemValue(SelectedIndex)
            End Get
            Set(v As Object)
                Dim i = MyBase.Items.Count - 1
                While i >= 0 AndAlso Not Same(ItemValue(i), v)
                    i -= 1
                End While
                _quiet = True
                Try
                    SelectedIndex = i
                    If SelectedIndex <> i Then SelectedIndex = i
                Finally
                    _quiet = False
                End Try
                OnSelectedValueChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            OnSelectedValueChanged(e)
        End Sub

        Protected Overrides Sub OnSelectedValueChanged(e As EventArgs)
            Dim v = SelectedValue
            If _quiet OrElse (_raised AndAlso Same(v, _last)) Then Return
            _raised = True
            _last = v
            MyBase.OnSelectedValueChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If [ReadOnly] AndAlso e.KeyCode <> Keys.Tab Then e.Handled = True : e.SuppressKeyPress = True : Return
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If [ReadOnly] Then e.Handled = True : Return
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            If [ReadOnly] AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() DroppedDown = False))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            If [ReadOnly] Then
                If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
                Return
            End If
            MyBase.OnMouseWheel(e)
        End Sub
    End Class

    Public Class UIComboBoxItemCollection
        Private ReadOnly _owner As UIComboBox
        Friend Sub New(owner As UIComboBox)
            _owner = owner
        End Sub
        Public Sub Add(text As String, value As Object)
            _owner.BaseItems.Add(New UIComboBoxItem(text, value))
        End Sub
    End Class

    Friend Class UIComboBoxItem
        Friend ReadOnly Text As String, Value As Object
        Friend Sub New(t As String, v As Object)
            Text = t : Value = v
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
