' Opens an edit dialog for the row selected in whichever grid has focus, then writes the changed
' values back through a data-access class. The handler branches on the focused tab page, and
' inside TbpTwo on the focused grid. Each branch copies the row's cells into a child insert form,
' guarding nulls and clamping numbers, and shows that form modally. When the parent state is _None
' or _OK, most branches open the dialog for viewing only. Otherwise the dialog is shown again
' until _Validation accepts it, an InfoTable with _Update flags is built and saved, and LoadData
' and _Set_Period refresh the view.
Imports ClsDbControl.ClsDbControl
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form
#Region "Form Events"
    ''' <summary>
    ''' Runs on the Edit command. Every branch reads the keys _Nserial and _Nserial_TbH580, and most
    ''' also read _Var_Type_For_Form and _DtEjra_Global, so these must be set before the command is
    ''' enabled. The field _Form_State decides whether a dialog saves. Each child form created here
    ''' is disposed in the branch that made it, whether or not anything was saved.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click

        ' Both comparisons are evaluated because And does not short-circuit. A state of _None or
        ' _OK is left as it is, and the TbpTwo and TbpThree branches then open their dialogs with
        ' state _None and skip saving. Any other state is forced to _Edit. For example, a parent
        ' in _OK stays in _OK and a later OK click there writes nothing.
        If _Form_State <> ClsGlobal._state._None And _Form_State <> ClsGlobal._state._OK Then
            _Form_State = ClsGlobal._state._Edit
        End If

        ' ActiveControl is the direct child of the form that holds focus, so the match is against
        ' the tab page, not the inner grid. If focus sits in a control whose name matches none of
        ' the three pages, no Case runs and the click does nothing.
        Select Case Me.ActiveControl.Name
            Case TbpOne.Name
                ' The IsNothing test is the working guard: with no current row, no dialog is
                ' created. This branch does not consult _Form_State, so the main record always
                ' opens in edit mode, even when the parent is in _None or _OK.
                If IsDBNull(grdinfo.CurrentRow) = False And IsNothing(grdinfo.CurrentRow) = False Then
                    Dim R As Boolean

                    Dim FrmHokm As FrmInsertHokm580
                    ' Saves the grid's row position in the shared field _Modify_Row. It is written
                    ' back after the dialog and after _Modify_Hokm, so the selection returns to
                    ' the edited row even if it moved in between.
                    _Modify_Row = grdinfo.Row


                    FrmHokm = New FrmInsertHokm580()
                    FrmHokm.StartPosition = FormStartPosition.Manual
                    FrmHokm._DtEjra_Global = _DtEjra_Global
                    ' The child's state and execution table are set before _Fill_Frm_Hokm, so the
                    ' fill runs with the child already in edit mode and holding the table it may
                    ' need.
                    FrmHokm._Form_State = ClsGlobal._state._Edit

                    ' Loads the record whose Id_TbHokm is in the current row into the child form's
                    ' controls and its info object. CType to Long fails if the cell is DBNull.
                    _Fill_Frm_Hokm(FrmHokm, CType(grdinfo.CurrentRow.Cells("Id_TbHokm").Value, Long))
                    ' R stays True while the user keeps confirming. It becomes False only when a
                    ' re-shown dialog is closed without OK, and that value both ends the
                    ' validation loop and blocks _Modify_Hokm.
                    R = True
                    FrmHokm.StartPosition = FormStartPosition.Manual
                    ' The position is set again before every ShowDialog, so the dialog opens at
                    ' the top-left corner each time it is re-shown after a failed validation.
                    FrmHokm.Location = New Point(5, 5)

                    If FrmHokm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        Dim Peroid_Bazneshstegi580 As Integer
                        ' The period is computed from the date texts the user confirmed, with the
                        ' three numeric arguments at 0 and the flag False. The result is handed
                        ' unchanged to _Modify_Hokm, so it must match the final dates. For that
                        ' reason it is recomputed after every re-show.
                        Peroid_Bazneshstegi580 = _
                            ClsGlobal.Calc_Per_Bazneshastegi(FrmHokm.TxtDtStart.Text, FrmHokm.TxtDtEnd.Text, 0, 0, 0, False)
' Validation loop target. If _Validation returns False, the dialog is shown again. OK recomputes
' the period and jumps back here for another check. Cancel sets R to False, so the If R test on
' the next pass falls straight through. The loop can only end with a passing validation or a
' cancel.
redo_New:
                        If R Then
                            ' The type argument is _Shaghel when the type combo has a selection
                            ' whose SelectedValue is DBNull or Nothing. In every other case it is
                            ' the raw SelectedValue. The row passed in is built by
                            ' _Fill_Var_Row_ClsHokm from the child's info object and the two keys,
                            ' so validation sees the edited values.
                            If _Validation(FrmHokm.TxtDtStart.Text, FrmHokm.TxtDtEnd.Text, _Fill_Var_Row_ClsHokm(FrmHokm.info, _Nserial_TbH580, _Nserial), IIf(FrmHokm.cmbTypeHokm.SelectedIndex <> -1 AndAlso (IsDBNull(FrmHokm.cmbTypeHokm.SelectedValue) Or IsNothing(FrmHokm.cmbTypeHokm.SelectedValue)), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, FrmHokm.cmbTypeHokm.SelectedValue), "") = False Then
                                FrmHokm.StartPosition = FormStartPosition.Manual
                                FrmHokm.Location = New Point(5, 5)
                                ' Any result other than OK counts as abandoning the edit. The
                                ' period is still recomputed and the GoTo still runs, but with R
                                ' False nothing else happens on the next pass.
                                If FrmHokm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                                    R = False
                                End If
                                Peroid_Bazneshstegi580 = _
                                    ClsGlobal.Calc_Per_Bazneshastegi(FrmHokm.TxtDtStart.Text, FrmHokm.TxtDtEnd.Text, 0, 0, 0, False)
                                GoTo redo_New
                            End If
                        End If

                        ' Restores the saved row before _Modify_Hokm runs. That method receives
                        ' the child form, not the grid row, so the restore only affects what the
                        ' user sees selected.
                        grdinfo.Row = _Modify_Row
                        If R Then
                            ' Saves the main record with the values confirmed in the dialog, the
                            ' execution table, both keys, the shared objClsHokm instance and the
                            ' period computed above. It is skipped when the user cancelled during
                            ' the validation loop.
                            _Modify_Hokm(FrmHokm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, Peroid_Bazneshstegi580)
                        End If
                    End If

                    grdinfo.Row = _Modify_Row
                    ' The grid row is restored again and the child form is released on every path
                    ' of this branch, whether or not the first dialog returned OK.
                    FrmHokm.Dispose()
                End If

            ' This tab holds four grids, and a second Select on the page's own ActiveControl picks
            ' the one that has focus. Each grid has its own dialog type, data-access class and
            ' section number passed to LoadData.
            Case TbpTwo.Name

                Select Case TbpTwo.ActiveControl.Name
                    Case grdInfoOne.Name
                        ' Without a current row, no form is created in this grid's case. This
                        ' differs from the Two and Three cases below, which create and initialise
                        ' the form before checking for a row.
                        If IsDBNull(grdInfoOne.CurrentRow) = False And IsNothing(grdInfoOne.CurrentRow) = False Then
                            Dim R As Boolean
                            Dim FrmTbOne As New FrmInsert580One
                            FrmTbOne._Var_Type_For_Form = _Var_Type_For_Form
                            FrmTbOne.Info._Id_TbPrs = _Nserial
                            FrmTbOne.Info._ID_TbH580 = _Nserial_TbH580
                            FrmTbOne.StartPosition = FormStartPosition.Manual
                            FrmTbOne._Form_State = ClsGlobal._state._Edit
                            ' _Initializ runs after the keys, type and state are set and before
                            ' any control is filled from the grid. The row values written below
                            ' are therefore the last ones written into the controls.
                            FrmTbOne._Initializ()

                            FrmTbOne._dt_Ejra = _DtEjra_Global

                            ' The description cell can hold a domain id or plain text. A numeric
                            ' value is selected by id. Text is looked up by name in the domain
                            ' table for this section, and when the lookup cannot pick a single
                            ' row, a temporary entry is created so the text still shows in the
                            ' combo.
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("Sharhe_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("Sharhe_TbOne").Value) = False Then
                                If IsNumeric(grdInfoOne.CurrentRow.Cells("Sharhe_TbOne").Value) Then
                                    FrmTbOne.CmbSharhe.SelectedValue = grdInfoOne.CurrentRow.Cells("Sharhe_TbOne").Value
                                Else
                                    Dim dv As New DataView
                                    dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_One, False)
                                    ' The text is normalised by _FixFarsi_Hokm and each single
                                    ' quote is doubled, which is the escape DataView RowFilter
                                    ' expects inside a quoted literal. For example, the text ab'c
                                    ' becomes the filter Name_Domain='ab''c'.
                                    dv.RowFilter = "Name_Domain='" + CStr(ClsGlobal._FixFarsi_Hokm(grdInfoOne.CurrentRow.Cells("Sharhe_TbOne").Value)).Replace("'", "''") + "'"
                                    ' Only an exact single match is selected directly. Zero
                                    ' matches, or several rows with the same name, both fall to
                                    ' the Else branch, which adds a new row.
                                    If dv.Count = 1 Then
                                        FrmTbOne.CmbSharhe.SelectedValue = dv.Item(0)("Id_Domain")
                                    Else
                                        Dim R2 As DataRow = dv.Table.NewRow()
                                        R2("Name_Domain") = ClsGlobal._FixFarsi_Hokm(grdInfoOne.CurrentRow.Cells("Sharhe_TbOne").Value)
                                        ' The new row's id is the number of members in the
                                        ' _Type_Savabegh_One enum, converted to text. For example,
                                        ' if that enum declares 6 members, the row gets Id_Domain
                                        ' "6". The row is added only to the in-memory table behind
                                        ' this view.
                                        R2("Id_Domain") = CType([Enum].GetValues(GetType(ClsGlobal._Type_Savabegh_One)).LongLength, String)
                                        dv.Table.Rows.Add(R2)
                                        ' The combo is rebound to the filtered view, which now
                                        ' contains the added row, so setting SelectedValue right
                                        ' after can find the new id.
                                        FrmTbOne.CmbSharhe.DataSource = dv
                                        FrmTbOne.CmbSharhe.SelectedValue = R2("Id_Domain")
                                    End If
                                End If
                            End If

                            ' The row key and the transfer key are copied into the child's info
                            ' object only when present, so a missing transfer key leaves whatever
                            ' value the info object already held.
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) = False Then
                                FrmTbOne.Info._ID_TabOne = grdInfoOne.CurrentRow.Cells("ID_TabOne").Value
                            End If

                            If IsDBNull(grdInfoOne.CurrentRow.Cells("ID_TabOne_Transfer").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("ID_TabOne_Transfer").Value) = False Then
                                FrmTbOne.Info._ID_TabOne_Transfer = grdInfoOne.CurrentRow.Cells("ID_TabOne_Transfer").Value
                            End If


                            ' Cell values are assigned to Text through late-bound conversion. Null
                            ' cells leave the date or description box as _Initializ left it.
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("EndDate_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("EndDate_TbOne").Value) = False Then
                                FrmTbOne.TxtEndDate.Text = grdInfoOne.CurrentRow.Cells("EndDate_TbOne").Value
                            End If
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("SharheBime_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("SharheBime_TbOne").Value) = False Then
                                FrmTbOne.TxtSharheBime.Text = grdInfoOne.CurrentRow.Cells("SharheBime_TbOne").Value
                            End If
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("StartDate_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("StartDate_TbOne").Value) = False Then
                                FrmTbOne.TxtStartDate.Text = grdInfoOne.CurrentRow.Cells("StartDate_TbOne").Value
                            End If

                            ' Values below or above the spin box range are pinned to Minimum or
                            ' Maximum before assignment, because setting a NumericUpDown outside
                            ' its range throws. For example, with a range of 0 to 29, a stored 31
                            ' shows as 29 and a stored -1 shows as 0. The comparison against the
                            ' Object cell value is late-bound.
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("Days_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("Days_TbOne").Value) = False Then
                                If grdInfoOne.CurrentRow.Cells("Days_TbOne").Value < FrmTbOne.NumDay.Minimum Then
                                    FrmTbOne.NumDay.Value = FrmTbOne.NumDay.Minimum
                                ElseIf grdInfoOne.CurrentRow.Cells("Days_TbOne").Value > FrmTbOne.NumDay.Maximum Then
                                    FrmTbOne.NumDay.Value = FrmTbOne.NumDay.Maximum
                                Else
                                    FrmTbOne.NumDay.Value = grdInfoOne.CurrentRow.Cells("Days_TbOne").Value
                                End If
                            End If
                            ' The same clamp is applied to the insurance days, months, years and
                            ' insurance fields below. Whatever value the spin box ends up showing
                            ' is what the save later writes back.
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("DaysBime_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("DaysBime_TbOne").Value) = False Then
                                If grdInfoOne.CurrentRow.Cells("DaysBime_TbOne").Value < FrmTbOne.NumDayBime.Minimum Then
                                    FrmTbOne.NumDayBime.Value = FrmTbOne.NumDayBime.Minimum
                                ElseIf grdInfoOne.CurrentRow.Cells("DaysBime_TbOne").Value > FrmTbOne.NumDay.Maximum Then
                                    FrmTbOne.NumDayBime.Value = FrmTbOne.NumDayBime.Maximum
                                Else
                                    FrmTbOne.NumDayBime.Value = grdInfoOne.CurrentRow.Cells("DaysBime_TbOne").Value
                                End If
                            End If
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("Month_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("Month_TbOne").Value) = False Then
                                If grdInfoOne.CurrentRow.Cells("Month_TbOne").Value < FrmTbOne.NumMonth.Minimum Then
                                    FrmTbOne.NumMonth.Value = FrmTbOne.NumMonth.Minimum
                                ElseIf grdInfoOne.CurrentRow.Cells("Month_TbOne").Value > FrmTbOne.NumMonth.Maximum Then
                                    FrmTbOne.NumMonth.Value = FrmTbOne.NumMonth.Maximum
                                Else
                                    FrmTbOne.NumMonth.Value = grdInfoOne.CurrentRow.Cells("Month_TbOne").Value
                                End If
                            End If
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("MonthsBime_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("MonthsBime_TbOne").Value) = False Then
                                If grdInfoOne.CurrentRow.Cells("MonthsBime_TbOne").Value < FrmTbOne.NumMonthBime.Minimum Then
                                    FrmTbOne.NumMonthBime.Value = FrmTbOne.NumMonthBime.Minimum
                                ElseIf grdInfoOne.CurrentRow.Cells("MonthsBime_TbOne").Value > FrmTbOne.NumMonthBime.Maximum Then
                                    FrmTbOne.NumMonthBime.Value = FrmTbOne.NumMonthBime.Maximum
                                Else
                                    FrmTbOne.NumMonthBime.Value = grdInfoOne.CurrentRow.Cells("MonthsBime_TbOne").Value
                                End If
                            End If
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("Years_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("Years_TbOne").Value) = False Then
                                If grdInfoOne.CurrentRow.Cells("Years_TbOne").Value < FrmTbOne.NumYear.Minimum Then
                                    FrmTbOne.NumYear.Value = FrmTbOne.NumYear.Minimum
                                ElseIf grdInfoOne.CurrentRow.Cells("Years_TbOne").Value > FrmTbOne.NumYear.Maximum Then
                                    FrmTbOne.NumYear.Value = FrmTbOne.NumYear.Maximum
                                Else
                                    FrmTbOne.NumYear.Value = grdInfoOne.CurrentRow.Cells("Years_TbOne").Value
                                End If
                            End If
                            If IsDBNull(grdInfoOne.CurrentRow.Cells("YearsBime_TbOne").Value) = False And IsNothing(grdInfoOne.CurrentRow.Cells("YearsBime_TbOne").Value) = False Then
                                If grdInfoOne.CurrentRow.Cells("YearsBime_TbOne").Value < FrmTbOne.NumYearBime.Minimum Then
                                    FrmTbOne.NumYearBime.Value = FrmTbOne.NumYearBime.Minimum
                                ElseIf grdInfoOne.CurrentRow.Cells("YearsBime_TbOne").Value > FrmTbOne.NumYearBime.Maximum Then
                                    FrmTbOne.NumYearBime.Value = FrmTbOne.NumYearBime.Maximum
                                Else
                                    FrmTbOne.NumYearBime.Value = grdInfoOne.CurrentRow.Cells("YearsBime_TbOne").Value
                                End If
                            End If

                            FrmTbOne.StartPosition = FormStartPosition.Manual
                            ' With the parent in _None or _OK, the dialog is view-only. Its result
                            ' is ignored, and there is no save, no LoadData and no _Set_Period for
                            ' this grid.
                            If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then
                                FrmTbOne._Form_State = ClsGlobal._state._None
                                FrmTbOne.ShowDialog()
                            Else
                                ' In the editing path, R starts True here. It turns False only
                                ' when the re-shown dialog is cancelled inside the validation
                                ' loop.
                                R = True
                                FrmTbOne._Form_State = ClsGlobal._state._Edit
                                If FrmTbOne.ShowDialog = Windows.Forms.DialogResult.OK Then

' Validation loop for this grid. The row built by _Fill_Var_Row_ClsTbOne, the two dates, the fixed
' type _Shaghel and the combo text are checked. On failure the dialog is shown again. OK repeats
' the check and anything else sets R to False. For example, if the first OK fails and the second
' passes, the code falls through to the save with R True.
redo:
                                    If _Validation(FrmTbOne.TxtStartDate.Text, FrmTbOne.TxtEndDate.Text, _Fill_Var_Row_ClsTbOne(FrmTbOne.Info, _Nserial_TbH580, _Nserial), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, FrmTbOne.CmbSharhe.Text) = False Then
                                        If FrmTbOne.ShowDialog <> Windows.Forms.DialogResult.OK Then
                                            R = False
                                        Else
                                            GoTo redo
                                        End If
                                    End If

                                    If R = True Then
                                        ' A fresh InfoTable is filled from the dialog's controls
                                        ' rather than from the child's Info object, so the save
                                        ' reflects exactly what the controls show after
                                        ' validation.
                                        Dim InfoClsTbOne As New ClsTbOne.InfoTable
                                        InfoClsTbOne._Days = FrmTbOne.NumDay.Value
                                        InfoClsTbOne._DaysBime = FrmTbOne.NumDayBime.Value
                                        ' A date is copied only when its text differs from the
                                        ' literal "1   /  /". For that text the InfoTable date
                                        ' stays at its default value.
                                        If FrmTbOne.TxtEndDate.Text <> "1   /  /" And FrmTbOne.TxtEndDate.Text <> "1   /  /" Then
                                            InfoClsTbOne._EndDate = FrmTbOne.TxtEndDate.Text
                                        End If
                                        InfoClsTbOne._Month = FrmTbOne.NumMonth.Value
                                        InfoClsTbOne._MonthsBime = FrmTbOne.NumMonthBime.Value
                                        InfoClsTbOne._Sharhe = FrmTbOne.CmbSharhe.Text
                                        InfoClsTbOne._SharheBime = FrmTbOne.TxtSharheBime.Text


                                        If FrmTbOne.TxtStartDate.Text <> "1   /  /" And FrmTbOne.TxtStartDate.Text <> "1   /  /" Then
                                            InfoClsTbOne._StartDate = FrmTbOne.TxtStartDate.Text
                                        End If
                                        InfoClsTbOne._Years = FrmTbOne.NumYear.Value
                                        InfoClsTbOne._YearsBime = FrmTbOne.NumYearBime.Value
                                        '-----------------------------------------------------------
                                        InfoClsTbOne._Update_Days = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_DaysBime = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_EndDate = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_Month = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_MonthsBime = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_Sharhe = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_SharheBime = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_StartDate = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_Years = ClsGlobal._Updated._Yes
                                        InfoClsTbOne._Update_YearsBime = ClsGlobal._Updated._Yes
                                        '------------------------------------------------
                                        InfoClsTbOne._Id_TbPrs = CLng(CStr(_Nserial))
                                        InfoClsTbOne._ID_TbH580 = CLng(CStr(_Nserial_TbH580))
                                        '--------------------------------
                                        If IsDBNull(grdInfoOne.CurrentRow.Cells("ID_TabOne").Value) = False Then
                                            InfoClsTbOne._ID_TabOne = grdInfoOne.CurrentRow.Cells("ID_TabOne").Value
                                        End If
                                        InfoClsTbOne._ID_TBUser = ClsGlobal._CurrentUser

                                        InfoClsTbOne._Type_For_Form_TbOne = CInt(_Var_Type_For_Form)
                                        ' The global boolean setting is stored as 1 or 0. The
                                        ' form-type code is the numeric value of
                                        ' _Var_Type_For_Form.
                                        InfoClsTbOne._By_Sanavat_Bime_TbOne = IIf(ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36, 1, 0)

                                        Dim Tb As New ClsTbOneAccess
                                        ' _Update reports success as a Boolean. On success an
                                        ' information box is shown and the two _View_Validation
                                        ' flags are cleared. On failure an error box is shown and
                                        ' the flags keep their values.
                                        If Tb._Update(InfoClsTbOne) = True Then
                                            MessageBox.Show("عملیات ویرایش با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
                                            _View_Validation_DtOzv = False
                                            _View_Validation_Made29_P7T = False
                                        Else
                                            MessageBox.Show("خطا در ویرایش اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, _
                                               MessageBoxIcon.Error)
                                        End If

                                    End If
                                End If

                                ' The reload sits outside the dialog-result test. Section 1 is
                                ' reloaded and _Set_Period recalculated even when the first dialog
                                ' was cancelled or the save failed. _Set_Period runs after
                                ' LoadData, so it works on the refreshed data.
                                LoadData(1, True)
                                _Set_Period()
                            End If

                            FrmTbOne.Dispose()
                        End If
                    ' Unlike the first grid, this dialog is created, keyed and initialised before
                    ' the current-row check. It is disposed at the end of the case even when no
                    ' row exists and it was never shown.
                    Case GrdinfoTwo.Name
                        Dim frm As New FrmInsert580TwoThree
                        frm.StartPosition = FormStartPosition.Manual
                        frm._FormType = FrmInsert580TwoThree._Type.Two
                        frm._Form_State = ClsGlobal._state._Edit
                        frm._Var_Type_For_Form = _Var_Type_For_Form
                        ''----------------Initializ Primary Key'''

                        frm.infoClsTbTwo._Id_TbPrs = _Nserial
                        frm.infoClsTbTwo._ID_TbH580 = _Nserial_TbH580


                        frm._Intialize()
                        ' The check box is disabled after _Intialize for this section, so the user
                        ' can see the stored flag below but not change it here.
                        frm.CkbNoSubract.Enabled = False
                        ' Every cell copy, the display and the save for this grid happen inside
                        ' this row check.
                        If IsDBNull(GrdinfoTwo.CurrentRow) = False And IsNothing(GrdinfoTwo.CurrentRow) = False Then

                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) = False Then
                                frm.infoClsTbTwo._ID_TbTwo = GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value
                            End If

                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo_Transfer").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo_Transfer").Value) = False Then
                                frm.infoClsTbTwo._ID_TbTwo_Transfer = GrdinfoTwo.CurrentRow.Cells("ID_TbTwo_Transfer").Value
                            End If

                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("EndDate_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("EndDate_TbTwo").Value) = False Then
                                frm.TxtEndDate.Text = GrdinfoTwo.CurrentRow.Cells("EndDate_TbTwo").Value
                            End If

                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("StartDate_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("StartDate_TbTwo").Value) = False Then
                                frm.TxtStartDate.Text = GrdinfoTwo.CurrentRow.Cells("StartDate_TbTwo").Value
                            End If
                            ''----------------------------------------------------------------------------
                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("Sharhe_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("Sharhe_TbTwo").Value) = False Then
                                If IsNumeric(GrdinfoTwo.CurrentRow.Cells("Sharhe_TbTwo").Value) Then
                                    frm.CmbSharhe.SelectedValue = GrdinfoTwo.CurrentRow.Cells("Sharhe_TbTwo").Value
                                Else
                                    Dim dv As New DataView
                                    dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_Two, False)
                                    dv.RowFilter = "Name_Domain='" + CStr(ClsGlobal._FixFarsi_Hokm(GrdinfoTwo.CurrentRow.Cells("Sharhe_TbTwo").Value)).Replace("'", "''") + "'"
                                    If dv.Count = 1 Then
                                        frm.CmbSharhe.SelectedValue = dv.Item(0)("Id_Domain")
                                    Else
                                        Dim R2 As DataRow = dv.Table.NewRow()
                                        R2("Name_Domain") = ClsGlobal._FixFarsi_Hokm(GrdinfoTwo.CurrentRow.Cells("Sharhe_TbTwo").Value)
                                        R2("Id_Domain") = CType([Enum].GetValues(GetType(ClsGlobal._Type_Savabegh_Two)).LongLength, String)
                                        dv.Table.Rows.Add(R2)
                                        frm.CmbSharhe.DataSource = dv
                                        frm.CmbSharhe.SelectedValue = R2("Id_Domain")
                                    End If
                                End If
                            End If
                            ''---------------------------------------------------------------------------
                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("Days_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("Days_TbTwo").Value) = False Then
                                If GrdinfoTwo.CurrentRow.Cells("Days_TbTwo").Value < frm.NumDay.Minimum Then
                                    frm.NumDay.Value = frm.NumDay.Minimum
                                ElseIf GrdinfoTwo.CurrentRow.Cells("Days_TbTwo").Value > frm.NumDay.Maximum Then
                                    frm.NumDay.Value = frm.NumDay.Maximum
                                Else
                                    frm.NumDay.Value = GrdinfoTwo.CurrentRow.Cells("Days_TbTwo").Value
                                End If
                            End If

                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("Months_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("Months_TbTwo").Value) = False Then
                                If GrdinfoTwo.CurrentRow.Cells("Months_TbTwo").Value < frm.NumMonth.Minimum Then
                                    frm.NumMonth.Value = frm.NumMonth.Minimum
                                ElseIf GrdinfoTwo.CurrentRow.Cells("Months_TbTwo").Value > frm.NumMonth.Maximum Then
                                    frm.NumMonth.Value = frm.NumMonth.Maximum
                                Else
                                    frm.NumMonth.Value = GrdinfoTwo.CurrentRow.Cells("Months_TbTwo").Value
                                End If
                            End If

                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("Years_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("Years_TbTwo").Value) = False Then
                                If GrdinfoTwo.CurrentRow.Cells("Years_TbTwo").Value < frm.NumYear.Minimum Then
                                    frm.NumYear.Value = frm.NumYear.Minimum
                                ElseIf GrdinfoTwo.CurrentRow.Cells("Years_TbTwo").Value > frm.NumYear.Maximum Then
                                    frm.NumYear.Value = frm.NumYear.Maximum
                                Else
                                    frm.NumYear.Value = GrdinfoTwo.CurrentRow.Cells("Years_TbTwo").Value
                                End If
                            End If
                            ' The check box is ticked only when the stored value equals 1. A null
                            ' cell or any other value unticks it explicitly.
                            If IsDBNull(GrdinfoTwo.CurrentRow.Cells("AccetedInSanavat_TbTwo").Value) = False And IsNothing(GrdinfoTwo.CurrentRow.Cells("AccetedInSanavat_TbTwo").Value) = False Then
                                If GrdinfoTwo.CurrentRow.Cells("AccetedInSanavat_TbTwo").Value = 1 Then
                                    frm.CkbNoSubract.Checked = True
                                Else
                                    frm.CkbNoSubract.Checked = False
                                End If
                            Else
                                frm.CkbNoSubract.Checked = False
                            End If

                            '-------------------------------------

                            Dim R As Boolean = True

                            If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then

                                frm._Form_State = ClsGlobal._state._None
                                frm.ShowDialog()
                            Else
                                frm._Form_State = ClsGlobal._state._Edit
                                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
redo_TbTwo:
                                    ' The same re-show loop as the first grid, except that an
                                    ' empty string is passed in place of a description text.
                                    If _Validation(frm.TxtStartDate.Text, frm.TxtEndDate.Text, _Fill_Var_Row_ClsTbTwo(frm.infoClsTbTwo, _Nserial_TbH580, _Nserial), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, "") = False Then
                                        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                                            R = False
                                        Else
                                            GoTo redo_TbTwo
                                        End If
                                    End If
                                    If R = True Then
                                        Dim InfoClsTbtwo As New ClsTbTwo.InfoTable
                                        InfoClsTbtwo._Days = frm.NumDay.Value
                                        ' Dates equal to the literal "1   /  /" are not copied, so
                                        ' those InfoTable dates keep their default value.
                                        If frm.TxtEndDate.Text <> "1   /  /" And frm.TxtEndDate.Text <> "1   /  /" Then
                                            InfoClsTbtwo._EndDate = frm.TxtEndDate.Text
                                        End If
                                        InfoClsTbtwo._Months = frm.NumMonth.Value
                                        InfoClsTbtwo._Sharhe = frm.CmbSharhe.Text

                                        If frm.TxtStartDate.Text <> "1   /  /" And frm.TxtStartDate.Text <> "1   /  /" Then
                                            InfoClsTbtwo._StartDate = frm.TxtStartDate.Text
                                        End If
                                        InfoClsTbtwo._Years = frm.NumYear.Value
                                        ' The tick state is saved as 1 or 0. The flag cannot
                                        ' change in this dialog, so the value saved is the one
                                        ' loaded above.
                                        InfoClsTbtwo._AccetedInSanavat_TbTwo = IIf(frm.CkbNoSubract.Checked = True, 1, 0)
                                        InfoClsTbtwo._Type_For_Form_TbTwo = CInt(_Var_Type_For_Form)
                                        ''------------------Update Fielde Shod'''''''''''''''

                                        InfoClsTbtwo._Update_Days = ClsGlobal._Updated._Yes
                                        InfoClsTbtwo._Update_EndDate = ClsGlobal._Updated._Yes
                                        InfoClsTbtwo._Update_Months = ClsGlobal._Updated._Yes
                                        InfoClsTbtwo._Update_Sharhe = ClsGlobal._Updated._Yes
                                        InfoClsTbtwo._Update_StartDate = ClsGlobal._Updated._Yes
                                        InfoClsTbtwo._Update_Years = ClsGlobal._Updated._Yes
                                        InfoClsTbtwo._Update_AccetedInSanavat_TbTwo = ClsGlobal._Updated._Yes
                                        ' The update flag for the form type comes from a Boolean
                                        ' comparison. In VB, CInt(True) is -1 and CInt(False) is
                                        ' 0, and that number is cast to _Updated. Its outcome
                                        ' therefore depends on whether _Var_Type_For_Form equals
                                        ' _Form580.
                                        InfoClsTbtwo._Update_Type_For_Form_TbTwo = CType(CInt(_Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580), ClsGlobal._Updated)
                                        ''---------------------------''


                                        InfoClsTbtwo._Id_TbPrs = CLng(CStr(_Nserial))
                                        InfoClsTbtwo._ID_TbH580 = CLng(CStr(_Nserial_TbH580))

                                        If IsDBNull(GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value) = False Then
                                            InfoClsTbtwo._ID_TbTwo = GrdinfoTwo.CurrentRow.Cells("ID_TbTwo").Value
                                        End If
                                        InfoClsTbtwo._ID_TbUser = ClsGlobal._CurrentUser
                                        InfoClsTbtwo._Type_For_Form_TbTwo = CInt(_Var_Type_For_Form)


                                        Dim Tb2 As New ClsTbTwoAccess
                                        If Tb2._Update(InfoClsTbtwo) = True Then
                                            MessageBox.Show("عملیات ویرایش با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
                                        Else
                                            MessageBox.Show("خطا در ویرایش اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                    End If

                                    ' Here the reload of section 2 and _Set_Period sit inside the
                                    ' test on the first dialog's result. A cancelled first dialog
                                    ' leaves this grid un-refreshed, unlike sections 1, 3 and 4.
                                    LoadData(2, True)
                                    _Set_Period()
                                End If
                            End If
                        End If
                        ' Disposes the dialog on every path of this case, including when no row
                        ' was selected.
                        frm.Dispose()
                    ' Same form class as the Two case, switched to its Three layout. The keys go
                    ' into infoClsTbThree instead of infoClsTbTwo.
                    Case GrdinfoThree.Name
                        Dim frm As New FrmInsert580TwoThree
                        frm.StartPosition = FormStartPosition.Manual
                        frm._FormType = FrmInsert580TwoThree._Type.Three
                        frm._Form_State = ClsGlobal._state._Edit
                        frm._Var_Type_For_Form = _Var_Type_For_Form
                        frm.infoClsTbThree._Id_TbPrs = _Nserial
                        frm.infoClsTbThree._ID_TbH580 = _Nserial_TbH580

                        frm._Intialize()
                        If IsDBNull(GrdinfoThree.CurrentRow) = False And IsNothing(GrdinfoThree.CurrentRow) = False Then

                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) = False Then
                                frm.infoClsTbThree._ID_TbThree = GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value
                            End If

                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("ID_TbThree_Transfer").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("ID_TbThree_Transfer").Value) = False Then
                                frm.infoClsTbThree._ID_TbThree_Transfer = GrdinfoThree.CurrentRow.Cells("ID_TbThree_Transfer").Value
                            End If

                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("EndDate_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("EndDate_TbThree").Value) = False Then
                                frm.TxtEndDate.Text = GrdinfoThree.CurrentRow.Cells("EndDate_TbThree").Value
                            End If

                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("StartDate_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("StartDate_TbThree").Value) = False Then
                                frm.TxtStartDate.Text = GrdinfoThree.CurrentRow.Cells("StartDate_TbThree").Value
                            End If

                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("Sharhe_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("Sharhe_TbThree").Value) = False Then
                                If IsNumeric(GrdinfoThree.CurrentRow.Cells("Sharhe_TbThree").Value) Then
                                    frm.CmbSharhe.SelectedValue = GrdinfoThree.CurrentRow.Cells("Sharhe_TbThree").Value
                                Else
                                    Dim dv As New DataView
                                    dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_Three, False)
                                    dv.RowFilter = "Name_Domain='" + CStr(ClsGlobal._FixFarsi_Hokm(GrdinfoThree.CurrentRow.Cells("Sharhe_TbThree").Value)).Replace("'", "''") + "'"
                                    If dv.Count = 1 Then
                                        frm.CmbSharhe.SelectedValue = dv.Item(0)("Id_Domain")
                                    Else
                                        Dim R2 As DataRow = dv.Table.NewRow()
                                        R2("Name_Domain") = ClsGlobal._FixFarsi_Hokm(GrdinfoThree.CurrentRow.Cells("Sharhe_TbThree").Value)
                                        R2("Id_Domain") = CType([Enum].GetValues(GetType(ClsGlobal._Type_Savabegh_Three)).LongLength, String)
                                        dv.Table.Rows.Add(R2)
                                        frm.CmbSharhe.DataSource = dv
                                        frm.CmbSharhe.SelectedValue = R2("Id_Domain")
                                    End If
                                End If
                            End If

                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("Days_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("Days_TbThree").Value) = False Then
                                If GrdinfoThree.CurrentRow.Cells("Days_TbThree").Value < frm.NumDay.Minimum Then
                                    frm.NumDay.Value = frm.NumDay.Minimum
                                ElseIf GrdinfoThree.CurrentRow.Cells("Days_TbThree").Value > frm.NumDay.Maximum Then
                                    frm.NumDay.Value = frm.NumDay.Maximum
                                Else
                                    frm.NumDay.Value = GrdinfoThree.CurrentRow.Cells("Days_TbThree").Value
                                End If
                            End If
                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("Months_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("Months_TbThree").Value) = False Then
                                If GrdinfoThree.CurrentRow.Cells("Months_TbThree").Value < frm.NumMonth.Minimum Then
                                    frm.NumMonth.Value = frm.NumMonth.Minimum
                                ElseIf GrdinfoThree.CurrentRow.Cells("Months_TbThree").Value > frm.NumMonth.Maximum Then
                                    frm.NumMonth.Value = frm.NumMonth.Maximum
                                Else
                                    frm.NumMonth.Value = GrdinfoThree.CurrentRow.Cells("Months_TbThree").Value
                                End If
                            End If
                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("Years_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("Years_TbThree").Value) = False Then
                                If GrdinfoThree.CurrentRow.Cells("Years_TbThree").Value < frm.NumYear.Minimum Then
                                    frm.NumYear.Value = frm.NumYear.Minimum
                                ElseIf GrdinfoThree.CurrentRow.Cells("Years_TbThree").Value > frm.NumYear.Maximum Then
                                    frm.NumYear.Value = frm.NumYear.Maximum
                                Else
                                    frm.NumYear.Value = GrdinfoThree.CurrentRow.Cells("Years_TbThree").Value
                                End If
                            End If
                            ' Only a stored value of 1 ticks the box. Any other value, or a null
                            ' cell, leaves the check box as _Intialize set it.
                            If IsDBNull(GrdinfoThree.CurrentRow.Cells("AccetedInSanavat_TbThree").Value) = False And IsNothing(GrdinfoThree.CurrentRow.Cells("AccetedInSanavat_TbThree").Value) = False Then
                                If GrdinfoThree.CurrentRow.Cells("AccetedInSanavat_TbThree").Value = 1 Then
                                    frm.CkbNoSubract.Checked = True
                                End If
                            End If

                            '-------------------------------------

                            Dim R As Boolean = True

                            If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then
                                frm._Form_State = ClsGlobal._state._None
                                frm.ShowDialog()
                            Else
                                frm._Form_State = ClsGlobal._state._Edit
                                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
redo_TbThree:
                                    ' The re-show validation loop for this grid. The row is built
                                    ' by _Fill_Var_Row_ClsTbThree and an empty description text is
                                    ' passed.
                                    If _Validation(frm.TxtStartDate.Text, frm.TxtEndDate.Text, _Fill_Var_Row_ClsTbThree(frm.infoClsTbThree, _Nserial_TbH580, _Nserial), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, "") = False Then
                                        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                                            R = False
                                        Else
                                            GoTo redo_TbThree
                                        End If
                                    End If
                                    If R = True Then
                                        Dim InfoClsTbTree As New ClsTbThree.InfoTable
                                        InfoClsTbTree._Days = frm.NumDay.Value
                                        If frm.TxtEndDate.Text <> "1   /  /" And frm.TxtEndDate.Text <> "1   /  /" Then
                                            InfoClsTbTree._EndDate = frm.TxtEndDate.Text
                                        End If
                                        InfoClsTbTree._Months = frm.NumMonth.Value
                                        InfoClsTbTree._Sharhe = frm.CmbSharhe.Text

                                        If frm.TxtStartDate.Text <> "1   /  /" And frm.TxtStartDate.Text <> "1   /  /" Then
                                            InfoClsTbTree._StartDate = frm.TxtStartDate.Text
                                        End If
                                        InfoClsTbTree._Years = frm.NumYear.Value

                                        ' The check box is enabled in this layout, so any change
                                        ' the user made is saved as 1 or 0.
                                        If frm.CkbNoSubract.Checked Then
                                            InfoClsTbTree._AccetedInSanavat_TbThree = 1
                                        Else
                                            InfoClsTbTree._AccetedInSanavat_TbThree = 0
                                        End If
                                        ''-------------Update fields

                                        InfoClsTbTree._Update_AccetedInSanavat_TbThree = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Update_Days = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Update_EndDate = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Update_Months = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Update_Sharhe = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Update_StartDate = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Update_Years = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Type_For_Form_TbThree = CInt(_Var_Type_For_Form)
                                        ' Unlike the Two case, the form-type update flag is always
                                        ' _Yes here. The form-type value is assigned twice with
                                        ' the same value.
                                        InfoClsTbTree._Update_Type_For_Form_TbThree = ClsGlobal._Updated._Yes
                                        InfoClsTbTree._Id_TbPrs = CLng(CStr(_Nserial))
                                        InfoClsTbTree._ID_TbH580 = CLng(CStr(_Nserial_TbH580))
                                        If IsDBNull(GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value) = False Then
                                            InfoClsTbTree._ID_TbThree = GrdinfoThree.CurrentRow.Cells("ID_TbThree").Value
                                        End If
                                        InfoClsTbTree._ID_TbUser = ClsGlobal._CurrentUser
                                        InfoClsTbTree._Type_For_Form_TbThree = CInt(_Var_Type_For_Form)

                                        Dim tb3 As New ClsTbThreeAccess
                                        If tb3._Update(InfoClsTbTree) = True Then
                                            MessageBox.Show("عملیات ویرایش با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
                                        Else
                                            MessageBox.Show("خطا در ویرایش اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                    End If
                                End If
                                ' This reload sits outside the dialog-result test, so section 3 is
                                ' refreshed and _Set_Period run even when the dialog was
                                ' cancelled.
                                LoadData(3, True)
                                _Set_Period()
                            End If
                        End If
                        frm.Dispose()
                    ' The fourth grid uses its own insert form with extra fields for the document
                    ' serial, document date, payment date, debt amount, base and a free-text note,
                    ' besides the period and description.
                    Case GrdinfoFour.Name
                        Dim Frm4 As New FrmInsert580Four()
                        Frm4.info._Id_TbPrs = _Nserial
                        Frm4.info._ID_TbH580 = _Nserial_TbH580
                        Frm4.StartPosition = FormStartPosition.Manual
                        Frm4._Var_Type_For_Form = _Var_Type_For_Form
                        Frm4._Form_State = ClsGlobal._state._Edit
                        Frm4._intialize()

                        If IsDBNull(GrdinfoFour.CurrentRow) = False And IsNothing(GrdinfoFour.CurrentRow) = False Then
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) = False Then
                                Frm4.info._ID_TbFour = GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value
                            End If

                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("ID_TbFour_Transfer").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("ID_TbFour_Transfer").Value) = False Then
                                Frm4.info._ID_TbFour_Transfer = GrdinfoFour.CurrentRow.Cells("ID_TbFour_Transfer").Value
                            End If

                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("DtEnd_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("DtEnd_TbFour").Value) = False Then
                                Frm4.TxtEndDate.Text = GrdinfoFour.CurrentRow.Cells("DtEnd_TbFour").Value
                            End If

                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("DtStart_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("DtStart_TbFour").Value) = False Then
                                Frm4.TxtStartDate.Text = GrdinfoFour.CurrentRow.Cells("DtStart_TbFour").Value
                            End If

                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("Sharh_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("Sharh_TbFour").Value) = False Then
                                If IsNumeric(GrdinfoFour.CurrentRow.Cells("Sharh_TbFour").Value) Then
                                    Frm4.CmbSharhe.SelectedValue = GrdinfoFour.CurrentRow.Cells("Sharh_TbFour").Value
                                Else
                                    Dim dv As New DataView
                                    dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_Four, False)
                                    dv.RowFilter = "Name_Domain='" + CStr(ClsGlobal._FixFarsi_Hokm(GrdinfoFour.CurrentRow.Cells("Sharh_TbFour").Value)).Replace("'", "''") + "'"
                                    If dv.Count = 1 Then
                                        Frm4.CmbSharhe.SelectedValue = dv.Item(0)("Id_Domain")
                                    Else
                                        Dim R2 As DataRow = dv.Table.NewRow()
                                        R2("Name_Domain") = ClsGlobal._FixFarsi_Hokm(GrdinfoFour.CurrentRow.Cells("Sharh_TbFour").Value)
                                        R2("Id_Domain") = CType([Enum].GetValues(GetType(ClsGlobal._Type_Savabegh_Four)).LongLength, String)
                                        dv.Table.Rows.Add(R2)
                                        Frm4.CmbSharhe.DataSource = dv
                                        Frm4.CmbSharhe.SelectedValue = R2("Id_Domain")
                                    End If
                                End If
                            End If

                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("Day_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("Day_TbFour").Value) = False Then
                                If GrdinfoFour.CurrentRow.Cells("Day_TbFour").Value < Frm4.NumDay.Minimum Then
                                    Frm4.NumDay.Value = Frm4.NumDay.Minimum
                                ElseIf GrdinfoFour.CurrentRow.Cells("Day_TbFour").Value > Frm4.NumDay.Maximum Then
                                    Frm4.NumDay.Value = Frm4.NumDay.Maximum
                                Else
                                    Frm4.NumDay.Value = GrdinfoFour.CurrentRow.Cells("Day_TbFour").Value
                                End If
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("Month_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("Month_TbFour").Value) = False Then
                                If GrdinfoFour.CurrentRow.Cells("Month_TbFour").Value < Frm4.NumMonth.Minimum Then
                                    Frm4.NumMonth.Value = Frm4.NumMonth.Minimum
                                ElseIf GrdinfoFour.CurrentRow.Cells("Month_TbFour").Value > Frm4.NumMonth.Maximum Then
                                    Frm4.NumMonth.Value = Frm4.NumMonth.Maximum
                                Else
                                    Frm4.NumMonth.Value = GrdinfoFour.CurrentRow.Cells("Month_TbFour").Value
                                End If
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("Year_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("Year_TbFour").Value) = False Then
                                If GrdinfoFour.CurrentRow.Cells("Year_TbFour").Value < Frm4.NumYear.Minimum Then
                                    Frm4.NumYear.Value = Frm4.NumYear.Minimum
                                ElseIf GrdinfoFour.CurrentRow.Cells("Year_TbFour").Value > Frm4.NumYear.Maximum Then
                                    Frm4.NumYear.Value = Frm4.NumYear.Maximum
                                Else
                                    Frm4.NumYear.Value = GrdinfoFour.CurrentRow.Cells("Year_TbFour").Value
                                End If
                            End If
                            ' Both checks test the same cell, and when they pass the clamp keeps
                            ' the value inside the spin box range before it is assigned.
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value) = False Then
                                If IsDBNull(GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value) = False Then
                                    If GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value < Frm4.NumDayToDay.Minimum Then
                                        Frm4.NumDayToDay.Value = Frm4.NumDayToDay.Minimum
                                    ElseIf GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value > Frm4.NumDayToDay.Maximum Then
                                        Frm4.NumDayToDay.Value = Frm4.NumDayToDay.Maximum
                                    Else
                                        Frm4.NumDayToDay.Value = GrdinfoFour.CurrentRow.Cells("DayToDay_TbFour").Value
                                    End If
                                End If
                            End If
                            ' These fields are copied straight into the controls when the cell is
                            ' not null. Unlike the day, month and year spin boxes, NumBedhi is
                            ' assigned without the range pinning.
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("bedhi_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("bedhi_TbFour").Value) = False Then
                                Frm4.NumBedhi.Value = GrdinfoFour.CurrentRow.Cells("bedhi_TbFour").Value
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("DtMadrak_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("DtMadrak_TbFour").Value) = False Then
                                Frm4.txtDtMadrak.Text = GrdinfoFour.CurrentRow.Cells("DtMadrak_TbFour").Value
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("DtVariz_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("DtVariz_TbFour").Value) = False Then
                                Frm4.TxtDtVariz.Text = GrdinfoFour.CurrentRow.Cells("DtVariz_TbFour").Value
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("MabKsr_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("MabKsr_TbFour").Value) = False Then
                                Frm4.TxtMabna.Text = GrdinfoFour.CurrentRow.Cells("MabKsr_TbFour").Value
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("Tozih_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("Tozih_TbFour").Value) = False Then
                                Frm4.TxtTozih.Text = GrdinfoFour.CurrentRow.Cells("Tozih_TbFour").Value
                            End If
                            If IsDBNull(GrdinfoFour.CurrentRow.Cells("SnMadrak_TbFour").Value) = False And IsNothing(GrdinfoFour.CurrentRow.Cells("SnMadrak_TbFour").Value) = False Then
                                Frm4.TxtSnMadrak.Text = GrdinfoFour.CurrentRow.Cells("SnMadrak_TbFour").Value
                            End If

                            '-------------------------------------

                            Dim R As Boolean = True

                            If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then
                                Frm4._Form_State = ClsGlobal._state._None
                                Frm4.ShowDialog()
                            Else
                                Frm4._Form_State = ClsGlobal._state._Edit
                                If Frm4.ShowDialog = Windows.Forms.DialogResult.OK Then
redo_TbFour:
                                    ' Unlike the Two and Three cases, this validation receives the
                                    ' combo's description text.
                                    If _Validation(Frm4.TxtStartDate.Text, Frm4.TxtEndDate.Text, _Fill_Var_Row_ClsTbFour(Frm4.info, _Nserial_TbH580, _Nserial), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, Frm4.CmbSharhe.Text) = False Then
                                        If Frm4.ShowDialog <> Windows.Forms.DialogResult.OK Then
                                            R = False
                                        Else
                                            GoTo redo_TbFour
                                        End If
                                    End If
                                    If R = True Then
                                        Dim InfoClsTbFour As New ClsTbFour.InfoTable
                                        InfoClsTbFour._Bedhi = Frm4.NumBedhi.Value
                                        ' Days are taken from the spin box's Text and converted
                                        ' with CInt, while the other numbers use Value.
                                        InfoClsTbFour._Days = CInt(Frm4.NumDay.Text)
                                        InfoClsTbFour._DayToDay = Frm4.NumDayToDay.Value
                                        ' Each date is copied only when its text differs from the
                                        ' literal "1   /  /". The document date and payment date
                                        ' are checked once each.
                                        If Frm4.txtDtMadrak.Text <> "1   /  /" Then
                                            InfoClsTbFour._DtMadrak = Frm4.txtDtMadrak.Text
                                        End If

                                        If Frm4.TxtDtVariz.Text <> "1   /  /" Then
                                            InfoClsTbFour._DtVariz = Frm4.TxtDtVariz.Text
                                        End If
                                        If Frm4.TxtEndDate.Text <> "1   /  /" And Frm4.TxtEndDate.Text <> "1   /  /" Then
                                            InfoClsTbFour._EndDate = Frm4.TxtEndDate.Text
                                        End If
                                        InfoClsTbFour._MabKsr = Frm4.TxtMabna.Text
                                        InfoClsTbFour._Months = Frm4.NumMonth.Value
                                        InfoClsTbFour._Sharhe = Frm4.CmbSharhe.Text
                                        InfoClsTbFour._SnMadrak = Frm4.TxtSnMadrak.Text
                                        If Frm4.TxtStartDate.Text <> "1   /  /" And Frm4.TxtStartDate.Text <> "1   /  /" Then
                                            InfoClsTbFour._StartDate = Frm4.TxtStartDate.Text
                                        End If
                                        InfoClsTbFour._Tozih = Frm4.TxtTozih.Text
                                        InfoClsTbFour._Years = Frm4.NumYear.Value
                                        InfoClsTbFour._Type_For_Form_TbFour = CInt(_Var_Type_For_Form)

                                        InfoClsTbFour._Update_Bedhi = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_Days = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_DayToDay = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_DtMadrak = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_DtVariz = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_EndDate = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_MabKsr = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_Months = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_Sharhe = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_SnMadrak = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_StartDate = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_Tozih = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_Years = ClsGlobal._Updated._Yes
                                        InfoClsTbFour._Update_Type_For_Form_TbFour = ClsGlobal._Updated._Yes

                                        InfoClsTbFour._Id_TbPrs = CLng(CStr(_Nserial))
                                        InfoClsTbFour._ID_TbH580 = CLng(CStr(_Nserial_TbH580))
                                        InfoClsTbFour._Type_For_Form_TbFour = CInt(_Var_Type_For_Form)
                                        If IsDBNull(GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value) = False Then
                                            InfoClsTbFour._ID_TbFour = GrdinfoFour.CurrentRow.Cells("ID_TbFour").Value
                                        End If
                                        InfoClsTbFour._ID_TbUser = ClsGlobal._CurrentUser

                                        Dim TbFour As New ClsTbFourAccess
                                        ' On success an information box is shown and the
                                        ' overlap-view flag _View_Validation_Tadakhol_Four is
                                        ' cleared. On failure an error box is shown and the flag
                                        ' keeps its value.
                                        If TbFour._Update(InfoClsTbFour) = True Then
                                            MessageBox.Show("عملیات ویرایش با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
                                            _View_Validation_Tadakhol_Four = False
                                        Else
                                            MessageBox.Show("خطا در ویرایش اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                    End If
                                End If
                                ' Section 4 is reloaded and _Set_Period run whatever the dialog
                                ' returned.
                                LoadData(4, True)
                                _Set_Period()
                            End If
                        End If
                        Frm4.Dispose()
                End Select
            ' The heirs tab has one grid. A single check on its current row wraps the whole
            ' dialog, and this branch has no validation loop and no _Set_Period call.
            Case TbpThree.Name
                If IsDBNull(GrdVares.CurrentRow) = False And IsNothing(GrdVares.CurrentRow) = False Then

                    Dim frm As New FrmInsertVares
                    frm.info._Id_TbPrs = _Nserial
                    frm.info._ID_TbH580 = _Nserial_TbH580
                    frm._NameFather = TxtName.Text
                    ' The parent's name text and selected gender are handed to the heir form
                    ' before _intialize, so initialisation can read them.
                    frm._Gender = CmbJensiat.SelectedValue

                    frm.StartPosition = FormStartPosition.Manual
                    ' Here _intialize runs before _Form_State is set, which is the reverse of the
                    ' order used in the other branches.
                    frm._intialize()
                    frm._Form_State = ClsGlobal._state._Edit
                    Dim R As Boolean = True


                    If IsDBNull(GrdVares.CurrentRow.Cells("ID_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("ID_TbVares").Value) = False Then
                        frm.info._ID_TbVares = GrdVares.CurrentRow.Cells("ID_TbVares").Value
                    End If

                    If IsDBNull(GrdVares.CurrentRow.Cells("ID_TbVares_Transfer").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("ID_TbVares_Transfer").Value) = False Then
                        frm.info._ID_TbVares_Transfer = GrdVares.CurrentRow.Cells("ID_TbVares_Transfer").Value
                    End If

                    If IsDBNull(GrdVares.CurrentRow.Cells("Code_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Code_TbVares").Value) = False Then
                        frm.TxtCode.Text = GrdVares.CurrentRow.Cells("Code_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("CShobe_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("CShobe_TbVares").Value) = False Then
                        frm.TxtCShobe.Text = GrdVares.CurrentRow.Cells("CShobe_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("DtBorn_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("DtBorn_TbVares").Value) = False Then
                        frm.TxtDtBorn.Text = GrdVares.CurrentRow.Cells("DtBorn_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Family_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Family_TbVares").Value) = False Then
                        frm.TxtFamily.Text = GrdVares.CurrentRow.Cells("Family_TbVares").Value
                    End If
                    ' Each lookup combo accepts an id or text. A numeric cell is selected by
                    ' value, other text is written into the combo's Text, and a null cell clears
                    ' the selection with SelectedIndex -1. The same pattern is used for the bank
                    ' and relation combos.
                    If IsDBNull(GrdVares.CurrentRow.Cells("Jens_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Jens_TbVares").Value) = False Then
                        If IsNumeric(GrdVares.CurrentRow.Cells("Jens_TbVares").Value) Then
                            frm.CmbJensiat.SelectedValue = GrdVares.CurrentRow.Cells("Jens_TbVares").Value
                        Else
                            frm.CmbJensiat.Text = GrdVares.CurrentRow.Cells("Jens_TbVares").Value
                        End If
                    Else
                        frm.CmbJensiat.SelectedIndex = -1
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Nbank_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Nbank_TbVares").Value) = False Then
                        If IsNumeric(GrdVares.CurrentRow.Cells("Nbank_TbVares").Value) Then
                            frm.CmbBank.SelectedValue = GrdVares.CurrentRow.Cells("Nbank_TbVares").Value
                        Else
                            frm.CmbBank.Text = GrdVares.CurrentRow.Cells("Nbank_TbVares").Value
                        End If
                    Else
                        frm.CmbBank.SelectedIndex = -1
                    End If

                    If IsDBNull(GrdVares.CurrentRow.Cells("Nesbat_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Nesbat_TbVares").Value) = False Then
                        If IsNumeric(GrdVares.CurrentRow.Cells("Nesbat_TbVares").Value) Then
                            frm.CmbNesbat.SelectedValue = GrdVares.CurrentRow.Cells("Nesbat_TbVares").Value
                        Else
                            frm.CmbNesbat.Text = GrdVares.CurrentRow.Cells("Nesbat_TbVares").Value
                        End If
                    Else
                        frm.CmbNesbat.SelectedIndex = -1
                    End If

                    If IsDBNull(GrdVares.CurrentRow.Cells("Msodor_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Msodor_TbVares").Value) = False Then
                        frm.CmbMsodorCalrorio.Text = GrdVares.CurrentRow.Cells("Msodor_TbVares").Value
                    End If

                    If IsDBNull(GrdVares.CurrentRow.Cells("Msodor_Calrorio_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Msodor_Calrorio_TbVares").Value) = False Then
                        frm.CmbCodeMsodorCalrorio.Text = GrdVares.CurrentRow.Cells("Msodor_Calrorio_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Name_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Name_TbVares").Value) = False Then
                        frm.TxtFname.Text = GrdVares.CurrentRow.Cells("Name_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("NFather_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("NFather_TbVares").Value) = False Then
                        frm.TxtNFather.Text = GrdVares.CurrentRow.Cells("NFather_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Sahm_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Sahm_TbVares").Value) = False Then
                        frm.NumSahm.Value = GrdVares.CurrentRow.Cells("Sahm_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Shahrestan_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Shahrestan_TbVares").Value) = False Then
                        frm.TxtShahrestan.Text = GrdVares.CurrentRow.Cells("Shahrestan_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("ShHesab_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("ShHesab_TbVares").Value) = False Then
                        frm.TxtShHesab.Text = GrdVares.CurrentRow.Cells("ShHesab_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Shobe_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Shobe_TbVares").Value) = False Then
                        frm.TxtShobe.Text = GrdVares.CurrentRow.Cells("Shobe_TbVares").Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("ShSh_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("ShSh_TbVares").Value) = False Then
                        frm.TxtShSh.Text = GrdVares.CurrentRow.Cells("ShSh_TbVares").Value
                    End If

                    ' Presence is tested on the column named Bandg_TbVares, while the value is
                    ' read through the _Col_BandG_TbVares key and assigned to Checked with
                    ' late-bound conversion. The next check box follows the same pattern.
                    If IsDBNull(GrdVares.CurrentRow.Cells("Bandg_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Bandg_TbVares").Value) = False Then
                        frm.Ckbbandg.Checked = GrdVares.CurrentRow.Cells(_Col_BandG_TbVares).Value
                    End If
                    If IsDBNull(GrdVares.CurrentRow.Cells("Danesh_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Danesh_TbVares").Value) = False Then
                        frm.CkbDanesh.Checked = GrdVares.CurrentRow.Cells(_Col_Danesh_TbVares).Value
                    End If
                    ' A stored 0 unticks the box and any other non-null value ticks it. A null
                    ' cell leaves it as initialised.
                    If IsDBNull(GrdVares.CurrentRow.Cells("Malol_TbVares").Value) = False And IsNothing(GrdVares.CurrentRow.Cells("Malol_TbVares").Value) = False Then
                        If GrdVares.CurrentRow.Cells("Malol_TbVares").Value = 0 Then
                            frm.CkbMalol.Checked = False
                        Else
                            frm.CkbMalol.Checked = True
                        End If
                    End If

                    frm.StartPosition = FormStartPosition.Manual
                    If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then
                        frm._Form_State = ClsGlobal._state._None
                        frm.ShowDialog()
                    Else
                        frm._Form_State = ClsGlobal._state._Edit
                        ' After OK, the values are saved directly without a call to _Validation.
                        ' Cancel skips both the save and the reload.
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim InfoClsTbVares As New ClsTbVares.InfoTable

                            InfoClsTbVares._Id_TbPrs = _Nserial

                            ' The row key is re-read from the grid and converted through text to
                            ' Long, so a null key cell fails here. The same assignment is repeated
                            ' after the update flags.
                            InfoClsTbVares._ID_TbVares = CLng(CStr(GrdVares.CurrentRow.Cells("ID_TbVares").Value))

                            InfoClsTbVares._Bandg = IIf(frm.Ckbbandg.Checked = True, 1, 0)
                            InfoClsTbVares._Code = frm.TxtCode.Text
                            InfoClsTbVares._CShobe = frm.TxtCShobe.Text
                            InfoClsTbVares._Danesh = IIf(frm.CkbDanesh.Checked = True, 1, 0)
                            InfoClsTbVares._Malol_TbVares = IIf(frm.CkbMalol.Checked = True, 1, 0)
                            InfoClsTbVares._DtBorn = frm.TxtDtBorn.Text
                            InfoClsTbVares._Family = frm.TxtFamily.Text
                            ' The gender, bank and relation ids are copied only when the combo has
                            ' a non-null SelectedValue. Otherwise those InfoTable fields keep
                            ' their defaults, even though their update flags are still set to
                            ' _Yes.
                            If IsDBNull(frm.CmbJensiat.SelectedValue) = False And IsNothing(frm.CmbJensiat.SelectedValue) = False Then
                                InfoClsTbVares._Jensiat = frm.CmbJensiat.SelectedValue
                            End If
                            InfoClsTbVares._MSodor = frm.CmbMsodorCalrorio.Text
                            InfoClsTbVares._MSodor_Calrorio = frm.CmbCodeMsodorCalrorio.Text
                            InfoClsTbVares._Name = frm.TxtFname.Text
                            If IsDBNull(frm.CmbBank.SelectedValue) = False And IsNothing(frm.CmbBank.SelectedValue) = False Then
                                InfoClsTbVares._Nbank = frm.CmbBank.SelectedValue
                            End If

                            If IsDBNull(frm.CmbNesbat.SelectedValue) = False And IsNothing(frm.CmbNesbat.SelectedValue) = False Then
                                InfoClsTbVares._Nesbat = frm.CmbNesbat.SelectedValue
                            End If

                            InfoClsTbVares._NFather = frm.TxtNFather.Text
                            InfoClsTbVares._Sahm = frm.NumSahm.Value
                            InfoClsTbVares._Shahrestan = frm.TxtShahrestan.Text
                            InfoClsTbVares._ShHesab = frm.TxtShHesab.Text
                            InfoClsTbVares._Shobe = frm.TxtShobe.Text
                            InfoClsTbVares._ShSh = frm.TxtShSh.Text

                            InfoClsTbVares._Update_Bandg = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Code = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_CShobe = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Danesh = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Malol_TbVares = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_DtBorn = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Family = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Jensiat = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_MSodor = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Name = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Nbank = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Nesbat = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_NFather = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Sahm = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Shahrestan = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_ShHesab = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_Shobe = ClsGlobal._Updated._Yes
                            InfoClsTbVares._Update_ShSh = ClsGlobal._Updated._Yes
                            '----------------------------------------------------
                            InfoClsTbVares._Id_TbPrs = _Nserial
                            InfoClsTbVares._ID_TbH580 = CLng(CStr(_Nserial_TbH580))
                            InfoClsTbVares._ID_TbVares = CLng(CStr(GrdVares.CurrentRow.Cells("ID_TbVares").Value))
                            InfoClsTbVares._ID_TbUser = ClsGlobal._CurrentUser
                            '--------------------------------------------------------------------

                            Dim Tb3 As New ClsTbVaresAccess
                            ' _Update's Boolean result picks either an information box or an error
                            ' box. Unlike the other branches, no view-validation flag is cleared
                            ' here.
                            If Tb3._Update(InfoClsTbVares) = True Then
                                MessageBox.Show("عملیات درج اطلاعات با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("خطا درج اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, _
                                   MessageBoxIcon.Error)
                            End If

                            ' Section 5 is reloaded only after a confirmed dialog, and this branch
                            ' does not call _Set_Period.
                            LoadData(5, True)
                        End If
                    End If
                    frm.Dispose()
                End If
        End Select ' END SELECT ACTIVE CONTROL
    End Sub

#End Region


End Class
