' Command-bar handlers of FrmStage580 that add and delete rows of the person's Takafol list, and
' open FrmInsertHokm580 for one Hokm row per button, keyed by the Show value 981 for
' BtnFirstYear1398 and 972 or 973 for BtnLastYear1397. Both Takafol handlers write through
' ClsTbTakafolAccess and then refresh the grid with _LoadData_Takafol. The two Hokm handlers
' filter the form-level objClsHokm table. One matching row opens the dialog in edit mode, filled
' by _Fill_Frm_Hokm. No match opens it in insert mode, and two or more matches do nothing. Each
' Hokm dialog repeats ShowDialog, Calc_Per_Bazneshastegi and _Validation until the entry passes or
' is cancelled, and only then calls _Modify_Hokm with _Nserial and _Nserial_TbH580.
Imports Janus.Windows.GridEX
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies this form's person fields into a ClsPrs.InfoTable so FrmInsertTakafol can show them,
    ''' then on OK builds a Takafol row from the dialog's controls and inserts it. Combos wrapped in
    ''' IIf fall back to 0 when nothing is selected, while CmbRegionShahrdari_TbPrs and CmbTaahol
    ''' are assigned as they are.
    ''' </summary>
    Private Sub BtnNewTakafol_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNewTakafol.Click
        Dim objInfo As New ClsPrs.InfoTable
        objInfo._Isar = (IIf(IsNothing(Me.CmbIsar.SelectedValue), 0, Me.CmbIsar.SelectedValue))
        objInfo._Jensiat = IIf(IsNothing(Me.CmbJensiat.SelectedValue), 0, Me.CmbJensiat.SelectedValue)
        objInfo._RegionShahrdari_TbPrs = Me.CmbRegionShahrdari_TbPrs.SelectedValue
        objInfo._Status_Taahol = Me.CmbTaahol.SelectedValue
        objInfo._StatusWife_TbPrs = (IIf(IsNothing(Me.CmbStatusWife.SelectedValue), 0, Me.CmbStatusWife.SelectedValue))
        objInfo._Code = Me.TxtCode.Text
        objInfo._Adress = Me.TxtAddress.Text
        objInfo._CMeli = Me.TxtCmeli.Text
        objInfo._Cshobe = Me.TxtCshobe.Text
        objInfo._Family = Me.TxtFamily.Text
        objInfo._kPosti = Me.TxtKPosti.Text
        objInfo._Mob = Me.Txtmob.Text
        objInfo._Name = Me.TxtName.Text
        objInfo._Nshobe = Me.TxtNshobe.Text
        objInfo._ShHesab = Me.txtShHesab.Text
        objInfo._Tel = Me.TxtTel.Text
        objInfo._InsuranceOmr_TbPrs = Me.CkbInsuranceOmr_TbPrs.Checked
        objInfo._Dt_Ejra = _DtEjra_Global
        objInfo._DtBorn = Me.txtDtBorn.Text
        objInfo._NFather = Me.TxtNFather.Text
        ' _Nserial ties both this person info and, later, the new Takafol row to the same person.
        objInfo._ID_TbPrs = _Nserial
        Dim Frm As New FrmInsertTakafol
        Frm.StartPosition = FormStartPosition.Manual
        Frm._Intialize()
        Frm._info = objInfo
        Dim Check As Boolean = True
        Frm._Form_State = ClsGlobal._state._insert
        ' Any result other than OK leaves the database and the grid untouched.
        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim objInfo_Takafol As New ClsTbTakafolData.InfoTable
            objInfo_Takafol._Code_TbTakafol = Frm.TxtCode.Text
            ' Optional combo fields are copied only when the selection is neither Nothing nor
            ' DBNull; otherwise that field is left unassigned.
            If Not IsDBNull(Frm.CmbOccupationState.SelectedValue) And Not IsNothing(Frm.CmbOccupationState.SelectedValue) Then
                objInfo_Takafol._OccupationState_TbTakafol = Frm.CmbOccupationState.SelectedValue
            End If
            objInfo_Takafol._DtBorn_TbTakafol = Frm.TxtDtBorn.Text
            objInfo_Takafol._Family_TbTakafol = Frm.TxtFamily.Text
            If Not IsDBNull(Frm.CmbJensiat.SelectedValue) And Not IsNothing(Frm.CmbJensiat.SelectedValue) Then
                objInfo_Takafol._Jensiat_TbTakafol = Frm.CmbJensiat.SelectedValue
            End If

            If Not IsDBNull(Frm.CmbTaahol.SelectedValue) And Not IsNothing(Frm.CmbTaahol.SelectedValue) Then
                objInfo_Takafol._Status_Taahol_TbTakafol = Frm.CmbTaahol.SelectedValue
            End If
            objInfo_Takafol._Name_TbTakafol = Frm.TxtFname.Text
            If Not IsDBNull(Frm.CmbNesbat.SelectedValue) And Not IsNothing(Frm.CmbNesbat.SelectedValue) Then
                objInfo_Takafol._Nesbat_TbTakafol = Frm.CmbNesbat.SelectedValue
            End If
            objInfo_Takafol._NFather_TbTakafol = Frm.TxtNFather.Text
            objInfo_Takafol._Id_TbPrs = _Nserial
            ' The row is stamped with the logged-in user from ClsGlobal._CurrentUser.
            objInfo_Takafol._ID_TbUser = ClsGlobal._CurrentUser
            Dim objAccessTakafol As New ClsTbTakafolAccess
            ' _Insert reports failure as -1, and any other return counts as success.
            If objAccessTakafol._Insert(objInfo_Takafol, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The wife status goes back to the person record only when _Jensiat is 2 and the
                ' marital status is Motakafel. Both values come from this form as copied before
                ' the dialog opened, not from the dialog.
                If (objInfo._Jensiat = 2 And objInfo._Status_Taahol = ClsGlobal._Taahol.Motakafel) Then
                    ' A fresh InfoTable is used, so the update carries only the ID, the wife
                    ' status and its update flag, and none of the fields copied above.
                    objInfo = New ClsPrs.InfoTable
                    objInfo._ID_TbPrs = objInfo_Takafol._Id_TbPrs
                    If Not IsNothing(Frm.CmbStatusWife.SelectedValue) And Not IsDBNull(Frm.CmbStatusWife.SelectedValue) Then
                        objInfo._StatusWife_TbPrs = Frm.CmbStatusWife.SelectedValue
                        objInfo._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
                    Else
                        ' When the dialog left the status empty, 0 is stored.
                        objInfo._StatusWife_TbPrs = 0
                        objInfo._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
                    End If

                    Dim objaccesPrs As New ClsPrsAccess
                    objaccesPrs._Update(objInfo)

                End If
            Else
                MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The grid is reloaded after a success and after a failure alike.
            _LoadData_Takafol(False)
        End If

    End Sub

    ''' <summary>
    ''' Deletes the Takafol row under the grid cursor after a Yes confirmation, using its
    ''' ID_TbTakafol cell.
    ''' </summary>
    Private Sub BtnDeleteTakafol_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDeleteTakafol.Click
        If Not IsDBNull(Me.GrdinfoTakafol.CurrentRow) And Not IsNothing(Me.GrdinfoTakafol.CurrentRow) Then
            If MessageBox.Show("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' A row whose ID cell is DBNull is skipped with no message and no reload.
                If Not IsDBNull(Me.GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value) Then
                    Dim objDelete As New ClsTbTakafolAccess
                    If objDelete._Delete(Me.GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value) Then
                        MessageBox.Show("حذف اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        MessageBox.Show("خطا در حذف اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' RecordCount is read before the reload, so 1 means the grid held only the
                    ' targeted row. That case reloads with True, and every other count reloads
                    ' with False.
                    If Me.GrdinfoTakafol.RecordCount = 1 Then
                        _LoadData_Takafol(True)
                    Else
                        _LoadData_Takafol(False)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits or creates the Hokm row whose Show value is 981.
    ''' </summary>
    Private Sub BtnFirstYear1398_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnFirstYear1398.Click
        Dim dv As New DataView
        dv.Table = objClsHokm
        ' The number of rows matching Show=981 decides the mode: exactly one means edit, none
        ' means insert, and two or more means nothing happens.
        dv.RowFilter = "Show=981"
        Dim frm = New FrmInsertHokm580()
        frm.StartPosition = FormStartPosition.Manual
        frm._DtEjra_Global = _DtEjra_Global
        frm.GrpHokm.Enabled = True
        frm._Show_None_Calc = 981
        If dv.Count = 1 Then

            Dim Check As Boolean

            frm._Form_State = ClsGlobal._state._Edit
            frm._Selected = ClsGlobal._Selection._By_Header
            ' An empty code gives EmpID 0, and non-numeric text makes CLng throw.
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            frm._initialize()
            ' _Fill_Frm_Hokm loads the matched row, found by its Id_TbHokm, into the dialog after
            ' _initialize has prepared it.
            _Fill_Frm_Hokm(frm, CLng(dv(0)("Id_TbHokm")))
            Dim Cal_Jam_KSana As Integer
            frm.Location = New Point(5, 5)
            Check = True
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Cal_Jam_KSana takes the start date, plus the end date only when
                ' frm.info._Show_None_Calc is above 1000. For a code such as 981 the start date is
                ' passed as both dates.
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                ' Skips the re-show, so the first OK goes straight to validation.
                GoTo LblEditCheck

' Reached only when _Validation fails, and the dialog reopens with the user's entries. A cancel
' clears Check, so nothing is saved and the loop ends. Cal_Jam_KSana is still recomputed after a
' cancel but is then unused.
LblEdit:        frm.Location = New Point(5, 5)
                If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Check = False
                End If
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)

LblEditCheck:
                If Check = True Then
                    ' The inner If gives 1 only when an item is selected but its value is DBNull
                    ' or Nothing, and then _Shaghel is passed. Otherwise the combo's SelectedValue
                    ' is passed. _Fill_Var_Row_ClsHokm builds the row being checked from frm.info
                    ' and the two serials.
                    If _Validation(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), IIf(If(frm.cmbTypeHokm.SelectedIndex = -1 OrElse Not (IsDBNull(frm.cmbTypeHokm.SelectedValue) Or IsNothing(frm.cmbTypeHokm.SelectedValue)), 0, 1), _TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), "") = False Then
                        GoTo LblEdit
                    End If
                End If

                If Check = True Then
                    ' _Modify_Hokm receives the last Cal_Jam_KSana computed, which matches the
                    ' entries that passed validation.
                    _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, Cal_Jam_KSana)
                End If
            End If
        ElseIf dv.Count = 0 Then
            frm.StartPosition = FormStartPosition.Manual
            ' Unlike the edit branch, the 981 code is also set on frm.info. The > 1000 test
            ' therefore uses the start date for both dates unless the dialog changes the code.
            frm.info._Show_None_Calc = 981
            frm._Form_State = ClsGlobal._state._insert
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            frm._initialize()
            frm.NumDefaultZarib.Value = 1797
            frm._Selected = ClsGlobal._Selection._By_Header
            ' When _DtEjra_Global validates, its year bounds the year spinner; a leading 1392, for
            ' example, gives Maximum and Value 1392.
            If Validate_Date(_DtEjra_Global, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                frm.NumSal.Maximum = _DtEjra_Global.Substring(0, 4)
                frm.NumSal.Value = frm.NumSal.Maximum


                ' The string year is compared as a number. At 1387 or below, the current date's
                ' year is used and Maximum is set to that year first.
                If _DtEjra_Global.Substring(0, 4) > 1387 Then
                    frm.NumSal.Value = _DtEjra_Global.Substring(0, 4)
                Else
                    frm.NumSal.Maximum = _CurrentDate.Substring(0, 4)
                    frm.NumSal.Value = _CurrentDate.Substring(0, 4)
                End If

            Else
                ' Shown when _DtEjra_Global does not validate. Either answer continues the same
                ' way, and NumSal takes whatever Maximum _initialize left.
                MessageBox.Show("تاریخ بازنشستگی یا تاریخ فوت را وارد كنید. درصورت عدم درج تاریخ های " & vbCr & "مذكور سیستم به صورت پیش فرض مبنای محاسبه را سال جاری انتخاب می كند", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                frm.NumSal.Value = frm.NumSal.Maximum
            End If

            Dim Cal_Jam_KSana As Integer
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            Dim Check As Boolean = True
            ' Only the insert path hands the stage serial to the dialog directly.
            frm._Serial_TbH580 = _Nserial_TbH580
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(5, 5)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                frm.StartPosition = FormStartPosition.Manual
                GoTo LblInsertCheck
' Same loop as the edit path. Cal_Jam_KSana is recomputed after each re-show.
LblInsert:      frm.Location = New Point(5, 5)
                If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Check = False
                End If
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)

LblInsertCheck:
                If Check = True Then
                    If _Validation(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), IIf(If(frm.cmbTypeHokm.SelectedIndex = -1 OrElse Not (IsDBNull(frm.cmbTypeHokm.SelectedValue) Or IsNothing(frm.cmbTypeHokm.SelectedValue)), 0, 1), _TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), "") = False Then
                        GoTo LblInsert
                    End If
                End If

                If Check = True Then
                    _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, Cal_Jam_KSana)
                End If


            End If

        End If
    End Sub

    ''' <summary>
    ''' Same edit-or-insert flow as BtnFirstYear1398_Click, for the 1397 Hokm row, with the Show
    ''' code chosen by a form-level flag.
    ''' </summary>
    Private Sub BtnLastYear1397_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnLastYear1397.Click
        Dim dv As New DataView
        dv.Table = objClsHokm
        Dim frm = New FrmInsertHokm580()
        ' When the flag is set, the row is looked up with Show=972, otherwise with Show=973.
        ' frm._Show_None_Calc follows the same choice.
        If _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 Then
            dv.RowFilter = "Show=972"
            frm._Show_None_Calc = 972
        Else
            dv.RowFilter = "Show=973"
            frm._Show_None_Calc = 973
        End If

        frm.StartPosition = FormStartPosition.Manual
        frm._DtEjra_Global = _DtEjra_Global
        frm.GrpHokm.Enabled = True

        If dv.Count = 1 Then
            Dim Check As Boolean
            frm._Form_State = ClsGlobal._state._Edit
            frm._Selected = ClsGlobal._Selection._By_Header
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            frm._initialize()
            ' dv(0) is the single matched row, and its Id_TbHokm picks what _Fill_Frm_Hokm loads.
            _Fill_Frm_Hokm(frm, CLng(dv(0)("Id_TbHokm")))
            Dim Cal_Jam_KSana As Integer
            frm.Location = New Point(5, 5)
            Check = True
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                GoTo LblEditCheck

' A failed _Validation reopens the dialog here, and a cancel ends the loop without saving.
LblEdit:        frm.Location = New Point(5, 5)
                If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Check = False
                End If
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)

LblEditCheck:
                If Check = True Then
                    If _Validation(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), IIf(If(frm.cmbTypeHokm.SelectedIndex = -1 OrElse Not (IsDBNull(frm.cmbTypeHokm.SelectedValue) Or IsNothing(frm.cmbTypeHokm.SelectedValue)), 0, 1), _TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), "") = False Then
                        GoTo LblEdit
                    End If
                End If

                If Check = True Then
                    ' Runs only while Check is still True, that is, the last dialog closed with OK
                    ' and passed _Validation.
                    _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, Cal_Jam_KSana)
                End If
            End If
        ElseIf dv.Count = 0 Then
            frm.StartPosition = FormStartPosition.Manual
            frm._Form_State = ClsGlobal._state._insert
            ' frm.info._Show_None_Calc is set to 973 whichever code the flag chose above.
            frm.info._Show_None_Calc = 973
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            frm._initialize()
            frm.NumDefaultZarib.Value = 1797
            frm._Selected = ClsGlobal._Selection._By_Header

            If Validate_Date(_DtEjra_Global, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                frm.NumSal.Maximum = _DtEjra_Global.Substring(0, 4)
                frm.NumSal.Value = frm.NumSal.Maximum


                ' As in BtnFirstYear1398_Click, a year of 1387 or below switches NumSal to the
                ' current date's year.
                If _DtEjra_Global.Substring(0, 4) > 1387 Then
                    frm.NumSal.Value = _DtEjra_Global.Substring(0, 4)
                Else
                    frm.NumSal.Maximum = _CurrentDate.Substring(0, 4)
                    frm.NumSal.Value = _CurrentDate.Substring(0, 4)
                End If

            Else
                MessageBox.Show("تاریخ بازنشستگی یا تاریخ فوت را وارد كنید. درصورت عدم درج تاریخ های " & vbCr & "مذكور سیستم به صورت پیش فرض مبنای محاسبه را سال جاری انتخاب می كند", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                frm.NumSal.Value = frm.NumSal.Maximum
            End If


            Dim Cal_Jam_KSana As Integer
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            Dim Check As Boolean = True
            ' _Nserial_TbH580 goes to the dialog only on this insert path.
            frm._Serial_TbH580 = _Nserial_TbH580
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(5, 5)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                frm.StartPosition = FormStartPosition.Manual
                GoTo LblInsertCheck
LblInsert:      frm.Location = New Point(5, 5)
                If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Check = False
                End If
                Cal_Jam_KSana = Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)

LblInsertCheck:
                If Check = True Then
                    ' Passing validation falls through to _Modify_Hokm, and failing jumps back to
                    ' LblInsert for another edit.
                    If _Validation(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), IIf(If(frm.cmbTypeHokm.SelectedIndex = -1 OrElse Not (IsDBNull(frm.cmbTypeHokm.SelectedValue) Or IsNothing(frm.cmbTypeHokm.SelectedValue)), 0, 1), _TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), "") = False Then
                        GoTo LblInsert
                    End If
                End If

                If Check = True Then
                    _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, Cal_Jam_KSana)
                End If


            End If
        End If

    End Sub

End Class
