' Handles two command-bar buttons on the stage-580 person form and a button that reloads the
' Takafol grid. The first-year button counts the objClsHokm rows whose Show is 971. With exactly
' one, it opens FrmInsertHokm580 to edit that row. With none, it opens it to insert, with a
' default year and coefficient. In both cases it re-shows the dialog until _Validation accepts the
' entry or the user cancels, then passes the result to _Modify_Hokm. The edit button copies the
' person's screen fields and the selected GrdinfoTakafol row into FrmInsertTakafol, saves through
' ClsTbTakafolAccess, and reloads the grid with _LoadData_Takafol(False).
Imports Janus.Windows.GridEX
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses edit or insert by how many objClsHokm rows match Show=971. When two or more rows
    ''' match, neither branch runs and the handler ends without showing anything.
    ''' </summary>
    Private Sub BtnFirstYear1397_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnFirstYear1397.Click
        Dim dvHokm As New DataView
        dvHokm.Table = objClsHokm
        ' The DataView filters objClsHokm for this lookup only; the table itself is left
        ' unfiltered.
        dvHokm.RowFilter = "Show=971"
        Dim frm As New FrmInsertHokm580
        frm.StartPosition = FormStartPosition.Manual
        frm.GrpHokm.Enabled = True
        ' These settings are made before the row count is known, so both branches share them; the
        ' insert branch sets info._Show_None_Calc to 971 again further down.
        frm._DtEjra_Global = _DtEjra_Global
        frm._Show_None_Calc = 971

        If dvHokm.Count = 1 Then

            Dim IsValid As Boolean = True
            Dim NmCountVeteran As Integer
            frm._Form_State = ClsGlobal._state._Edit
            frm._Selected = ClsGlobal._Selection._By_Header
            ' An empty code box gives employee id 0; any other text is converted with CLng, so
            ' non-numeric text throws.
            frm._EmpID = If(TxtCode.Text = "", 0, CLng(TxtCode.Text))
            ' Passes the matching row's Id_TbHokm to _Fill_Frm_Hokm along with the dialog before
            ' it is shown.
            _Fill_Frm_Hokm(frm, dvHokm(0)("Id_TbHokm"))

            frm.Location = New System.Drawing.Point(5, 5)
            IsValid = True
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The end date is used only when info._Show_None_Calc is above 1000; otherwise the
                ' start date is passed twice, so with 971 the range runs from the start date to
                ' itself.
                NmCountVeteran = ClsGlobal.Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                ' Loops while _Validation returns False. It gets the two dates, a row built by
                ' _Fill_Var_Row_ClsHokm from frm.info and both serials, and a hokm type. The type
                ' falls back to _Shaghel when an item is selected but its value is DBNull or
                ' Nothing; otherwise SelectedValue is cast to the type. The loop ends when
                ' validation passes, or when the dialog is closed without OK, which clears
                ' IsValid.
                Do While IsValid AndAlso _Validation(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), _
                        CType(IIf(frm.cmbTypeHokm.SelectedIndex <> -1 AndAlso _
                                (IsDBNull(frm.cmbTypeHokm.SelectedValue) Or IsNothing(frm.cmbTypeHokm.SelectedValue)), _
                                ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), ClsGlobal._TypeHokm_Bazneshastehi580), "") = False
                    NmCountVeteran = ClsGlobal.Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                    frm.Location = New System.Drawing.Point(5, 5)
                    ' An OK here only lets the While condition re-check the corrected input on the
                    ' next pass.
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Else
                        IsValid = False
                    End If
                Loop
                ' Only a confirmed entry that passed validation reaches _Modify_Hokm. The count is
                ' taken again from the final dates, because the dialog may have changed them
                ' during the loop.
                If IsValid Then
                    NmCountVeteran = ClsGlobal.Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                    _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, NmCountVeteran)
                End If
            End If
        ElseIf dvHokm.Count = 0 Then
            frm.StartPosition = FormStartPosition.Manual
            ' Insert mode: no existing row, so the dialog starts blank apart from the defaults set
            ' below.
            frm._Form_State = ClsGlobal._state._insert
            frm.info._Show_None_Calc = 971
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            ' Runs once the mode, calculation code and employee id are on the dialog; the
            ' coefficient 1797 and the year spinner are assigned after it.
            frm._initialize()
            frm.NumDefaultZarib.Value = 1797
            frm._Selected = ClsGlobal._Selection._By_Header

            ' When _DtEjra_Global validates for _Shaghel, its first four characters cap and fill
            ' NumSal. Example: a date starting 1395 passes the above-1387 test, so Maximum and
            ' Value are both 1395. A date starting 1385 fails it, so Maximum and Value switch to
            ' the year of ClsGlobal._CurrentDate.
            If ClsGlobal.Validate_Date(_DtEjra_Global, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                frm.NumSal.Maximum = CDec(_DtEjra_Global.Substring(0, 4))
                frm.NumSal.Value = frm.NumSal.Maximum
                If _DtEjra_Global.Substring(0, 4) > 1387 Then
                    frm.NumSal.Value = CDec(_DtEjra_Global.Substring(0, 4))
                Else
                    frm.NumSal.Maximum = CDec(ClsGlobal._CurrentDate.Substring(0, 4))
                    frm.NumSal.Value = CDec(ClsGlobal._CurrentDate.Substring(0, 4))
                End If
            Else
                ' On an invalid date a warning is shown and NumSal takes whatever Maximum it
                ' already has; the flow continues the same way whichever button is pressed.
                MessageBox.Show("تاریخ بازنشستگی یا تاریخ فوت را وارد كنید. درصورت عدم درج تاریخ های " & Chr(13) & "مذكور سیستم به صورت پیش فرض مبنای محاسبه را سال جاری انتخاب می كند", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                frm.NumSal.Value = frm.NumSal.Maximum
            End If


            Dim NmCountVeteran As Integer
            Dim IsValid As Boolean
            frm._EmpID = If(Me.TxtCode.Text = "", 0, CLng(Me.TxtCode.Text))
            IsValid = True
            ' Unlike the edit branch, the insert dialog receives _Nserial_TbH580 directly before
            ' it is shown.
            frm._Serial_TbH580 = _Nserial_TbH580
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New System.Drawing.Point(5, 5)

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                NmCountVeteran = ClsGlobal.Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                frm.StartPosition = FormStartPosition.Manual
                ' The same validate-and-reshow loop as in the edit branch. Cancelling at any point
                ' clears IsValid, so nothing is saved.
                Do While IsValid AndAlso _Validation(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), _
                        CType(IIf(frm.cmbTypeHokm.SelectedIndex <> -1 AndAlso _
                                (IsDBNull(frm.cmbTypeHokm.SelectedValue) Or IsNothing(frm.cmbTypeHokm.SelectedValue)), _
                                ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), ClsGlobal._TypeHokm_Bazneshastehi580), "") = False
                    frm.Location = New System.Drawing.Point(5, 5)
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Else
                        IsValid = False
                    End If
                Loop

                ' Saves through _Modify_Hokm with the count recomputed from the dates the user
                ' finally confirmed.
                If IsValid Then
                    NmCountVeteran = ClsGlobal.Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text), 0, 0, 0, False)
                    _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, NmCountVeteran)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes True to _LoadData_Takafol; the edit handler passes False when it reloads after a
    ''' save.
    ''' </summary>
    Private Sub BtnRecieveTakafol_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRecieveTakafol.Click
        _LoadData_Takafol(True)
    End Sub

    ''' <summary>
    ''' Edits the GrdinfoTakafol row under the cursor, or only displays it, depending on this form's
    ''' _Form_State. When a dependant record is changed, it may also update the person's StatusWife.
    ''' </summary>
    Private Sub BtnEditTakafol_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEditTakafol.Click
        ' Nothing happens when the grid has no current row.
        If Not IsDBNull(Me.GrdinfoTakafol.CurrentRow) And _
        Not IsNothing(Me.GrdinfoTakafol.CurrentRow) Then
            ' info carries the person's values from this form's controls, not from the grid row.
            ' Isar, Jensiat and StatusWife combos with no selection become 0, while region and
            ' marital status pass SelectedValue as it stands.
            Dim info As New ClsPrs.InfoTable
            info._Isar = IIf(IsNothing(CmbIsar.SelectedValue), 0, CmbIsar.SelectedValue)
            info._Jensiat = IIf(IsNothing(CmbJensiat.SelectedValue), 0, CmbJensiat.SelectedValue)
            info._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
            info._Status_Taahol = CmbTaahol.SelectedValue
            info._StatusWife_TbPrs = IIf(IsNothing(CmbStatusWife.SelectedValue), 0, CmbStatusWife.SelectedValue)
            info._Code = Me.TxtCode.Text
            info._Adress = TxtAddress.Text
            info._CMeli = TxtCmeli.Text
            info._Cshobe = TxtCshobe.Text
            info._Family = TxtFamily.Text
            info._kPosti = TxtKPosti.Text
            info._Mob = Txtmob.Text
            info._Name = TxtName.Text
            info._Nshobe = TxtNshobe.Text
            info._ShHesab = txtShHesab.Text
            info._Tel = TxtTel.Text
            ' A checked box is stored as -1 and an unchecked one as 0.
            info._InsuranceOmr_TbPrs = If(CkbInsuranceOmr_TbPrs.Checked, -1, 0)
            info._Dt_Ejra = _DtEjra_Global
            info._DtBorn = txtDtBorn.Text
            info._NFather = TxtNFather.Text
            info._ID_TbPrs = _Nserial

            Dim frm As New FrmInsertTakafol
            frm.StartPosition = FormStartPosition.Manual
            ' _Intialize runs before _info is assigned and before the controls below are filled
            ' from the grid row.
            frm._Intialize()
            frm._info = info
            frm._Form_State = ClsGlobal._state._Edit
            Dim IsValid As Boolean = True
            ' Each grid cell is copied only when it holds a value, so a DBNull or Nothing cell
            ' leaves that dialog control as _Intialize set it.
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Code_TbTakafol").Value) And _
                       Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Code_TbTakafol").Value) Then
                frm.TxtCode.Text = GrdinfoTakafol.CurrentRow.Cells("Code_TbTakafol").Value
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("DtBorn_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("DtBorn_TbTakafol").Value) Then
                frm.TxtDtBorn.Text = GrdinfoTakafol.CurrentRow.Cells("DtBorn_TbTakafol").Value
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Family_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Family_TbTakafol").Value) Then
                frm.TxtFamily.Text = GrdinfoTakafol.CurrentRow.Cells("Family_TbTakafol").Value
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value) And _
            Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value) Then
                ' For combo columns, a numeric cell selects by value, and a non-numeric cell sets
                ' the combo text from the cell's display Text. An empty cell clears the selection
                ' with SelectedIndex -1.
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value) Then
                    frm.CmbJensiat.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Value
                Else : frm.CmbJensiat.Text = GrdinfoTakafol.CurrentRow.Cells("Jensiat_TbTakafol").Text
                End If
            Else : frm.CmbJensiat.SelectedIndex = -1
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value) Then
                    frm.CmbNesbat.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Value
                Else : frm.CmbNesbat.Text = GrdinfoTakafol.CurrentRow.Cells("Nesbat_TbTakafol").Text
                End If
            Else : frm.CmbNesbat.SelectedIndex = -1
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value) Then
                    frm.CmbTaahol.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Value
                Else : frm.CmbTaahol.Text = GrdinfoTakafol.CurrentRow.Cells("Status_Taahol_TbTakafol").Text
                End If
            Else : frm.CmbTaahol.SelectedIndex = -1
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("Name_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("Name_TbTakafol").Value) Then
                frm.TxtFname.Text = GrdinfoTakafol.CurrentRow.Cells("Name_TbTakafol").Value
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("NFather_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("NFather_TbTakafol").Value) Then
                frm.TxtNFather.Text = GrdinfoTakafol.CurrentRow.Cells("NFather_TbTakafol").Value
            End If
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value) And _
           Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value) Then
                    frm.CmbOccupationState.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Value
                Else : frm.CmbOccupationState.Text = GrdinfoTakafol.CurrentRow.Cells("OccupationState_TbTakafol").Text()
                End If
            Else : frm.CmbOccupationState.SelectedIndex = -1
            End If
            ' StatusWife_TbPrs is read from the Takafol grid row, not from this form's
            ' CmbStatusWife.
            If Not IsDBNull(GrdinfoTakafol.CurrentRow.Cells("StatusWife_TbPrs").Value) And _
            Not IsNothing(GrdinfoTakafol.CurrentRow.Cells("StatusWife_TbPrs").Value) Then
                If IsNumeric(GrdinfoTakafol.CurrentRow.Cells("StatusWife_TbPrs").Value) Then
                    frm.CmbStatusWife.SelectedValue = GrdinfoTakafol.CurrentRow.Cells("StatusWife_TbPrs").Value
                Else : frm.CmbStatusWife.Text = GrdinfoTakafol.CurrentRow.Cells("StatusWife_TbPrs").Text
                End If
            Else : frm.CmbStatusWife.SelectedIndex = -1
            End If
            ' In the _None or _OK state, the dialog opens in _None state and its result is
            ' ignored. Any other state opens it in _Edit and saves only on OK.
            If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then
                frm._Form_State = ClsGlobal._state._None
                frm.ShowDialog()
            Else
                frm._Form_State = ClsGlobal._state._Edit
                If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' Builds the update record keyed by the person serial _Nserial and the grid
                    ' row's ID_TbTakafol.
                    Dim InfoTakafol As New ClsTbTakafolData.InfoTable
                    InfoTakafol._Id_TbPrs = _Nserial
                    InfoTakafol._ID_TbTakafol = CStr(GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value)

                    InfoTakafol._Code_TbTakafol = frm.TxtCode.Text
                    ' Each combo value is written only when something non-null is selected;
                    ' otherwise that InfoTakafol field keeps its default.
                    If Not IsDBNull(frm.CmbOccupationState.SelectedValue) And _
                        Not IsNothing(frm.CmbOccupationState.SelectedValue) Then
                        InfoTakafol._OccupationState_TbTakafol = CInt(frm.CmbOccupationState.SelectedValue)
                    End If
                    InfoTakafol._DtBorn_TbTakafol = frm.TxtDtBorn.Text
                    InfoTakafol._Family_TbTakafol = frm.TxtFamily.Text
                    If Not IsDBNull(frm.CmbJensiat.SelectedValue) And _
                        Not IsNothing(frm.CmbJensiat.SelectedValue) Then
                        InfoTakafol._Jensiat_TbTakafol = CInt(frm.CmbJensiat.SelectedValue)
                    End If
                    If Not IsDBNull(frm.CmbTaahol.SelectedValue) And _
                        Not IsNothing(frm.CmbTaahol.SelectedValue) Then
                        InfoTakafol._Status_Taahol_TbTakafol = CInt(frm.CmbTaahol.SelectedValue)
                    End If
                    InfoTakafol._Name_TbTakafol = frm.TxtFname.Text
                    If Not IsDBNull(frm.CmbNesbat.SelectedValue) And _
                        Not IsNothing(frm.CmbNesbat.SelectedValue) Then
                        InfoTakafol._Nesbat_TbTakafol = CInt(frm.CmbNesbat.SelectedValue)
                    End If
                    InfoTakafol._NFather_TbTakafol = frm.TxtNFather.Text

                    ' Seven edited columns are marked _Updated._Yes for _Update; the code column
                    ' gets no such flag.
                    InfoTakafol._Update_OccupationState_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Update_DtBorn_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Update_Family_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Update_Jensiat_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Update_Name_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Update_Nesbat_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Update_NFather_TbTakafol = ClsGlobal._Updated._Yes
                    InfoTakafol._Id_TbPrs = _Nserial
                    InfoTakafol._ID_TbTakafol = CStr(GrdinfoTakafol.CurrentRow.Cells("ID_TbTakafol").Value)
                    ' Records which user made the change.
                    InfoTakafol._ID_TbUser = ClsGlobal._CurrentUser
                    Dim objClsTbTakafol As New ClsTbTakafolAccess
                    ' _Update returns True on success, which shows the success message and may
                    ' trigger the person update below.
                    If objClsTbTakafol._Update(InfoTakafol) Then
                        MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Runs only when the person's Jensiat value is 2 and the marital status is
                        ' Motakafel.
                        If info._Jensiat = 2 And info._Status_Taahol = ClsGlobal._Taahol.Motakafel Then
                            ' A fresh ClsPrs.InfoTable holds only the person id and StatusWife, so
                            ' none of the screen values copied earlier go with it. A missing
                            ' wife-status selection writes 0.
                            info = New ClsPrs.InfoTable()
                            info._ID_TbPrs = InfoTakafol._Id_TbPrs
                            If Not IsNothing(frm.CmbStatusWife.SelectedValue) And _
                            Not IsDBNull(frm.CmbStatusWife.SelectedValue) Then
                                info._StatusWife_TbPrs = frm.CmbStatusWife.SelectedValue
                                info._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
                            Else
                                info._StatusWife_TbPrs = 0
                                info._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
                            End If
                            Dim objClsPrs As New ClsPrsAccess
                            objClsPrs._Update(info)
                        End If
                    Else
                        MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' The grid reloads after any OK dialog, whether the update succeeded or
                    ' failed.
                    _LoadData_Takafol(False)
                End If
            End If
        End If
    End Sub

End Class
