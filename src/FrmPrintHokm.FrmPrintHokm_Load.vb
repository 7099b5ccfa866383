' When the form loads, its handler runs the form's initialization routine first, then its
' data-loading routine.
Partial Public Class FrmPrintHokm
    Inherits System.Windows.Forms.Form

#Region "Report Step"
    Private Sub FrmPrintHokm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call _Initialize()
        Call _loadData()
    End Sub
#End Region


End Class
