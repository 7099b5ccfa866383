''' <summary>
''' Collects one export filter from three options: a year picked from a list, or a start and end
''' date range under either the Ejra or the Sodor option, with the radio handlers unlocking only the
''' chosen option's inputs. Load fills the year list through _Initialiaze. BtnOk_Click checks the
''' chosen option's inputs, marks each failing field through Err and leaves DialogResult at Retry,
''' which FormClosing uses to refuse the close. Cancel and every other close path end with
''' DialogResult set to Cancel by FormClosed, so a caller reads the choice only after OK.
''' </summary>
Public Class FrmSelectDateExport
    Public Sub _Initialiaze()
        'Fill Combobox Year Picker
        Dim YearsTable As New DataTable("TbYear")
        YearsTable.Columns.Add("Id_Domain", GetType(Integer))
        YearsTable.Columns.Add("Name_Domain", GetType(String))
        Dim RowYear As DataRow
        ' Dividing by 10000 keeps the year part of a yyyymmdd value, e.g. 14030512 gives 1403, so
        ' the list holds 1399 to 1403. If that year is below 1399, the list is empty.
        For i As Double = 1399 To Int(_Date_Max / 10000)
            ' Id_Domain stores the year as a number, so SelectedValue later yields the year
            ' itself, not its position in the list.
            RowYear = YearsTable.NewRow
            RowYear.Item("Id_Domain") = i
            RowYear.Item("Name_Domain") = CStr(i)
            YearsTable.Rows.Add(RowYear)
        Next
        ' The two member names tell the combo which column it returns as the value and which
        ' column it shows to the user.
        CmbYear.DataSource = YearsTable
        CmbYear.ValueMember = "Id_Domain"
        CmbYear.DisplayMember = "Name_Domain"
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Clearing first removes marks left by an earlier attempt, so only the current failures
        ' show.
        Err.Clear()
        ' Every check starts from OK, and any failed one switches to Retry. FormClosing cancels
        ' the close while the result is Retry, so the dialog stays open with the Err marks
        ' showing.
        DialogResult = Windows.Forms.DialogResult.OK
        If RdoYear.Checked = True Then 'Year
            If CmbYear.SelectedIndex = -1 Then
                Err.SetError(CmbYear, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf IsDBNull(CmbYear.SelectedValue) And IsNothing(CmbYear.SelectedValue) = True Then
                Err.SetError(CmbYear, Get_Msg_Validation(ValidationResult.InVaild, "", ""))
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
        ElseIf RdoDtEjra.Checked = True Then 'Ejra
            ' Dates are read as yyyy/mm/dd text: year at 0-3, month at 5-6, day at 8-9. StartValid
            ' lets the end-date checks below skip the ordering test when the start text could not
            ' be read.
            Dim Vr = Validate_Date(txtDtStartEjra.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
            Dim StartValid As Boolean = (Vr = ValidationResult.Valid)
            If Vr <> ValidationResult.Valid Then
                Err.SetError(txtDtStartEjra, Get_Msg_Validation(Vr, "", ""))
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf txtDtStartEjra.Text.Substring(0, 4) < 1399 Then
                Err.SetError(txtDtStartEjra, "تاریخ شروع از ابتدای سال 1399 قابل قبول می باشد.")
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
            ' The end date is checked even when the start date failed, so both fields can show an
            ' error at once.
            Vr = Validate_Date(txtDtEndEjra.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
            If Vr <> ValidationResult.Valid Then
                Err.SetError(txtDtEndEjra, Get_Msg_Validation(Vr, "", ""))
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf StartValid AndAlso (txtDtEndEjra.Text.Substring(0, 4) * 10000 + txtDtEndEjra.Text.Substring(5, 2) * 100 + txtDtEndEjra.Text.Substring(8, 2)) < (txtDtStartEjra.Text.Substring(0, 4) * 10000 + txtDtStartEjra.Text.Substring(5, 2) * 100 + txtDtStartEjra.Text.Substring(8, 2)) Then
                Err.SetError(txtDtEndEjra, "تاریخ پایان نباید قبل از تاریخ شروع باشد.")
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf txtDtEndEjra.Text.Substring(0, 4) < 1399 Then
                Err.SetError(txtDtEndEjra, "تاریخ پایان از ابتدای سال 1399 قابل قبول می باشد.")
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
        ElseIf RdoDtSodor.Checked = True Then 'Sodor
            Dim Vr = Validate_Date(txtDtStartSodor.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
            Dim StartValid As Boolean = (Vr = ValidationResult.Valid)
            If Vr <> ValidationResult.Valid Then
                Err.SetError(txtDtStartSodor, Get_Msg_Validation(Vr, "", ""))
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf txtDtStartSodor.Text.Substring(0, 4) < 1399 Then
                Err.SetError(txtDtStartSodor, "تاریخ شروع از ابتدای سال 1399 قابل قبول می باشد.")
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
            Vr = Validate_Date(txtDtEndSodor.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
            If Vr <> ValidationResult.Valid Then
                Err.SetError(txtDtEndSodor, Get_Msg_Validation(Vr, "", ""))
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf StartValid AndAlso (txtDtEndSodor.Text.Substring(0, 4) * 10000 + txtDtEndSodor.Text.Substring(5, 2) * 100 + 10000 + txtDtEndSodor.Text.Substring(8, 2)) < (txtDtStartSodor.Text.Substring(0, 4) * 10000 + txtDtStartSodor.Text.Substring(5, 2) * 100 + 10000 + txtDtStartSodor.Text.Substring(8, 2)) Then
                Err.SetError(txtDtEndSodor, "تاریخ پایان نباید قبل از تاریخ شروع باشد.")
                DialogResult = Windows.Forms.DialogResult.Retry
            ElseIf txtDtEndSodor.Text.Substring(0, 4) < 1399 Then
                Err.SetError(txtDtEndSodor, "تاریخ پایان از ابتدای سال 1399 قابل قبول می باشد.")
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
        ' Close is requested only when every check for the chosen option passed.
        If DialogResult = Windows.Forms.DialogResult.OK Then Me.Close()
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Cancel makes FormClosing allow the close, which Close then carries out.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub FrmSelectDateExport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Callers only ever see OK or Cancel once the form has closed.
        If DialogResult <> Windows.Forms.DialogResult.OK Then DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub FrmSelectDateExport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close that arrives with DialogResult OK or None matches neither branch, so e.Cancel
        ' keeps its default and the form closes.
        If DialogResult = Windows.Forms.DialogResult.Retry Then
            e.Cancel = True
        ElseIf DialogResult = Windows.Forms.DialogResult.Cancel Then
            e.Cancel = False
        End If
    End Sub

    Private Sub FrmSelectDateExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The year list is built here, before the form first shows, because it depends on
        ' _Date_Max.
        _Initialiaze()
    End Sub

    ''' <summary>
    ''' Only the inputs of the checked option are editable. The designer starts with RdoYear checked
    ''' and all date boxes ReadOnly.
    ''' </summary>
    Private Sub RdoYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoYear.CheckedChanged
        CmbYear.ReadOnly = Not RdoYear.Checked
        txtDtStartEjra.ReadOnly = RdoYear.Checked
        txtDtEndEjra.ReadOnly = RdoYear.Checked
        txtDtStartSodor.ReadOnly = RdoYear.Checked
        txtDtEndSodor.ReadOnly = RdoYear.Checked
    End Sub
    Private Sub RdoDtEjra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDtEjra.CheckedChanged
        ' When RdoDtEjra is checked, the year combo and both Sodor boxes lock and only the two
        ' Ejra boxes accept input. When it is unchecked, its handler writes the opposite values.
        CmbYear.ReadOnly = RdoDtEjra.Checked
        txtDtStartEjra.ReadOnly = Not (RdoDtEjra.Checked)
        txtDtEndEjra.ReadOnly = Not (RdoDtEjra.Checked)
        txtDtStartSodor.ReadOnly = RdoDtEjra.Checked
        txtDtEndSodor.ReadOnly = RdoDtEjra.Checked
    End Sub

    Private Sub RdoDtSodor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDtSodor.CheckedChanged
        ' Same pattern as the Ejra handler, with the two Sodor boxes as the only editable inputs
        ' while this option is checked.
        CmbYear.ReadOnly = RdoDtSodor.Checked
        txtDtStartEjra.ReadOnly = RdoDtSodor.Checked
        txtDtEndEjra.ReadOnly = RdoDtSodor.Checked
        txtDtStartSodor.ReadOnly = Not (RdoDtSodor.Checked)
        txtDtEndSodor.ReadOnly = Not (RdoDtSodor.Checked)
    End Sub

End Class
