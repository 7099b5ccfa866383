Imports System.Windows.Forms

' Grids without a stored layout keep their columns readable.
Public Class GridWidthTests

    ' The person list that BtnEditInfo opens (about 60 columns) shows each person's code and name
    ' whole: their columns are at least as wide as the values shown; the grid scrolls sideways.
    <Fact>
    Public Sub PersonListShowsCodeAndNameWhole()
        TestEnv.Fresh()
        TestEnv.SignIn(33)
        TestEnv.TwoPersons()
        Dim narrow As New List(Of String), rows = 0, scrolls = False
        Dim tm As New Timer With {.Interval = 100}, t0 = Now
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of FrmSelectPrsJanus)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                Dim g = f.GrdInfo.Controls.OfType(Of DataGridView)().First(Function(d) d.ColumnHeadersVisible)
                                If g.RowCount < 2 AndAlso (Now - t0).TotalSeconds < 60 Then Return
                                tm.Stop()
                                For Each r As DataGridViewRow In g.Rows
                                    rows += 1
                                    For Each k In {ClsPrs._Code, ClsPrs._Name, ClsPrs._Family}
                                        Dim c = r.Cells(k), v = CStr(c.FormattedValue)
                                        If c.OwningColumn.Width < TextRenderer.MeasureText(v, c.InheritedStyle.Font).Width Then narrow.Add(k & " " & v & ": " & c.OwningColumn.Width)
                                    Next
                                Next
                                scrolls = g.Controls.OfType(Of HScrollBar)().Any(Function(s) s.Visible)
                                f.Close()
                            End Sub
        tm.Start()
        Try
            TestEnv.ClickMain("BtnEditInfo")
        Finally
            tm.Stop()
        End Try
        Assert.Equal(2, rows)
        Assert.True(narrow.Count = 0, String.Join(" | ", narrow))
        Assert.True(scrolls)
    End Sub
End Class
