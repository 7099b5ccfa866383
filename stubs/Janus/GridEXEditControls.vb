' Stand-in for Janus GridEX edit controls (not the vendor's code): text, numeric, up-down, masked and multi-column
' combo boxes on the Windows Forms TextBox, NumericUpDown and ComboBox. Visual settings are kept and ignored.
Imports System.ComponentModel
Imports System.Globalization

Namespace Janus.Windows.GridEX.EditControls

    Public Class EditBase
        Inherits TextBox

        Public Property VisualStyle As VisualStyle

        Public Property TextAlignment As TextAlignment
            Get
                Return If(TextAlign = HorizontalAlignment.Center, TextAlignment.Center, If(TextAlign = HorizontalAlignment.Right, TextAlignment.Far, TextAlignment.Near))
            End Get
            Set(value As TextAlignment)
                TextAlign = If(value = TextAlignment.Center, HorizontalAlignment.Center, If(value = TextAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left))
            End Set
        End Property
    End Class

    Public Class EditBox
        Inherits EditBase
        Public Property HasImage As Boolean
    End Class

    Public Class MaskedEditBox
        Inherits EditBase

        Private _mask As String
        ''' <summary>Kept; its length limits the text. The text is what the user types.</summary>
        Public Property Mask As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = value
                If Not String.IsNullOrEmpty(value) Then MaxLength = value.Length
            End Set
        End Property

        Public Property Numeric As Boolean
        Public Property IncludeLiterals As Boolean = True
        Public Property PromptChar As Char = "_"c
        Public Property UseCompatibleTextRendering As Boolean
    End Class

    ''' <summary>A number box: Value is typed by ValueType; empty or non-numeric text reads as 0.</summary>
    Public Class NumericEditBox
        Inherits EditBase

        Public Property DecimalDigits As Integer
        Public Property ValueType As NumericEditValueType = NumericEditValueType.Decimal
        Public Property EditMode As NumericEditMode
        Public Property FormatMask As NumericEditFormatMask
        Public Property ButtonEnabled As Boolean

        Private _last As Decimal

        Public Event ValueChanged As EventHandler

        Public Sub New()
            Text = "0"
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Dim d = Parse(Text)
            If d <> _last Then
                _last = d
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Public Property Value As Object
            Get
                Dim d = Parse(Text)
                Select Case ValueType
                    Case NumericEditValueType.Integer
                        Return CInt(Math.Round(d))
                    Case NumericEditValueType.Int64
                        Return CLng(Math.Round(d))
                    Case NumericEditValueType.Double
                        Return CDbl(d)
                End Select
                Return d
            End Get
            Set(value As Object)
                Dim d As Decimal = 0
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    If TypeOf value Is String Then d = Parse(CStr(value)) Else d = Convert.ToDecimal(value)
                End If
                If ValueType = NumericEditValueType.Integer OrElse ValueType = NumericEditValueType.Int64 OrElse DecimalDigits <= 0 Then
                    Text = Math.Round(d).ToString("0", CultureInfo.InvariantCulture)
                Else
                    Text = Math.Round(d, DecimalDigits).ToString("0." & New String("#"c, DecimalDigits), CultureInfo.InvariantCulture)
                End If
            End Set
        End Property

        Private Shared Function Parse(s As String) As Decimal
            If s Is Nothing Then Return 0
            Dim b As New Text.StringBuilder
            For Each ch In s
                If ch >= ChrW(&H6F0) AndAlso ch <= ChrW(&H6F9) Then ch = ChrW(AscW(ch) - &H6F0 + 48)
                If ch >= ChrW(&H660) AndAlso ch <= ChrW(&H669) Then ch = ChrW(AscW(ch) - &H660 + 48)
                If Char.IsDigit(ch) OrElse ch = "."c OrElse (ch = "-"c AndAlso b.Length = 0) Then b.Append(ch)
            Next
            Dim d As Decimal
            Decimal.TryParse(b.ToString(), NumberStyles.Number, CultureInfo.InvariantCulture, d)
            Return d
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            Value = Value
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>Integer up-down: Value, Minimum and Maximum are Integers; values outside the range are clamped.</summary>
    Public Class IntegerUpDown
        Inherits NumericUpDown

        Public Property VisualStyle As VisualStyle
        Public Property MaxLength As Integer

        Public Sub New()
            MyBase.Maximum = Integer.MaxValue
            ' Under Mono the text box runs on under the spin buttons, where right to left would put
            ' the value out of sight: the text box stays left to right, the value at its left.
            For Each c As Control In Controls
                If TypeOf c Is TextBox Then c.RightToLeft = RightToLeft.No
            Next
        End Sub

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(MyBase.Minimum, Math.Min(MyBase.Maximum, CDec(value)))
            End Set
        End Property

        Public Shadows Property Maximum As Integer
            Get
                Return CInt(MyBase.Maximum)
            End Get
            Set(value As Integer)
                MyBase.Maximum = value
            End Set
        End Property

        Public Shadows Property Minimum As Integer
            Get
                Return CInt(MyBase.Minimum)
            End Get
            Set(value As Integer)
                MyBase.Minimum = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim i As Integer
                MyBase.Text = value
                If Integer.TryParse(value, i) Then Me.Value = i
            End Set
        End Property
    End Class

    ''' <summary>A drop-down list bound by DataSource / DisplayMember / ValueMember; Value is the selected value.</summary>
    Public Class MultiColumnCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Property VisualStyle As VisualStyle
        Public Property DesignTimeLayout As GridEXLayout

        Public Event ValueChanged As EventHandler

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Property Value As Object
            Get
                Return SelectedValue
            End Get
            Set(value As Object)
                SelectedValue = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedValueChanged(e As EventArgs)
            MyBase.OnSelectedValueChanged(e)
            If DataSource Is Nothing OrElse Not String.IsNullOrEmpty(ValueMember) Then RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
