' Stand-in for Janus GridEX exporter (not the vendor's code): writes the grid's rows as an Excel 2003 XML sheet.
Imports System.ComponentModel
Imports System.Xml

Namespace Janus.Windows.GridEX.Export

    Public Class GridEXExporter
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property GridEX As Janus.Windows.GridEX.GridEX

        ''' <summary>Writes the visible columns (captions) and the rows shown, as their display text.</summary>
        Public Sub Export(stream As IO.Stream)
            Dim cols = GridEX.RootTable.Columns.List.FindAll(Function(c) c.Visible AndAlso Not c.Selector)
            Dim w = XmlWriter.Create(stream, New XmlWriterSettings With {.Indent = True, .CloseOutput = False})
            Const ss = "urn:schemas-microsoft-com:office:spreadsheet"
            w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
            w.WriteStartElement("Workbook", ss)
            w.WriteAttributeString("xmlns", "ss", Nothing, ss)
            w.WriteStartElement("Worksheet", ss)
            w.WriteAttributeString("Name", ss, "Sheet1")
            w.WriteStartElement("Table", ss)
            Dim cell = Sub(t As String)
                           w.WriteStartElement("Cell", ss)
                           w.WriteStartElement("Data", ss)
                           w.WriteAttributeString("Type", ss, "String")
                           w.WriteString(t)
                           w.WriteEndElement()
                           w.WriteEndElement()
                       End Sub
            w.WriteStartElement("Row", ss)
            For Each c In cols
                cell(c.Caption)
            Next
            w.WriteEndElement()
            For Each r In GridEX.GetRows()
                w.WriteStartElement("Row", ss)
                For Each c In cols
                    cell(r.Cells(c).Text)
                Next
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
            w.Flush()
        End Sub
    End Class

End Namespace
