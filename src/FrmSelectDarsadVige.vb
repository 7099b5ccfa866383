''' <summary>
''' Windows Forms dialog that lists up to five percentage values from _Lst_Value as radio buttons
''' and keeps the chosen one in _SelectedDarsad. The caller fills _Lst_Value before the form is
''' shown. On load, one button is labelled per value, starting from index 0; unused buttons are
''' hidden and the form is usually shortened. Each button's CheckedChanged handler copies the value
''' at its matching index, so button order and list order must agree.
''' </summary>
Public Class FrmSelectDarsadVige
    ''' <summary>
    ''' The final branch of Load reads Item(0), so the list needs at least one entry. Entries after
    ''' the fifth are never shown.
    ''' </summary>
    Public _Lst_Value As New List(Of Double)
    Public _SelectedDarsad As Double

    Private Sub FrmSelectDarsadVige_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If _Lst_Value.Count > 4 Then
            RdoDarsadFive.Text = _Lst_Value.Item(4) & " درصد "
            RdoDarsadFour.Text = _Lst_Value.Item(3) & " درصد "
            RdoDarsadThree.Text = _Lst_Value.Item(2) & " درصد "
            RdoDarsadTwo.Text = _Lst_Value.Item(1) & " درصد "
            RdoDarsadOne.Text = _Lst_Value.Item(0) & " درصد "
        ElseIf _Lst_Value.Count > 3 Then
            RdoDarsadFive.Visible = False
            RdoDarsadFour.Text = _Lst_Value.Item(3) & " درصد "
            RdoDarsadThree.Text = _Lst_Value.Item(2) & " درصد "
            RdoDarsadTwo.Text = _Lst_Value.Item(1) & " درصد "
            RdoDarsadOne.Text = _Lst_Value.Item(0) & " درصد "
        Else
                If _Lst_Value.Count > 2 Then
                    RdoDarsadFive.Visible = False
                    RdoDarsadFour.Visible = False
                    Me.Size = New Size(Me.Width, Me.Height - RdoDarsadFour.Height - 7)
                    RdoDarsadThree.Text = _Lst_Value.Item(2) & " درصد "
                    RdoDarsadTwo.Text = _Lst_Value.Item(1) & " درصد "
                    RdoDarsadOne.Text = _Lst_Value.Item(0) & " درصد "
                Else
                    If _Lst_Value.Count > 1 Then
                        RdoDarsadFive.Visible = False
                        RdoDarsadFour.Visible = False
                        RdoDarsadThree.Visible = False
                        ' Two hidden rows: with an 18-pixel button, the height drops by (18 + 7) *
                        ' 2 = 50 pixels.
                        Me.Size = New Size(Me.Width, Me.Height - (RdoDarsadThree.Height + 7) * 2)
                        RdoDarsadTwo.Text = _Lst_Value.Item(1) & " درصد "
                        RdoDarsadOne.Text = _Lst_Value.Item(0) & " درصد "
                    Else
                        RdoDarsadFive.Visible = False
                        RdoDarsadFour.Visible = False
                        RdoDarsadThree.Visible = False
                        RdoDarsadTwo.Visible = False
                        ' Three hidden rows shrink the form by (18 + 7) * 3 = 75 pixels.
                        Me.Size = New Size(Me.Width, Me.Height - (RdoDarsadTwo.Height + 7) * 3)
                        RdoDarsadOne.Text = _Lst_Value.Item(0) & " درصد "
                    End If

                End If

            End If
        ' Setting Checked raises RdoDarsadOne_CheckedChanged, which stores Item(0), so the first
        ' value is the default selection.
        RdoDarsadOne.Checked = True
    End Sub

    Private Sub RdoDarsadOne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDarsadOne.CheckedChanged
        ' The Checked test ignores the event raised when this button loses its check because
        ' another was picked, so only the newly checked button writes _SelectedDarsad.
        If RdoDarsadOne.Checked Then _SelectedDarsad = _Lst_Value.Item(0)
    End Sub

    Private Sub RdoDarsadTwo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDarsadTwo.CheckedChanged
        If RdoDarsadTwo.Checked Then _SelectedDarsad = _Lst_Value.Item(1)
    End Sub

    Private Sub RdoDarsadThree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDarsadThree.CheckedChanged
        If RdoDarsadThree.Checked Then _SelectedDarsad = _Lst_Value.Item(2)
    End Sub

    Private Sub RdoDarsadFour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDarsadFour.CheckedChanged
        If RdoDarsadFour.Checked Then _SelectedDarsad = _Lst_Value.Item(3)
    End Sub

    Private Sub RdoDarsadFive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDarsadFive.CheckedChanged
        If RdoDarsadFive.Checked Then _SelectedDarsad = _Lst_Value.Item(4)
    End Sub
End Class
