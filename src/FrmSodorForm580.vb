''' <summary>
''' A dialog that takes a person code, a Form580 type and an execution date, and closes with OK only
''' when all three pass their checks. On load, the type combo is bound to a domain list. Typing the
''' code runs a person search once it is 8 characters long, keeps the result in objClsPrs and shows
''' the name and family. Validation reuses that stored result instead of searching again, and it
''' runs every check so that each failing control gets its own error mark.
''' </summary>
Public Class FrmSodorForm580

    Dim objClsPrs As ClsPrs
    Public _Nserial As Long = -1

    Public Sub _Initialize()
         
        Dim Dm As New ClsDomain(ClsGlobal._Enum._typeForm580, False)
        CmbTypeForm580.DataSource = Dm
        CmbTypeForm580.DisplayMember = "Name_Domain"
        CmbTypeForm580.ValueMember = "Id_Domain"

    End Sub
    Public Function Validation() As Boolean
        Err.Clear()
        Dim FlagOk As Boolean = True

        Dim Rslt_Date As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If Rslt_Date <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEjra, ClsGlobal.Get_Msg_Validation(Rslt_Date, "", ""))
            FlagOk = False
        End If
        ' objClsPrs is Nothing until the code box first changes. After that it holds the last
        ' search result, or a new ClsPrs when the code is not 8 characters or the search did not
        ' return exactly one row.
        If objClsPrs Is Nothing OrElse objClsPrs.Rows.Count <> 1 Then
            Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            FlagOk = False
        End If

        ' Empty text is reported as missing. Typed text that matches no list item leaves
        ' SelectedIndex at -1 and is reported as invalid.
        If CmbTypeForm580.Text = String.Empty Then
            Err.SetError(CmbTypeForm580, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            FlagOk = False

        ElseIf CmbTypeForm580.SelectedIndex = -1 Then
            Err.SetError(CmbTypeForm580, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            FlagOk = False
        End If

        Return FlagOk

    End Function

    Private Sub TxtCode_TextChanged(sender As Object, e As EventArgs) Handles TxtCode.TextChanged

        ' The search runs only at exactly 8 characters. For example, 7 or 9 characters clear the
        ' name and drop the earlier result.
        If TxtCode.Text.Length = 8 Then

            Dim Inf As New ClsPrs.InfoTable
            Inf._Code = TxtCode.Text
            Dim oPRs As New ClsPrsAccess
            objClsPrs = oPRs._Search(Inf, ClsGlobal._TypeDataBase.None, "")
            If objClsPrs.Rows.Count <> 1 Then
                Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                objClsPrs = New ClsPrs
                TxtName.Text = String.Empty

            Else
                ' A null Name or Family becomes an empty string, so a person with only a family
                ' shows a leading space.
                TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Name")), String.Empty, objClsPrs.Rows(0).Item("Name")) + " " +
                                IIf(IsDBNull(objClsPrs.Rows(0).Item("Family")), String.Empty, objClsPrs.Rows(0).Item("Family"))

            End If

        Else
            TxtName.Text = String.Empty
            objClsPrs = New ClsPrs
        End If
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        If Me.Validation Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub FrmInsertHokm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call _Initialize()
    End Sub
End Class
