' Saves a person record and its insurance record from this form's controls, then validates each
' row of the GrdinfoTakafol grid, and lets the user edit one grid row in a FrmInsertTakafol
' dialog. BtnOK_Click builds a ClsPrs.InfoTable, inserts or updates it through ClsPrsAccess, and
' passes the resulting person ID into the ClsTbInsuranceData record and into every grid row it
' validates. The form fields _Nserial_ID_TbPrs and _Nserial_ID_TbInsurance hold -1 while no record
' is stored, and an insert overwrites them with the returned ID, so a later click updates instead
' of inserting again. Validation messages collect in objDataTableKhata and are shown in FrmKhata
' when any exist; otherwise the form closes with DialogResult.OK. BtnEdit_Click writes one edited
' grid row back through ClsTbTakafolAccess and then reloads the grid with _LoadData_Takafol.
Partial Public Class FrmInsurance
    Inherits System.Windows.Forms.Form

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click


        Dim objInfoTbPrsData As New ClsPrs.InfoTable
        ' IIf evaluates both branches and returns Object, so an empty combo selection (Nothing) is
        ' stored as 0 and any other selection passes through as its SelectedValue.
        objInfoTbPrsData._Isar = IIf(IsNothing(CmbIsar.SelectedValue), 0, CmbIsar.SelectedValue)
        objInfoTbPrsData._Jensiat = IIf(IsNothing(CmbJensiat.SelectedValue), 0, CmbJensiat.SelectedValue)
        objInfoTbPrsData._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
        objInfoTbPrsData._Status_Taahol = CmbStatus_Taahol.SelectedValue
        objInfoTbPrsData._StatusWife_TbPrs = IIf(IsNothing(CmbStatusWife.SelectedValue), 0, CmbStatusWife.SelectedValue)
        objInfoTbPrsData._Code = TxtCode.Text
        objInfoTbPrsData._Adress = TxtAddress.Text
        objInfoTbPrsData._CMeli = TxtCMeli.Text
        objInfoTbPrsData._Cshobe = TxtCshobe.Text
        objInfoTbPrsData._Family = TxtFamily.Text
        objInfoTbPrsData._kPosti = TxtkPosti.Text
        objInfoTbPrsData._Mob = TxtMob.Text
        objInfoTbPrsData._Name = TxtName.Text
        objInfoTbPrsData._Nshobe = TxtNshobe.Text
        objInfoTbPrsData._ShHesab = TxtShHesab.Text
        objInfoTbPrsData._SnDaftarKol = TxtSnDaftarKol.Text
        objInfoTbPrsData._Tel = TxtTel.Text
        ' The check box state is copied as a Boolean, so an unchecked box is saved as False rather
        ' than being left unset.
        objInfoTbPrsData._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
        objInfoTbPrsData._Dt_Ejra = _Dt_Ejra
        objInfoTbPrsData._DtBorn = txtDtBorn.Text
        objInfoTbPrsData._NFather = TxtNFather.Text
        ' _Nserial_ID_TbPrs is -1 until a person row exists; the same value decides insert versus
        ' update below.
        objInfoTbPrsData._ID_TbPrs = _Nserial_ID_TbPrs

        ' These Update flags are set to Yes for only the status, wife status, region and
        ' InsuranceOmr fields.
        objInfoTbPrsData._Update_Status_Taahol = ClsGlobal._Updated._Yes
        objInfoTbPrsData._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
        objInfoTbPrsData._Update_RegionShahrdari_TbPrs = ClsGlobal._Updated._Yes

        objInfoTbPrsData._Update_InsuranceOmr_TbPrs = ClsGlobal._Updated._Yes

        ' Nothing is saved and no message is shown unless _Validation accepts the person data.
        If _Validation(objInfoTbPrsData) Then


            ' Both flags start True, so a branch that never runs counts as success when the result
            ' messages are chosen.
            Dim flg_updated As Boolean = True
            Dim flg_updated_TbIns As Boolean = True


            ' Insert returns the new ID or -1 on failure; storing it in the form field means a
            ' failed insert keeps the -1 sentinel and the insurance block below is skipped.
            If _Nserial_ID_TbPrs = -1 Then
                _Nserial_ID_TbPrs = New ClsPrsAccess()._Insert(objInfoTbPrsData, ClsGlobal._TypeDataBase.None, "")
                flg_updated = (_Nserial_ID_TbPrs <> -1)
            Else
                objInfoTbPrsData._ID_TbPrs = _Nserial_ID_TbPrs
                flg_updated = New ClsPrsAccess()._Update(objInfoTbPrsData)
            End If


            ' The insurance record needs a person ID to link to, so it is only written once the
            ' person row exists, whether it was just inserted or already stored.
            If _Nserial_ID_TbPrs <> -1 Then
                Dim objInfoTbInsuranceData As New ClsTbInsuranceData.InfoTable
                objInfoTbInsuranceData._Primary_TbInsurance = NumPrimary_TbInsurance.Value
                objInfoTbInsuranceData._One_TbInsurance = NumOne_TbInsurance.Value
                objInfoTbInsuranceData._Two_TbInsurance = NumTwo_TbInsurance.Value
                objInfoTbInsuranceData._Three_TbInsurance = NumThree_TbInsurance.Value
                objInfoTbInsuranceData._ID_TbPrs = _Nserial_ID_TbPrs
                objInfoTbInsuranceData._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes
                objInfoTbInsuranceData._Update_One_TbInsurance = ClsGlobal._Updated._Yes
                objInfoTbInsuranceData._Update_Two_TbInsurance = ClsGlobal._Updated._Yes
                objInfoTbInsuranceData._Update_Three_TbInsurance = ClsGlobal._Updated._Yes
                ' Same sentinel pattern as the person record: -1 means insert and keep the
                ' returned ID, and any other value means update that row.
                If _Nserial_ID_TbInsurance = -1 Then
                    _Nserial_ID_TbInsurance = New ClsTbInsuranceAccess().Insert(objInfoTbInsuranceData, ClsGlobal._TypeDataBase.None, "")
                    flg_updated_TbIns = (_Nserial_ID_TbInsurance <> -1)
                Else
                    objInfoTbInsuranceData._ID_TbInsurance = _Nserial_ID_TbInsurance
                    flg_updated_TbIns = New ClsTbInsuranceAccess().Update(objInfoTbInsuranceData)
                End If
            Else
                ' With no person ID the insurance record cannot be linked, so it is marked failed
                ' as well.
                flg_updated_TbIns = False
            End If


            ' The two flags select one of four outcomes: both failed, only insurance failed, only
            ' person failed, or both succeeded. Only the last one goes on to check the grid rows.
            If Not flg_updated_TbIns And Not flg_updated Then
                MsgBox("ثبت اطلاعات با موفقیت انجام نشد", MsgBoxStyle.Critical, "")
            ElseIf Not flg_updated_TbIns And flg_updated Then
                MsgBox("ثبت اطلاعات بیمه با موفقیت انجام نشد", MsgBoxStyle.Critical, "")
            ElseIf flg_updated_TbIns And Not flg_updated Then
                MsgBox("ثبت اطلاعات پرسنل با موفقیت انجام نشد", MsgBoxStyle.Critical, "")
            Else


                ' Old messages are cleared so a previous save attempt does not leave stale errors
                ' that would block closing.
                objDataTableKhata.Rows.Clear()
                ' The columns are added only the first time. Msg and Type are added only inside
                ' this branch, i.e. when Index was also missing.
                If IsNothing(objDataTableKhata.Columns("Index")) Then
                    objDataTableKhata.Columns.Add("Index")
                    objDataTableKhata.Columns("Index").Caption = "محل خطا در ردیف "
                    If IsNothing(objDataTableKhata.Columns("Msg")) Then
                        objDataTableKhata.Columns.Add("Msg")
                        objDataTableKhata.Columns.Add("Type")
                    End If
                End If

                ' Grid rows are numbered from 1 for the error table, while GetRow is zero-based,
                ' hence i - 1. With no rows the loop is skipped, the error table stays empty and
                ' the form closes with OK below.
                For i As Integer = 1 To GrdinfoTakafol.RecordCount
                    Dim objInfoTbPrsData_Takafol As New ClsTbTakafolData.InfoTable

                    ' A DBNull cell is skipped, leaving that InfoTable field at its default value
                    ' instead of assigning DBNull to it.
                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("ID_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._ID_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("ID_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("Code_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._Code_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("Code_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("DtBorn_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._DtBorn_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("DtBorn_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("Family_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._Family_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("Family_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("Jensiat_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._Jensiat_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("Jensiat_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("Name_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._Name_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("Name_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("Nesbat_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._Nesbat_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("Nesbat_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("NFather_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._NFather_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("NFather_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("OccupationState_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._OccupationState_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("OccupationState_TbTakafol").Value
                    End If

                    If Not IsDBNull(GrdinfoTakafol.GetRow(i - 1).Cells("Status_Taahol_TbTakafol").Value) Then
                        objInfoTbPrsData_Takafol._Status_Taahol_TbTakafol = GrdinfoTakafol.GetRow(i - 1).Cells("Status_Taahol_TbTakafol").Value
                    End If

                    ' Every row is tied to the current person ID, which may have been assigned by
                    ' the insert above.
                    objInfoTbPrsData_Takafol._Id_TbPrs = _Nserial_ID_TbPrs

                    ' The person data is passed with each row, and any messages go into
                    ' objDataTableKhata, which is shared by all rows.
                    Dim flg As Boolean = FrmInsertTakafol.Validation(objInfoTbPrsData, objInfoTbPrsData_Takafol, objDataTableKhata, 0)
                    ' The form closes here only when the last row passes and no message was
                    ' recorded for any earlier row.
                    If flg And i = GrdinfoTakafol.RecordCount And objDataTableKhata.Rows.Count = 0 Then
                        DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    Else
                        'ثيت تمامی ردیف های جدول خطا مقدار ردیف مربوطه
                        Dim dataView As New DataView()
                        ' Rows whose Index is still null are the ones added since the last
                        ' stamping, so this tags only them with the current row number. Example:
                        ' row 1 leaves one message marked 1, and row 2 adds two more with a null
                        ' Index; only those two get 2.
                        dataView.Table = objDataTableKhata
                        dataView.RowFilter = "Index is NULL"

                        For Each dtRowView As DataRowView In dataView
                            dtRowView("Index") = i
                        Next
                    End If

                Next


                ' Any message from any row keeps this form open and shows all of them together.
                If objDataTableKhata.Rows.Count <> 0 Then


                    Dim objFrmKhata As New FrmKhata
                    objFrmKhata.StartPosition = FormStartPosition.Manual
                    objFrmKhata.Grdinfo.DataSource = objDataTableKhata
                    ' The Index column is added to the FrmKhata grid only when its layout lacks
                    ' it. The first column set is widened by one column before the new column is
                    ' placed in it with a row span of 2.
                    If IsNothing(objFrmKhata.Grdinfo.RootTable.Columns("Index")) Then
                        objFrmKhata.Grdinfo.RootTable.Columns.Add("Index")
                        objFrmKhata.Grdinfo.RootTable.Columns("Index").Caption = "ردیف جدول افراد تحت تکفل"


                        objFrmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount += 1
                        objFrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(objFrmKhata.Grdinfo.RootTable.Columns("Index"), 0, 2)

                        objFrmKhata.Grdinfo.RootTable.Columns("Index").RowSpan = 2

                    End If
                    ' The list is shown modally and disposed afterwards; this form stays open so
                    ' the user can correct the rows and save again.
                    objFrmKhata.ShowDialog()
                    objFrmKhata.Dispose()


                Else
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        End If

    End Sub
    Private Sub BtnEdit_Click(sender As System.Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        ' Editing needs a selected grid row; with none the click does nothing.
        If Not IsDBNull(GrdinfoTakafol.CurrentRow) And Not IsNothing(GrdinfoTakafol.CurrentRow) Then

            ' Person data is built the same way as in BtnOK_Click but without the father's name or
            ' any Update flags, and is handed to the dialog through _info.
            Dim objInfoTbPrsData As New ClsPrs.InfoTable
            objInfoTbPrsData._Isar = IIf(IsNothing(CmbIsar.SelectedValue), 0, CmbIsar.SelectedValue)
            objInfoTbPrsData._Jensiat = IIf(IsNothing(CmbJensiat.SelectedValue), 0, CmbJensiat.SelectedValue)
            objInfoTbPrsData._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
            objInfoTbPrsData._Status_Taahol = CmbStatus_Taahol.SelectedValue
            objInfoTbPrsData._StatusWife_TbPrs = IIf(IsNothing(CmbStatusWife.SelectedValue), 0, CmbStatusWife.SelectedValue)
            objInfoTbPrsData._Code = TxtCode.Text
            objInfoTbPrsData._Adress = TxtAddress.Text
            objInfoTbPrsData._CMeli = TxtCMeli.Text
            objInfoTbPrsData._Cshobe = TxtCshobe.Text
            objInfoTbPrsData._Family = TxtFamily.Text
            objInfoTbPrsData._kPosti = TxtkPosti.Text
            objInfoTbPrsData._Mob = TxtMob.Text
            objInfoTbPrsData._Name = TxtName.Text
            objInfoTbPrsData._Nshobe = TxtNshobe.Text
            objInfoTbPrsData._ShHesab = TxtShHesab.Text
            objInfoTbPrsData._SnDaftarKol = TxtSnDaftarKol.Text
            objInfoTbPrsData._Tel = TxtTel.Text
            objInfoTbPrsData._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
            objInfoTbPrsData._Dt_Ejra = _Dt_Ejra
            objInfoTbPrsData._DtBorn = txtDtBorn.Text
            objInfoTbPrsData._ID_TbPrs = _Nserial_ID_TbPrs

            ' The dialog is switched to edit mode and _Intialize is called before _info is set and
            ' before its controls are filled from the grid row.
            Dim obj As New FrmInsertTakafol
            obj._Form_State = ClsGlobal._state._Edit
            obj._Intialize()
            obj._info = objInfoTbPrsData


            Dim flg As Boolean = True

            ' Text fields are filled only when the cell holds a value; otherwise the dialog's text
            ' is left unchanged.
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Code_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Code_TbTakafol").Value) Then
                obj.TxtCode.Text = GrdinfoTakafol.CurrentRow.Cells("Code_TbTakafol").Value
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("DtBorn_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("DtBorn_TbTakafol").Value) Then
                obj.TxtDtBorn.Text = GrdinfoTakafol.CurrentRow.Cells("DtBorn_TbTakafol").Value
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Family_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Family_TbTakafol").Value) Then
                obj.TxtFamily.Text = GrdinfoTakafol.CurrentRow.Cells("Family_TbTakafol").Value
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value) Then
                ' A numeric cell value selects the matching combo item by value; any other value
                ' puts the cell's display text into the combo, and a missing value clears the
                ' selection with index -1.
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value) Then
                    obj.CmbJensiat.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value
                Else
                    obj.CmbJensiat.Text = GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Text
                End If
            Else
                obj.CmbJensiat.SelectedIndex = -1
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value) Then
                    obj.CmbNesbat.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value
                Else
                    obj.CmbNesbat.Text = GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Text
                End If
            Else
                obj.CmbNesbat.SelectedIndex = -1
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value) Then
                    obj.CmbTaahol.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value
                Else
                    obj.CmbTaahol.Text = GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Text
                End If
            Else
                obj.CmbTaahol.SelectedIndex = -1
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Name_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Name_TbTakafol").Value) Then
                obj.TxtFname.Text = GrdinfoTakafol.CurrentRow.Cells("Name_TbTakafol").Value
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("NFather_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("NFather_TbTakafol").Value) Then
                obj.TxtNFather.Text = GrdinfoTakafol.CurrentRow.Cells("NFather_TbTakafol").Value
            End If

            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value) And Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value) Then
                    obj.CmbOccupationState.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value
                Else
                    obj.CmbOccupationState.Text = GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Text
                End If
            Else
                obj.CmbOccupationState.SelectedIndex = -1
            End If

            ' The row is written back only when the dialog returns OK; on cancel the grid is not
            ' reloaded.
            If (obj.ShowDialog() = Windows.Forms.DialogResult.OK) Then


                Dim objInfo_TbTakafol As New ClsTbTakafolData.InfoTable
                objInfo_TbTakafol._Id_TbPrs = _Nserial_ID_TbPrs
                ' The row's ID is taken from the grid cell and converted to a string.
                objInfo_TbTakafol._ID_TbTakafol = CStr(GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value)
                objInfo_TbTakafol._Code_TbTakafol = obj.TxtCode.Text
                ' An empty combo selection leaves the field at its default instead of storing
                ' DBNull or Nothing.
                If Not IsDBNull(obj.CmbOccupationState.SelectedValue) And Not IsNothing(obj.CmbOccupationState.SelectedValue) Then
                    objInfo_TbTakafol._OccupationState_TbTakafol = obj.CmbOccupationState.SelectedValue
                End If
                objInfo_TbTakafol._DtBorn_TbTakafol = obj.TxtDtBorn.Text
                objInfo_TbTakafol._Family_TbTakafol = obj.TxtFamily.Text
                If Not IsDBNull(obj.CmbJensiat.SelectedValue) And Not IsNothing(obj.CmbJensiat.SelectedValue) Then
                    objInfo_TbTakafol._Jensiat_TbTakafol = obj.CmbJensiat.SelectedValue
                End If

                If Not IsDBNull(obj.CmbTaahol.SelectedValue) And Not IsNothing(obj.CmbTaahol.SelectedValue) Then
                    objInfo_TbTakafol._Status_Taahol_TbTakafol = obj.CmbTaahol.SelectedValue
                End If
                objInfo_TbTakafol._Name_TbTakafol = obj.TxtFname.Text
                If Not IsDBNull(obj.CmbNesbat.SelectedValue) And Not IsNothing(obj.CmbNesbat.SelectedValue) Then
                    objInfo_TbTakafol._Nesbat_TbTakafol = obj.CmbNesbat.SelectedValue
                End If
                objInfo_TbTakafol._NFather_TbTakafol = obj.TxtNFather.Text
                ' Update flags are set to Yes for these seven fields.
                objInfo_TbTakafol._Update_OccupationState_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Update_DtBorn_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Update_Family_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Update_Jensiat_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Update_Name_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Update_Nesbat_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Update_NFather_TbTakafol = ClsGlobal._Updated._Yes
                objInfo_TbTakafol._Id_TbPrs = _Nserial_ID_TbPrs
                objInfo_TbTakafol._ID_TbTakafol = CStr(GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value)
                ' The current user's ID is stored with the update.
                objInfo_TbTakafol._ID_TbUser = ClsGlobal._CurrentUser

                Dim obj_Access_TbTakafol As New ClsTbTakafolAccess

                ' _Update's Boolean result picks the success or error message box.
                If obj_Access_TbTakafol._Update(objInfo_TbTakafol) Then
                    MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
                ' The grid is reloaded after either outcome, so it shows what is stored rather
                ' than the edited values.
                _LoadData_Takafol(False)
            End If
            ' The dialog is disposed after both OK and cancel.
            obj.Dispose()
        End If
    End Sub

End Class
