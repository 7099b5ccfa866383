''' <summary>
''' Help window that opens the help page in the browser control on load; clicking a tree node shows
''' that node's Name in a message box.
''' </summary>
Public Class FrmHelp

    Private Sub FrmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load
        WbrMain.Navigate("https://help.example/help-jame")
        ' The tab strip and test tab share one condition, so both appear only when
        ' _CurrentMantaghe equals _Manategh._Test.
        TbMain.ShowTabs = (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test)
        TbpTest.TabVisible = (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test)
    End Sub
    Private Sub TrwMain_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TrwMain.NodeMouseClick
        MsgBox(e.Node.Name)
    End Sub

End Class
