''' <summary>
''' The "contact us" box of the ribbon's BtnConnect: the maker's name from the assembly's own
''' information and the support hours the program gives in its other messages.
''' </summary>
Public Class frmConnectJanus

    Private Sub frmConnectJanus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblCompany.Text = My.Application.Info.CompanyName
        TxtConnect.Text = "زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & ControlChars.CrLf & _
                          " ساعت تماس از 9 تا 16"
    End Sub

End Class
