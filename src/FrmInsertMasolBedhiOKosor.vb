''' <summary>
''' Gathers one official who reviews or approves debt and deduction forms: role, name and post. The
''' callers (FrmMasolOkBedehiOKosor, FrmAllOption) call _Intialize, fill the fields for an edit, and
''' save through ClsTbMasolOkBedehiOKosorAccess after OK; the form itself writes nothing.
''' </summary>
Public Class FrmInsertMasolBedhiOKosor

    ''' <summary>
    ''' Fills the role list. Callers run this before they set CmbType.SelectedValue.
    ''' </summary>
    Public Sub _Intialize()
        Dim Dv As New DataView
        Dv.Table = New ClsDomain(ClsGlobal._Enum._TypeMasolBedhiOKosor, False)
        CmbType.DataSource = Dv
        CmbType.ValueMember = "Id_Domain"
        CmbType.DisplayMember = "Name_Domain"
        CmbType.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' The role and the name are required; every failing field is marked.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Err.Clear()
        If CmbType.SelectedIndex = -1 Or IsDBNull(CmbType.SelectedValue) Or IsNothing(CmbType.SelectedValue) Then
            Err.SetError(CmbType, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        If TxtName_Family.Text.Trim = String.Empty Then
            Err.SetError(TxtName_Family, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        Return Valid
    End Function

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
