' Stand-in for the Crystal Reports viewer (not the vendor's code): shows the report's parameters and rows as plain text; prints and exports that text.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _Text As New TextBox() With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .BackColor = Color.White, .Font = New Font(FontFamily.GenericMonospace, 9.0!)}
        Private ReadOnly _Bar As New ToolStrip()
        Private ReadOnly _BtnExport As New ToolStripButton("خروجی")
        Private _Source As Object
        Private _Lines() As String
        Private _Line As Integer

        Public Sub New()
            _Bar.Items.Add(New ToolStripButton("چاپ", Nothing, Sub() PrintReport()))
            AddHandler _BtnExport.Click, Sub() ExportReport()
            _Bar.Items.Add(_BtnExport)
            AddHandler _Text.GotFocus, Sub() _Text.Select(0, 0)
            Controls.Add(_Text)
            Controls.Add(_Bar)
        End Sub

        ''' <summary>A ReportDocument (or ICachedReport); setting it shows the report's text.</summary>
        Public Property ReportSource() As Object
            Get
                Return _Source
            End Get
            Set(ByVal value As Object)
                _Source = value
                If TypeOf value Is CrystalDecisions.ReportSource.ICachedReport Then value = CType(value, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
                If TypeOf value Is ReportDocument Then
                    _Text.Text = CType(value, ReportDocument).ToText().Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
                Else
                    _Text.Text = Convert.ToString(value)
                End If
            End Set
        End Property

        Public Property DisplayToolbar() As Boolean
            Get
                Return _Bar.Visible
            End Get
            Set(ByVal value As Boolean)
                _Bar.Visible = value
            End Set
        End Property

        Public Property ShowExportButton() As Boolean
            Get
                Return _BtnExport.Visible
            End Get
            Set(ByVal value As Boolean)
                _BtnExport.Visible = value
            End Set
        End Property

        ' Kept and ignored.
        Public Property ActiveViewIndex() As Integer
        Public Property DisplayGroupTree() As Boolean
        Public Property EnableDrillDown() As Boolean
        Public Property EnableToolTips() As Boolean
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""
        Public Property ShowCloseButton() As Boolean
        Public Property ShowGotoPageButton() As Boolean
        Public Property ShowGroupTreeButton() As Boolean
        Public Property ShowRefreshButton() As Boolean
        Public Property ShowTextSearchButton() As Boolean

        ''' <summary>Prints the shown text line by line on the printer the user picks.</summary>
        Public Sub PrintReport()
            Try
                Using doc As New PrintDocument(), dlg As New PrintDialog() With {.Document = doc, .UseEXDialog = True}
                    If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                    _Lines = _Text.Lines
                    _Line = 0
                    AddHandler doc.PrintPage, AddressOf PrintPage
                    doc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim fmt As New StringFormat()
            If RightToLeft = RightToLeft.Yes Then fmt.FormatFlags = StringFormatFlags.DirectionRightToLeft
            Dim y As Single = e.MarginBounds.Top
            Dim h As Single = Font.GetHeight(e.Graphics)
            While _Line < _Lines.Length AndAlso y + h <= e.MarginBounds.Bottom
                e.Graphics.DrawString(_Lines(_Line), Font, Brushes.Black, New RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, h), fmt)
                y += h
                _Line += 1
            End While
            e.HasMorePages = _Line < _Lines.Length
        End Sub

        ''' <summary>Writes the shown text to a file the user picks.</summary>
        Public Sub ExportReport()
            Using dlg As New SaveFileDialog() With {.Filter = "Text (*.txt)|*.txt|All (*.*)|*.*", .DefaultExt = "txt"}
                If dlg.ShowDialog(Me) = DialogResult.OK Then IO.File.WriteAllText(dlg.FileName, _Text.Text, System.Text.Encoding.UTF8)
            End Using
        End Sub
    End Class

End Namespace
