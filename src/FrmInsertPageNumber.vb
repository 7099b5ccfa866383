''' <summary>
''' Dialog whose OK and Cancel buttons store the user's choice in DialogResult, then close the form
''' for the caller.
''' </summary>
Public Class FrmInsertPageNumber


    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Set before Close so the caller reads OK.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
