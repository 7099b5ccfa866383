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

    ' A list opened from the ribbon (BtnUser, as the administrator) shows inside the main window:
    ' the MDI client fills the space under the ribbon and the maximized child lies inside it.
    <Fact>
    Public Sub RibbonChildFormShowsInsideTheMainWindow()
        TestEnv.Fresh()
        ClsGlobal._CurrentUser = New ClsTbUserAccess()._Insert(New ClsTbUserData.InfoTable With {._Namek = "admin", ._Pass = "p", ._ID_Group = ClsGlobal._Current_Software})
        Dim f = TestEnv.OpenMain()
        Try
            TestEnv.Click(f, "BtnUser")
            Dim c = f.ActiveMdiChild
            Assert.True(c IsNot Nothing AndAlso c.Visible)
            Dim client = f.Controls.OfType(Of MdiClient)().Single()
            Assert.Same(client, c.Parent)
            Dim free = Drawing.Rectangle.FromLTRB(0, f.RbnMain.Bottom, f.ClientSize.Width, f.stbMain.Top)
            Assert.Equal(free, client.Bounds)
            ' A maximized child hides its borders outside the client; its own client area shows.
            Dim shown = c.RectangleToScreen(c.ClientRectangle), room = client.RectangleToScreen(client.ClientRectangle)
            Assert.True(room.Contains(shown) AndAlso shown.Width * 2 > room.Width AndAlso shown.Height * 2 > room.Height, shown.ToString() & " in " & room.ToString())
        Finally
            f.Close()
        End Try
    End Sub
End Class
