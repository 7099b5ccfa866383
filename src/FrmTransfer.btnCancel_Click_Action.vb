' Closes the form on a cancel-button click and declares the nested Action enumeration.
Partial Public Class FrmTransfer
    Inherits System.Windows.Forms.Form

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Public Enum Action As Integer
        ''' <summary>
        ''' Zero is the default value, so an unassigned Action variable reads as None.
        ''' </summary>
        None = 0
        Insert = 1
        Edit = 2
    End Enum

End Class
