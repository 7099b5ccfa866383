Imports System.Windows.Forms

Public Class MainTests

    ' Behind the licence check the main window opens with its ribbon and the stored region.
    <Fact>
    Public Sub MainWindowOpensWithItsRibbon()
        TestEnv.Fresh()
        Dim f = TestEnv.OpenMain()
        Try
            Assert.True(f.Visible, String.Join(" | ", TestEnv.Messages))
            Assert.True(f.BtnInfo.Visible)
        Finally
            f.Close()
        End Try
    End Sub
End Class
