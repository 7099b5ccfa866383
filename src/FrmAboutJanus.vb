''' <summary>
''' The About box of the ribbon's BtnAbout: the program's name, version, copyright and description,
''' read from the assembly's own information.
''' </summary>
Public Class FrmAboutJanus

    Private Sub FrmAboutJanus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = "نگارش : " & My.Application.Info.Version.ToString
        LblCopyright.Text = My.Application.Info.Copyright
        TxtDescription.Text = My.Application.Info.Description
    End Sub

End Class
