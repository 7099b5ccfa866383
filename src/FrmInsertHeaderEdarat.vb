''' <summary>
''' Gathers a code, a name and two list selections in a dialog. _Initialize binds both combo boxes
''' to search results, and should run before the form is shown so the lists have items. Pressing OK
''' runs _Validation, and the form closes with DialogResult.OK only when every field is filled.
''' </summary>
Public Class FrmInsertHeaderEdarat

    ''' <summary>
    ''' Every check runs regardless of earlier failures, so all empty fields are marked at once;
    ''' clearing Err first removes marks left from an earlier attempt.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Err.Clear()
        If Me.TxtCodeEdarat.Text = String.Empty Then
            Err.SetError(Me.TxtCodeEdarat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        If Me.TxtNameEdarat.Text = String.Empty Then
            Err.SetError(Me.TxtNameEdarat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        ' With Or, all three tests are evaluated; no index, DBNull or Nothing each count as an
        ' empty selection.
        If Me.CmbMaghta.SelectedIndex = -1 Or IsDBNull(Me.CmbMaghta.SelectedValue) Or IsNothing(Me.CmbMaghta.SelectedValue) Then
            Err.SetError(Me.CmbMaghta, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        If Me.CmbMantaghe.SelectedIndex = -1 Or IsDBNull(Me.CmbMantaghe.SelectedValue) Or IsNothing(Me.CmbMantaghe.SelectedValue) Then
            Err.SetError(Me.CmbMantaghe, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If

        Return Valid
    End Function

    Public Sub _Initialize()
        Dim InfoTableMaghta As New ClsTbMaghtaData.InfoTable
        Dim CMaghtaAccess As New ClsTbMaghtaAccess

        ' ValueMember makes SelectedValue return the row's ID, while the list shows the name.
        CmbMaghta.DataSource = CMaghtaAccess._Search(InfoTableMaghta)
        CmbMaghta.DisplayMember = "NameMaghta"
        CmbMaghta.ValueMember = "ID_TbMaghta"

        Dim InfoTableMantaghe As New ClsTbMantagheData.InfoTable
        Dim CMantagheAccess As New ClsTbMantagheAccess

        CmbMantaghe.DataSource = CMantagheAccess._Search(InfoTableMantaghe, ClsGlobal._TypeDataBase.None, "")
        CmbMantaghe.DisplayMember = "CodeMantaghe"
        CmbMantaghe.ValueMember = "ID_TbMantaghe"
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' On failure the dialog stays open, showing the error marks.
        If _Validation() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub FrmInsertUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
