''' <summary>
''' Gathers the licence-file settings that FrmLicenseKey then writes onto every row of its grid
''' (version, download addresses, dates, limits, direct download). An empty box means "leave this
''' setting as it is"; the direct-download choice is always written. The form only gathers values:
''' it makes no key and writes nothing itself.
''' </summary>
Public Class FrmUpdateLicenseKeyForAll

    ''' <summary>
    ''' Same rules as FrmInsertLicenseKey: a filled date holds 8 digits (yyyymmdd) and a filled
    ''' number field holds digits only. Every failing field is marked.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Me.Err.Clear()
        For Each _Date As Control In New Control() {TxtEndDateLicense, TxtDate_Max, TxtDate_Max_For_Edition}
            If _Date.Text.Trim <> String.Empty Then
                If _Date.Text.Length <> 8 Then
                    Me.Err.SetError(_Date, "مقدار باید دارای 8 کاراکتر باشد")
                    Valid = False
                ElseIf Not IsNumeric(_Date.Text) Then
                    Me.Err.SetError(_Date, "مقدار نامعتبر می باشد")
                    Valid = False
                End If
            End If
        Next
        For Each _Number As Control In New Control() {TxtMaxValue, TxtIS_Main, TxtRelation}
            If _Number.Text.Trim <> String.Empty AndAlso Not IsNumeric(_Number.Text.Trim) Then
                Me.Err.SetError(_Number, "مقدار نامعتبر می باشد")
                Valid = False
            End If
        Next
        Return Valid
    End Function

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
