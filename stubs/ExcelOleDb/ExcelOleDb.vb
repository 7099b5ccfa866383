' Stand-in for the Excel OLE DB providers (Microsoft.Jet.OLEDB.4.0 and the Access Database Engine,
' not the vendor's code) with "Extended Properties=Excel 8.0": only the members the program calls.
' The sheet is read through ExcelDataReader. As the providers do: the first row of the sheet gives
' the column names (an empty one is F1, F2, ... by position), the rows below are the data, a column
' whose values are all numbers (or all dates) is typed so and any other is text, and the one table
' is named by the "Table" mapping. Jet reads only the binary .xls format; a missing file or sheet
' throws with the provider's wording, which the callers match.
' In the global namespace OleDb, so that the program's "OleDb.OleDbConnection" binds here.
Imports System.Data.Common
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports ExcelDataReader

Namespace OleDb

    Public Class OleDbConnection
        Friend ReadOnly Provider As String
        Friend ReadOnly File As String

        Public Sub New(ByVal connectionString As String)
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Provider = CStr(b("Provider"))
            File = CStr(b("Data Source"))
        End Sub

        ' Nothing stays open: Fill opens the file and closes it again.
        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _Sheet As String
        Private ReadOnly _Connection As OleDbConnection
        Public ReadOnly Property TableMappings As New DataTableMappingCollection

        ' selectCommandText: "select * from [<sheet>$]".
        Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
            _Sheet = Regex.Match(selectCommandText, "\[(.*)\$\]").Groups(1).Value
            _Connection = connection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim name As String = If(TableMappings.Contains("Table"), TableMappings("Table").DataSetTable, "Table")
            Dim rows As New List(Of Object())
            Using s As New FileStream(_Connection.File, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim reader As IExcelDataReader
                Try
                    If _Connection.Provider.StartsWith("Microsoft.Jet", StringComparison.OrdinalIgnoreCase) Then
                        reader = ExcelReaderFactory.CreateBinaryReader(s)
                    Else
                        reader = ExcelReaderFactory.CreateReader(s)
                    End If
                Catch ex As Exceptions.HeaderException
                    Throw New InvalidOperationException("External table is not in the expected format.", ex)
                End Try
                Using reader
                    Do
                        If String.Equals(reader.Name, _Sheet, StringComparison.OrdinalIgnoreCase) Then
                            While reader.Read()
                                Dim r(reader.FieldCount - 1) As Object
                                For c As Integer = 0 To r.Length - 1
                                    r(c) = reader.GetValue(c)
                                Next
                                rows.Add(r)
                            End While
                            Exit Do
                        End If
                        If Not reader.NextResult() Then
                            Throw New InvalidOperationException("'" & _Sheet & "$' is not a valid name.  Make sure that it does not include invalid characters or punctuation and that it is not too long.")
                        End If
                    Loop
                End Using
            End Using

            Dim t As New DataTable(name)
            Dim width As Integer = If(rows.Count = 0, 0, rows.Max(Function(r) r.Length))
            For c As Integer = 0 To width - 1
                Dim values = rows.Skip(1).Select(Function(r) If(c < r.Length, r(c), Nothing)).Where(Function(v) v IsNot Nothing).ToList()
                Dim type As Type = GetType(String)
                If values.Count > 0 AndAlso values.All(Function(v) TypeOf v Is Double) Then type = GetType(Double)
                If values.Count > 0 AndAlso values.All(Function(v) TypeOf v Is DateTime) Then type = GetType(DateTime)
                Dim header As Object = If(c < rows(0).Length, rows(0)(c), Nothing)
                t.Columns.Add(If(header Is Nothing OrElse header.ToString() = "", "F" & (c + 1), header.ToString()), type)
            Next
            ' Rows with no value at all are left out.
            For Each r In rows.Skip(1).Where(Function(x) x.Any(Function(v) v IsNot Nothing))
                Dim row As DataRow = t.NewRow()
                For c As Integer = 0 To r.Length - 1
                    If r(c) IsNot Nothing Then row(c) = If(t.Columns(c).DataType Is GetType(String), r(c).ToString(), r(c))
                Next
                t.Rows.Add(row)
            Next
            dataSet.Tables.Add(t)
            Return t.Rows.Count
        End Function
    End Class

End Namespace
