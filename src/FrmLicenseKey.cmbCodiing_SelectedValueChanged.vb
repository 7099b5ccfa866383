' Whenever the cmbCodiing selection changes, stores the selected value in _Default_Type_Descrypt,
' converted to ClsGlobal._Type_Descrypt.
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    Private Sub cmbCodiing_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCodiing.SelectedValueChanged
        ' A null selection leaves the previously stored value unchanged.
        If Not IsNothing(cmbCodiing.SelectedValue) Then
            _Default_Type_Descrypt = CType(cmbCodiing.SelectedValue, ClsGlobal._Type_Descrypt)
        End If
    End Sub
End Class
