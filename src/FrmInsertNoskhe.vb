''' <summary>
''' Edits one text entry of a parameter list (copy recipients of a form, illness types, council
''' opinions ...). The caller fills TxtSharh for an edit, and after OK stores the text under its own
''' parameter type; the form itself writes nothing.
''' </summary>
Public Class FrmInsertNoskhe

    ''' <summary>
    ''' The parameter list the entry belongs to; set by the caller before the form is shown.
    ''' </summary>
    Public _Type As ClsGlobal.Parameter
    ''' <summary>
    ''' _New for a new entry, _Edit for a change; it decides the title.
    ''' </summary>
    Public _state As ClsGlobal._StateHokm = ClsGlobal._StateHokm._New

    Private Sub FrmInsertNoskhe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _state = ClsGlobal._StateHokm._Edit Then
            Me.Text = "ویرایش اطلاعات"
        Else
            Me.Text = "درج اطلاعات"
        End If
    End Sub

    ''' <summary>
    ''' An entry made only of spaces counts as empty.
    ''' </summary>
    Public Function _Validation() As Boolean
        Err.Clear()
        If TxtSharh.Text.Trim = String.Empty Then
            Err.SetError(TxtSharh, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Return False
        End If
        Return True
    End Function

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
