Public Class FrmSelectPrsBedehiKosor
    ''' <summary>
    ''' Holds the person record found from the typed code. It is shared by the code lookup,
    ''' Validation and the details button, and is reset to an empty ClsPrs whenever no single match
    ''' exists, so its Rows.Count is then 0.
    ''' </summary>
    Public objClsPrs As New ClsPrs 'initiallize
    Public Function Validation() As Boolean
        ' Clears every error mark left by an earlier check so that only the current problems are
        ' shown.
        Err.Clear()
        Dim Result As Boolean = True


        ' Both checks run without returning early, so a bad date and a missing person can be
        ' flagged at the same time.
        Dim DateErr As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(txtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If DateErr <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(txtDtEjra, ClsGlobal.Get_Msg_Validation(DateErr, "", ""))
            Result = False
        End If

        ' Exactly one matched row is required: zero rows (no search yet or no match) and several
        ' rows both fail.
        If objClsPrs.Rows.Count <> 1 Then
            Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Result = False
        End If


        Return Result
    End Function
    Private Sub TxtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCode.TextChanged
        ' A search runs only when the code is exactly 8 characters long. For example, typing the
        ' 7th character clears the selection, the 8th runs the search, and deleting one clears it
        ' again.
        If TxtCode.Text.Length = 8 Then
            Dim NewInfoTable As New ClsPrs.InfoTable
            NewInfoTable._Code = TxtCode.Text
            objClsPrs = New ClsPrsAccess()._Search(NewInfoTable, ClsGlobal._TypeDataBase.None, "")
            ' An ambiguous or empty result is treated as invalid and discarded, so later steps
            ' never see a partial match.
            If objClsPrs.Rows.Count() <> 1 Then
                Me.Err.SetError(Me.TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                objClsPrs = New ClsPrs
                TxtName.Text = String.Empty
            Else
                ' Null Name or Family columns become empty strings before they are joined with a
                ' space, so a row with both null shows a single space.
                TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Name")), String.Empty, objClsPrs.Rows(0).Item("Name")) + " " + IIf(IsDBNull(objClsPrs.Rows(0).Item("Family")), String.Empty, objClsPrs.Rows(0).Item("Family"))

            End If
        Else
            TxtName.Text = String.Empty
            objClsPrs = New ClsPrs

        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' The form closes with OK only after validation passes; otherwise it stays open with the
        ' error marks shown.
        If Validation() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub CitPersonel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CitPersonel.Click
        ' Does nothing unless a single person is currently selected.
        If Not IsNothing(objClsPrs) AndAlso objClsPrs.Rows.Count = 1 Then
            Dim FrmP As New FrmPrs
            FrmP.nserial = CLng(objClsPrs.Rows(0).Item("ID_TbPrs"))
            FrmP.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Name")), String.Empty, objClsPrs.Rows(0).Item("Name"))
            FrmP.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Family")), String.Empty, objClsPrs.Rows(0).Item("Family"))
            FrmP.TxtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Code")), String.Empty, objClsPrs.Rows(0).Item("Code"))
            FrmP.TxtNFather.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("NFather")), String.Empty, objClsPrs.Rows(0).Item("NFather"))
            FrmP.TxtMsodor.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("MSodor")), String.Empty, objClsPrs.Rows(0).Item("MSodor"))
            FrmP.TxtShMostakhdem.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("ShMostakhdem")), String.Empty, objClsPrs.Rows(0).Item("ShMostakhdem"))
            FrmP.TxtShShenasname.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("ShSh")), String.Empty, objClsPrs.Rows(0).Item("ShSh"))
            FrmP.TxtSeriNumber.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("SeriNumber")), String.Empty, objClsPrs.Rows(0).Item("SeriNumber"))
            FrmP.CmbSeri.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("SeriHarf")), String.Empty, objClsPrs.Rows(0).Item("SeriHarf"))
            FrmP.TxtSerialShenash.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("serialSh")), String.Empty, objClsPrs.Rows(0).Item("serialSh"))
            FrmP.txtDtBorn.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("DtBorn")), String.Empty, objClsPrs.Rows(0).Item("DtBorn"))
            FrmP.TxtCmeli.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("CMeli")), String.Empty, objClsPrs.Rows(0).Item("CMeli"))

            ' Shown modally and disposed as soon as it closes.
            FrmP.ShowDialog()
            FrmP.Dispose()
        End If
    End Sub


End Class
