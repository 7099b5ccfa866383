Imports System.Windows.Forms

Public Class StartTests

    Private Shared Function LogIn(name As String, password As String) As FrmLog
        Dim f As New FrmLog
        f.Show()
        Application.DoEvents()
        f.TxtUserName.Text = name
        f.TxtPassword.Text = password
        f.BtnOk.PerformClick()
        Application.DoEvents()
        Return f
    End Function

    ' The start's log-in: a user of the users' table gets in; a wrong password is refused.
    <Fact>
    Public Sub LogInChecksTheUsersTable()
        TestEnv.Fresh()
        Dim u As New ClsTbUserData.InfoTable
        u._Namek = "ali"
        u._Pass = "Secret1"
        u._ID_Group = ClsGlobal._Current_Software
        Dim id = New ClsTbUserAccess()._Insert(u)
        Assert.True(id > 0)

        ClsGlobal._CurrentUser = -1
        Dim refused = LogIn("ali", "secret1")
        Assert.NotEqual(DialogResult.OK, refused.DialogResult)
        Assert.Equal(-1L, ClsGlobal._CurrentUser)
        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("رمز عبور اشتباه"))
        refused.Close()

        Dim f = LogIn("ali", "Secret1")
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.Equal(id, ClsGlobal._CurrentUser)
    End Sub
End Class
