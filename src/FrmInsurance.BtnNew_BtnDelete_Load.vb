' Handles the dependants grid of the insurance form, plus the form's load, retry and print
' actions. New and Delete open a dialog or ask for confirmation, write through ClsTbTakafolAccess,
' and then refresh the grid with _LoadData_Takafol(False). The form-level serials
' _Nserial_ID_TbPrs and _Nserial_ID_TbInsurance are shared state. New dependants are linked to the
' person through the first serial, and printing needs both serials to differ from -1.
Imports System.Data.OleDb
Partial Public Class FrmInsurance
    Inherits System.Windows.Forms.Form

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        Dim _Info As New ClsPrs.InfoTable
        Dim _Forminsert As FrmInsertTakafol
        ' IIf returns Object and evaluates both branches, so an empty combo selection (Nothing) is
        ' stored as 0 instead of a null value.
        _Info._Isar = IIf(IsNothing(CmbIsar.SelectedValue) = True, 0, CmbIsar.SelectedValue)
        _Info._Jensiat = IIf(IsNothing(CmbJensiat.SelectedValue) = True, 0, CmbJensiat.SelectedValue)
        _Info._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
        _Info._Status_Taahol = CmbStatus_Taahol.SelectedValue
        _Info._StatusWife_TbPrs = IIf(IsNothing(CmbStatusWife.SelectedValue) = True, 0, CmbStatusWife.SelectedValue)
        _Info._Code = TxtCode.Text
        _Info._Adress = TxtAddress.Text
        _Info._CMeli = TxtCMeli.Text
        _Info._Cshobe = TxtCshobe.Text
        _Info._Family = TxtFamily.Text
        _Info._kPosti = TxtkPosti.Text
        _Info._Mob = TxtMob.Text
        _Info._Name = TxtName.Text
        _Info._Nshobe = TxtNshobe.Text
        _Info._ShHesab = TxtShHesab.Text
        _Info._SnDaftarKol = TxtSnDaftarKol.Text
        _Info._Tel = TxtTel.Text
        _Info._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
        _Info._Dt_Ejra = _Dt_Ejra
        _Info._DtBorn = txtDtBorn.Text
        ' Links the dialog's context to the person currently loaded in this form. This is the same
        ' serial that is later written into the new dependant row.
        _Info._ID_TbPrs = _Nserial_ID_TbPrs
        _Forminsert = New FrmInsertTakafol
        ' The state is set before _Intialize runs, and _info is assigned only after it, so
        ' _Intialize sees the insert state but not the person data.
        _Forminsert._Form_State = ClsGlobal._state._insert
        _Forminsert._Intialize()
        _Forminsert._info = _Info
        Dim _Sucsess As Boolean = True
        ' Only an OK result saves anything. Cancel skips straight to Dispose, leaving the grid as
        ' it was.
        If _Forminsert.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim _InfoTakafol As New ClsTbTakafolData.InfoTable
            _InfoTakafol._Code_TbTakafol = _Forminsert.TxtCode.Text
            ' Each combo value is copied only when it is neither DBNull nor Nothing. Otherwise the
            ' InfoTable field keeps whatever its own default is.
            If IsDBNull(_Forminsert.CmbOccupationState.SelectedValue) = False And IsNothing(_Forminsert.CmbOccupationState.SelectedValue) = False Then
                _InfoTakafol._OccupationState_TbTakafol = _Forminsert.CmbOccupationState.SelectedValue
            End If


            _InfoTakafol._DtBorn_TbTakafol = _Forminsert.TxtDtBorn.Text
            _InfoTakafol._Family_TbTakafol = _Forminsert.TxtFamily.Text
            If IsDBNull(_Forminsert.CmbJensiat.SelectedValue) = False And IsNothing(_Forminsert.CmbJensiat.SelectedValue) = False Then
                _InfoTakafol._Jensiat_TbTakafol = _Forminsert.CmbJensiat.SelectedValue
            End If
            If IsDBNull(_Forminsert.CmbTaahol.SelectedValue) = False And IsNothing(_Forminsert.CmbTaahol.SelectedValue) = False Then
                _InfoTakafol._Status_Taahol_TbTakafol = _Forminsert.CmbTaahol.SelectedValue
            End If
            _InfoTakafol._Name_TbTakafol = _Forminsert.TxtFname.Text

            If IsDBNull(_Forminsert.CmbNesbat.SelectedValue) = False And IsNothing(_Forminsert.CmbNesbat.SelectedValue) = False Then
                _InfoTakafol._Nesbat_TbTakafol = _Forminsert.CmbNesbat.SelectedValue
            End If
            _InfoTakafol._NFather_TbTakafol = _Forminsert.TxtNFather.Text

            ' The foreign key comes from this form's serial, not from the dialog, so the dependant
            ' is always attached to the person shown here.
            _InfoTakafol._Id_TbPrs = _Nserial_ID_TbPrs
            _InfoTakafol._ID_TbUser = ClsGlobal._CurrentUser

            Dim _AccessTakafol As New ClsTbTakafolAccess

            ' _Insert signals failure by returning -1, and any other value counts as success. The
            ' type argument None and the empty string are passed the same way for every insert
            ' here.
            If _AccessTakafol._Insert(_InfoTakafol, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The grid is reloaded whether or not the insert succeeded.
            _LoadData_Takafol(False)
        End If
        ' The dialog is created per click and disposed on every path, including Cancel.
        _Forminsert.Dispose()


    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        ' Nothing happens unless the grid has a current row.
        If IsDBNull(GrdinfoTakafol.CurrentRow) = False And IsNothing(GrdinfoTakafol.CurrentRow) = False Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' A row whose ID_TbTakafol cell is DBNull is skipped silently, with no message and
                ' no reload.
                If IsDBNull(GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value) = False Then
                    Dim _AccessTakafol As New ClsTbTakafolAccess
                    If _AccessTakafol._Delete(GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value) Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' As with insert, the grid is refreshed after both a successful and a failed
                    ' delete.
                    _LoadData_Takafol(False)
                End If
            End If
        End If

    End Sub
    Private Sub FrmInsurance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only in Demo mode does the form initialise itself here and let the user type the code,
        ' which otherwise stays as the designer set it.
        If _Type_Faraiand = ClsGlobal._Faraiand.Demo Then
            _Intialize()
            TxtCode.ReadOnly = False
        End If
        Dim _Info As New ClsPrs.InfoTable
        _Info._Isar = IIf(IsNothing(CmbIsar.SelectedValue) = True, 0, CmbIsar.SelectedValue)
        _Info._Jensiat = IIf(IsNothing(CmbJensiat.SelectedValue) = True, 0, CmbJensiat.SelectedValue)
        _Info._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
        _Info._Status_Taahol = CmbStatus_Taahol.SelectedValue
        _Info._StatusWife_TbPrs = IIf(IsNothing(CmbStatusWife.SelectedValue) = True, 0, CmbStatusWife.SelectedValue)
        _Info._Code = TxtCode.Text
        _Info._Adress = TxtAddress.Text
        _Info._CMeli = TxtCMeli.Text
        _Info._Cshobe = TxtCshobe.Text
        _Info._Family = TxtFamily.Text
        _Info._kPosti = TxtkPosti.Text
        _Info._Mob = TxtMob.Text
        _Info._Name = TxtName.Text
        _Info._Nshobe = TxtNshobe.Text
        _Info._ShHesab = TxtShHesab.Text
        _Info._SnDaftarKol = TxtSnDaftarKol.Text
        _Info._Tel = TxtTel.Text
        _Info._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
        _Info._Dt_Ejra = _Dt_Ejra
        _Info._DtBorn = txtDtBorn.Text
        ' The initial grid load uses the same False argument as the refreshes after insert and
        ' delete.
        _LoadData_Takafol(False)
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetry.Click
        ' This is the only caller in this file that passes True to _LoadData_Takafol.
        _LoadData_Takafol(True)
    End Sub

    Private Sub CmbStatus_Taahol_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbStatus_Taahol.SelectedValueChanged

    End Sub

    Private Sub BtnPrintInsurance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' BtnOK_Click runs first so the serials checked below reflect its outcome. If either
        ' serial is still -1 afterwards, nothing is printed.
        BtnOK_Click(sender, e)
        If _Nserial_ID_TbPrs <> -1 And _Nserial_ID_TbInsurance <> -1 Then
            ' Besides the person serial, the print routine receives the Name of FrmMain's
            ' BtnPrintInsuranceLive button.
            FrmMain._Print_Form_Insurance(_Nserial_ID_TbPrs, FrmMain.BtnPrintInsuranceLive.Name)
        End If

    End Sub

    Private Sub BtnPrintTakafol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' As with the insurance printout, printing dependants requires that BtnOK_Click leaves
        ' both serials set to values other than -1, yet only the person serial is passed on.
        BtnOK_Click(sender, e)
        If _Nserial_ID_TbPrs <> -1 And _Nserial_ID_TbInsurance <> -1 Then
            FrmMain._Print_Form_Takafol(_Nserial_ID_TbPrs)
        End If

    End Sub

End Class
