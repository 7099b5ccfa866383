' Handles ribbon commands of the main window. The permission and user commands configure a form
' and show it as a maximized MDI child of this window. The insert, about and connect commands each
' create a new form and show it modally. Global values in ClsGlobal, read at click time, decide
' which permission form or personnel-insert form appears.
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub BtnPermission_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPermision.Click
        ' This is checked on every click, so changing ClsGlobal._CurrentMantaghe affects the next
        ' click. The two branches differ only in which form they configure.
        If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test Then
            FrmPermission_Beta.Text = "دسترسی های كاربران"
            FrmPermission_Beta.MdiParent = Me
            FrmPermission_Beta.WindowState = FormWindowState.Maximized
            FrmPermission_Beta.Show()
        Else
            FrmPermission.Text = "دسترسی های كاربران"
            FrmPermission.MdiParent = Me
            FrmPermission.WindowState = FormWindowState.Maximized
            FrmPermission.Show()
        End If
    End Sub

    Private Sub BtnUser_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnUser.Click
        ' This is set before Show, so the form opens in Modify mode.
        FrmUser._Type = FrmUser.ShowForm.Modify

        FrmUser.Text = "كاربران"
        FrmUser.MdiParent = Me
        FrmUser.WindowState = FormWindowState.Maximized
        FrmUser.Show()
    End Sub

    Private Sub BtnInsertInfo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnInsertInfo.Click

        ' Any other software value matches no Case, so no form opens.
        Select Case ClsGlobal._Current_Software

            Case ClsGlobal._Faraiand.Bazneshastegi, ClsGlobal._Faraiand.BedehiOKoaor
                Dim FrmInsertPrs As New FrmInsertPrsBazneshastegi

                FrmInsertPrs.WindowState = FormWindowState.Normal
                ' The state and the text are set before _intialize runs. The dialog is disposed
                ' after it closes because ShowDialog does not dispose a form on close.
                FrmInsertPrs._State = FrmInsertPrsBazneshastegi.State.Insert

                FrmInsertPrs.Text = "درج اطلاعات پرسنل جدید"
                FrmInsertPrs._intialize()

                FrmInsertPrs.ShowDialog()
                FrmInsertPrs.Dispose()

            Case ClsGlobal._Faraiand.HoghoghOMazaya

                Dim frminspr As New FrmInsertPrsJanus
                frminspr._Action = FrmInsertPrsJanus.Action.Insert
                frminspr.ShowDialog()
                frminspr.Dispose()

        End Select

    End Sub

    Private Sub BtnAbout_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnAbout.Click
        ' A new instance is created on each click and blocks this window until it is closed.
        Dim frmabout As New FrmAboutJanus
        frmabout.ShowDialog()
    End Sub

    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnConnect.Click
        Dim frmconnect As New frmConnectJanus
        frmconnect.ShowDialog()
    End Sub
End Class
