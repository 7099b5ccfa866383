Partial Public Class FrmPrintHokm
    Inherits System.Windows.Forms.Form

#Region "Report Step"
    Private Sub FrmPrintHokm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call _Initialize()
        Call _loadData()
    End Sub
#End Region

    ''' <summary>
    ''' Values 1 to 4 select what to print; 5 and 6 mark deleting preliminary or valid decrees.
    ''' </summary>
    Public Enum _State As Integer
        PrintHokmPish = 1
        PrintHokmValid = 2
        PrintHokmVaghfe = 3
        PrintHokmAll = 4
        DeleteHokmPish = 5
        DeleteHokmValid = 6
    End Enum

End Class
