' Binds the insert form's buttons, order-type list and code box to their handlers, and opens two
' dialogs: one to pick a person and one to show the loaded person's details. The combo box and the
' TxtCodeType box keep each other in step. A list choice writes its id into the box, and a numeric
' code typed into the box selects the matching list entry. The shared objClsPrs table supplies the
' person shown, and the _Intialized flag guards setup on load.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    Private Sub FrmInsertHokm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setup runs only while the flag is False, so a second Load event does not repeat it.
        If Not _Intialized Then
            _Initialize()
        End If
    End Sub
    Private Sub CitPersonel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CitPersonel.Click
        ' Nothing opens when no person table is loaded or it has no rows; only the first row is
        ' shown.
        If Not IsNothing(objClsPrs) AndAlso objClsPrs.Rows.Count <> 0 Then
            Dim Frm As New FrmInfobaz
            Frm._Nserial = CLng(objClsPrs.Rows(0)("ID_TbPrs"))
            ' Each DBNull column becomes an empty string before it is put in the matching box.
            Frm.TxtName.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("Name")), String.Empty, objClsPrs.Rows(0)("Name")))
            Frm.TxtFamily.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("Family")), String.Empty, objClsPrs.Rows(0)("Family")))
            Frm.TxtCode.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("Code")), String.Empty, objClsPrs.Rows(0)("Code")))
            Frm.TxtNFather.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("NFather")), String.Empty, objClsPrs.Rows(0)("NFather")))
            Frm.TxtMsodor.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("MSodor")), String.Empty, objClsPrs.Rows(0)("MSodor")))
            Frm.TxtShMostakhdem.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("ShMostakhdem")), String.Empty, objClsPrs.Rows(0)("ShMostakhdem")))
            Frm.TxtShShenasname.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("ShSh")), String.Empty, objClsPrs.Rows(0)("ShSh")))
            Frm.TxtSeriNumber.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("SeriNumber")), String.Empty, objClsPrs.Rows(0)("SeriNumber")))
            Frm.txtDtBorn.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("DtBorn")), String.Empty, objClsPrs.Rows(0)("DtBorn")))
            Frm.TxtCmeli.Text = (IIf(IsDBNull(objClsPrs.Rows(0)("CMeli")), String.Empty, objClsPrs.Rows(0)("CMeli")))
            Frm.ShowDialog()
        End If
    End Sub

    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click

        Dim _frm As New FrmSelectPrsJanus
        _frm._SelectedType = ClsPrs._SelectedType.FormViewPrs
        ' The code cell is copied only when the picker closes with OK and its current row has a
        ' non-null Code value.
        If _frm.ShowDialog = Windows.Forms.DialogResult.OK AndAlso (Not IsNothing(_frm.GrdInfo.CurrentRow) And Not IsDBNull(_frm.GrdInfo.CurrentRow)) AndAlso (Not IsNothing(_frm.GrdInfo.CurrentRow.Cells("Code").Value) And Not IsDBNull(_frm.GrdInfo.CurrentRow.Cells("Code").Value)) Then
            ' The flag stores a comparison and must be set before the next line overwrites the
            ' box. With "1205" already there and "1205" picked, it is True.
            _Select_From_BtnSelect = TxtCode.Text = _frm.GrdInfo.CurrentRow.Cells("Code").Value
            TxtCode.Text = _frm.GrdInfo.CurrentRow.Cells("Code").Value
            ' The trimmed Name and Family cells are joined with one space.
            TxtName.Text = IIf(IsDBNull(_frm.GrdInfo.CurrentRow.Cells("Name").Text.Trim), String.Empty, _frm.GrdInfo.CurrentRow.Cells("Name").Text.Trim) + " " + IIf(IsDBNull(_frm.GrdInfo.CurrentRow.Cells("Family").Text.Trim), String.Empty, _frm.GrdInfo.CurrentRow.Cells("Family").Text.Trim)

        End If
        BtnOk.Focus()
    End Sub
    Private Sub CmbTypeHokm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTypeHokm.SelectedValueChanged
        If (CmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(CmbTypeHokm.SelectedValue)) Then
            TxtCodeType.Text = CmbTypeHokm.SelectedValue
            ' For these three order types, the end-date box is shown and the date label reads
            ' "start date" instead of "execution date".
            If CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati Or CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor Or CmbTypeHokm.SelectedValue = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm Then
                TxtDtEnd.Visible = True
                LblDtEnd.Visible = True
                LblDtEjra.Text = "تاریخ شروع :"
            Else
                TxtDtEnd.Visible = False
                LblDtEnd.Visible = False
                LblDtEjra.Text = "تاریخ اجراء :"
            End If
        ElseIf CmbTypeHokm.SelectedIndex = -1 Then
            ' Clearing the list also empties the code box; a DBNull value with a selection leaves
            ' the box unchanged.
            TxtCodeType.Text = String.Empty
        End If
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Closing with Cancel makes the caller's ShowDialog return Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub TxtCodeType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodeType.TextChanged
        ' Only numeric text is looked up, since it is placed unquoted into the row filter.
        If IsNumeric(TxtCodeType.Text) Then
            Dim dv As New DataView
            ' The order-type domain table is loaded again on every change of the code box.
            dv.Table = New ClsDomain(ClsGlobal._Enum._AllTypeHokm, False)
            dv.RowFilter = "Id_Domain=" & TxtCodeType.Text
            ' An unknown code, or a list not yet bound, leaves the selection as it is. The
            ' domain's ids are text and the list's are Integer: the value is given as the list's.
            If dv.Count <> 0 AndAlso Not IsNothing(CmbTypeHokm.DataSource) Then
                CmbTypeHokm.SelectedValue = CInt(dv.Item(0)("Id_Domain"))
            End If
        End If
    End Sub

End Class
