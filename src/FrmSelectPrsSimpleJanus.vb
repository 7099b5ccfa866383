' Looks up a person by the eight-character code typed into TxtCode and shows their name and family
' in TxtName. OK closes with DialogResult.OK only when TxtName holds text, so a successful lookup
' is what enables confirmation.
Imports System.Data.OleDb
Imports Janus.Data
Public Class FrmSelectPrsSimpleJanus
    Dim nserial As Long = 0
    Public _StartForm As SelectedForm
    Private Sub TxtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any length other than 8 clears TxtName, which stops OK from closing.
        If TxtCode.Text.Length = 8 Then
            Dim Info As New ClsPrs.InfoTable
            Info._Code = TxtCode.Text
            Dim Acc As New ClsPrsAccess
            Dim Tb As ClsPrs = Acc._Search(Info, ClsGlobal._TypeDataBase.None, "")
            If Tb.Rows.Count > 0 Then
                ' A null Name or Family becomes empty, so a null Name with Family "X" gives " X".
                TxtName.Text = IIf(IsDBNull(Tb.Rows(0)("Name")), String.Empty, Tb.Rows(0)("Name")) + " " + IIf(IsDBNull(Tb.Rows(0)("Family")), String.Empty, Tb.Rows(0)("Family"))
            Else
                TxtName.Text = String.Empty
            End If
        Else
            TxtName.Text = String.Empty
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' An empty name means no person was found, so the dialog stays open.
        If TxtName.Text <> String.Empty Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Public Enum SelectedForm
        None = 0
        Form580 = 1
        FormHerasat = 2
        FormEblaghEnteghal = 3
        FormVaghFe = 4
    End Enum
End Class
