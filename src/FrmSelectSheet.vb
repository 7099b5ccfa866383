''' <summary>
''' Dialog that closes with an OK result only after an item in CmbSelect is chosen.
''' </summary>
Public Class FrmSelectSheet

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnok.Click
        ' A SelectedIndex of -1 means no selection, so the click leaves the dialog open.
        If CmbSelect.SelectedIndex <> -1 Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
