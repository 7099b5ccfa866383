''' <summary>
''' Hosts a report viewer; _TypeForm, read at load, picks whether the viewer's toolbar or the form's
''' print and export strip is shown.
''' </summary>
Public Class FrmPrint
    ''' <summary>
    ''' Set this before the form loads, because changing it afterwards does not change the toolbars.
    ''' </summary>
    Public _TypeForm As _TypePrint = _TypePrint._None
    Public Sub _Inialize()

    End Sub
    Private Sub FrmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _TypeForm = _TypePrint._Export Then
            CrsViw.DisplayToolbar = False
        Else
            ' _None keeps only the viewer's built-in toolbar.
            TlsMain.Visible = False
        End If
    End Sub
    Private Sub TsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbPrint.Click
        CrsViw.PrintReport()
    End Sub
    Private Sub TsbOutputExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbOutputExcel.Click
        CrsViw.ExportReport()
    End Sub
    Public Enum _TypePrint
        _None
        _Export
    End Enum
End Class
