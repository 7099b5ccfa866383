Namespace My

    Partial Friend Class MyApplication

        ' The start: this machine's name, the region's database, the log-in against the users'
        ' table, then the licence check. The main window opens only when both passed (_objLoad).
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ClsGlobal._MyComputerName = My.Computer.Name
            ClsDataBase._GetCurrent_DataBase()
            If New FrmLog().ShowDialog() <> DialogResult.OK Then
                e.Cancel = True
                Exit Sub
            End If
            Dim _Frm_License As New FrmConnectLicense
            _Frm_License._IS_Called = True
            _Frm_License._Offline_Checked = True
            If _Frm_License.ShowDialog() <> DialogResult.OK Then
                MsgBox("مجوز معتبری برای اجرای نرم افزار یافت نشد", MsgBoxStyle.Critical, "هشدار")
                e.Cancel = True
                Exit Sub
            End If
            Global.misarel.FrmMain._objLoad = True
        End Sub
    End Class
End Namespace
