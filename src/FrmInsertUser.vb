''' <summary>
''' Gathers one user's log-in name, password, name, post and software (ID_Group) for FrmUser, which
''' fills the fields before showing the dialog and saves through ClsTbUserAccess after OK. The form
''' itself writes nothing.
''' </summary>
Public Class FrmInsertUser

    ''' <summary>
    ''' The software list is filled here, before any caller sets CmbTypeUser.SelectedValue, and a new
    ''' user starts in the current software, the one FrmUser lists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Dim Dv As New DataView
        Dv.Table = New ClsDomain(ClsGlobal._Enum._Faraiand, False)
        CmbTypeUser.DataSource = Dv
        CmbTypeUser.ValueMember = "Id_Domain"
        CmbTypeUser.DisplayMember = "Name_Domain"
        CmbTypeUser.SelectedValue = CInt(ClsGlobal._Current_Software)
    End Sub

    ''' <summary>
    ''' True only when the log-in name, both passwords and the software are given and the two
    ''' passwords match; every failing field is marked.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Err.Clear()
        If TxtNamek.Text.Trim = String.Empty Then
            Err.SetError(TxtNamek, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        If TxtPass.Text = String.Empty Then
            Err.SetError(TxtPass, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        ElseIf TxtPass.Text <> TxtPassRepeat.Text Then
            Err.SetError(TxtPassRepeat, "رمز عبور و تكرار آن یكسان نمی باشد")
            Valid = False
        End If
        If CmbTypeUser.SelectedIndex = -1 Or IsDBNull(CmbTypeUser.SelectedValue) Or IsNothing(CmbTypeUser.SelectedValue) Then
            Err.SetError(CmbTypeUser, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Valid = False
        End If
        Return Valid
    End Function

    ''' <summary>
    ''' FrmUser opens the form with read-only fields to confirm a deletion; OK then only confirms.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If TxtNamek.ReadOnly OrElse _Validation() = True Then
            TxtNamek.Text = TxtNamek.Text.Trim
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub FrmInsertUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TxtNamek.ReadOnly Then
            CmbTypeUser.ReadOnly = True
            BtnOk.Text = "حذف"
        End If
    End Sub

End Class
