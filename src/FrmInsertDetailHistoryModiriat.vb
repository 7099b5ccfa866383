' Lets the user enter one detail row: a name, a number, three date texts, and day, month and year
' counts, plus the header serial the caller supplies. When either date box passes validation, the
' dialog works out the day, month and year counts from the start and end dates. BtnOk copies the
' controls into a ClsTbDetailHistoryModiriatData.InfoTable through
' _Fill_infoClsTbDetailHistoryModiriatData. It then runs Validation, which writes its messages
' into a DataTable. The dialog closes with OK only when Validation returns True, so _Nserial must
' be set before the dialog is shown.
Imports misarel.ClsGlobal

Public Class FrmInsertDetailHistoryModiriat

    Private _Calc As Boolean = False

    ''' <summary>
    ''' Becomes _ID_TbHeaderHistoryModiriat of every record built by
    ''' _Fill_infoClsTbDetailHistoryModiriatData; it stays -1 unless the caller assigns it before OK
    ''' is pressed.
    ''' </summary>
    Public _Nserial As Long = -1
    Public _Nserial_prs As Long = -1

    Public _Var_TypeGovahiBedehiKosor As _TypeGovahiBedehiKosor = _TypeGovahiBedehiKosor.Na_Mo_in

    ''' <summary>
    ''' Copies the current control values into the given InfoTable and returns it, so callers should
    ''' use the returned value rather than rely on the argument being changed in place. Dates are
    ''' taken exactly as typed, with no trimming or reformatting; Validation is what judges them.
    ''' </summary>
    Public Function _Fill_infoClsTbDetailHistoryModiriatData(ByVal infoClsTbDetailHistoryModiriatData As ClsTbDetailHistoryModiriatData.InfoTable) As ClsTbDetailHistoryModiriatData.InfoTable
        ' The header link comes from the public field, not from a control, so a caller that never
        ' sets _Nserial gets -1 here.
        infoClsTbDetailHistoryModiriatData._ID_TbHeaderHistoryModiriat = _Nserial
        infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat = NumRoz.Value
        infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat = TxtDtEnd.Text
        infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat = NumMah.Value
        infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat = numSal.Value
        infoClsTbDetailHistoryModiriatData._Name_TbDetailHistoryModiriat = TxtName.Text
        infoClsTbDetailHistoryModiriatData._SnHokm_TbDetailHistoryModiriat = TxtSnGovahi.Text
        infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat = TxtDtStart.Text
        infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat = TxtDtGovahi.Text
        Return infoClsTbDetailHistoryModiriatData
    End Function

    ''' <summary>
    ''' Checks one filled InfoTable and appends one row to objDataTable_Khata per failed rule,
    ''' instead of stopping at the first failure. It returns False if any rule failed. _var_index
    ''' tags each row in the Index column so a caller checking many records can tell them apart;
    ''' with 0 the Index cell stays DBNull. infoClsPrs is not read by any check here, which is why
    ''' BtnOk can pass Nothing.
    ''' </summary>
    Public Function Validation(ByVal infoClsPrs As ClsPrs.InfoTable, _
                                ByVal infoClsTbDetailHistoryModiriatData As ClsTbDetailHistoryModiriatData.InfoTable, _
                                ByRef objDataTable_Khata As DataTable, Optional ByVal _var_index As Integer = 0) As Boolean

        ' Starts True, and every branch that adds a message sets it to False; the final span
        ' comparison only runs while it is still True.
        Dim _resume As Boolean = True
        Dim _resValidation As ValidationResult
        ' Rows from NewRow stay detached until Rows.Add, so a fresh row is made before each check
        ' and a check that passes leaves nothing in the table.
        Dim My_Row As DataRow = objDataTable_Khata.NewRow

        ' Lets a caller pass a brand-new DataTable; the three text columns are only created when
        ' the table has none, so a table reused across several calls keeps one schema and collects
        ' all messages.
        If objDataTable_Khata.Columns.Count = 0 Then
            objDataTable_Khata.Columns.Add("Msg")
            objDataTable_Khata.Columns.Add("Type")
            objDataTable_Khata.Columns.Add("Index")
        End If '  If objDataTable_Khata.Columns.Count = 0 Then

        ' An empty name is reported as missing; only a non-empty name goes on to the length check
        ' against the column limit that ClsTbDetailHistoryModiriatData reports for that column
        ' name.
        If infoClsTbDetailHistoryModiriatData._Name_TbDetailHistoryModiriat = String.Empty Then
            My_Row("Msg") = "عنوان پست باید دارای مقدار باشد"
            My_Row("Type") = GetString_Alert(_Alert.khata)
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        Else
            ' GetMaxLength is looked up by column name text, so this string has to match the
            ' column name in ClsTbDetailHistoryModiriatData exactly.
            If infoClsTbDetailHistoryModiriatData._Name_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Name_TbDetailHistoryModiriat") Then
                My_Row("Msg") = " طول عنوان پست نباید بیش تر از " & ClsTbDetailHistoryModiriatData.GetMaxLength("Name_TbDetailHistoryModiriat") & "  رقم باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                objDataTable_Khata.Rows.Add(My_Row)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                _resume = False
            End If ' If infoClsTbDetailHistoryModiriatData._Name_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Name_TbDetailHistoryModiriat") Then
        End If
        'Name_TbDetailHistoryModiriat
        '-------------------- Validation DateHokm_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow
        ' Each date field gets three checks in order: empty, then longer than its column limit,
        ' then rejected by Validate_Date. At most one of the three messages is added per field in
        ' this block.
        If infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat = String.Empty Then
            My_Row("Msg") = "تاریخ گواهی یا حکم باید دارای مقدار باشد"
            My_Row("Type") = GetString_Alert(_Alert.khata)
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        Else
            If infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("DateHokm_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول تاریخ گواهی یا حکم باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("DateHokm_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            ElseIf ClsGlobal.Validate_Date(infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                My_Row("Msg") = "مقدار تاریخ گواهی یا حکم نامعتبر می باشد"
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '    If infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("DateHokm_TbDetailHistoryModiriat") Then
        End If ' infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat = String.Empty

        'DateHokm_TbDetailHistoryModiriat
        '-------------------- Validation EndDate_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow
        ' The end date goes through the same three steps as the date above: empty, too long for
        ' its column, then rejected by Validate_Date.
        If infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat = String.Empty Then
            My_Row("Msg") = "تاریخ پایان باید دارای مقدار باشد"
            My_Row("Type") = GetString_Alert(_Alert.khata)
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        Else
            If infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("EndDate_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول تاریخ پایان باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("EndDate_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            ElseIf ClsGlobal.Validate_Date(infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                My_Row("Msg") = "مقدار تاریخ پایان نامعتبر می باشد"
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '     If infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("EndDate_TbDetailHistoryModiriat") Then
        End If '    If infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat = String.Empty Then

        'EndDate_TbDetailHistoryModiriat
        '-------------------- Validation StartDate_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow
        ' The start date goes through the same three steps, against its own column limit.
        If infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat = String.Empty Then
            My_Row("Msg") = "تاریخ شروع باید دارای مقدار باشد"
            My_Row("Type") = GetString_Alert(_Alert.khata)
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        Else
            If infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("StartDate_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول تاریخ شروع باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("StartDate_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            ElseIf ClsGlobal.Validate_Date(infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                My_Row("Msg") = "مقدار تاریخ شروع نامعتبر می باشد"
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '     If infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("StartDate_TbDetailHistoryModiriat") Then
        End If 'infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat = String.Empty Then

        'StartDate_TbDetailHistoryModiriat
        '-------------------- Validation Day_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow
        ' Day, month and year counts are only checked when they are positive; a zero skips these
        ' checks and is then held only by the span comparison at the end.
        If infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat > 0 Then
            If Not IsNumeric(infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat) Then
                My_Row("Msg") = "مقدار روز نامعتبر می باشد"
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            ElseIf infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Day_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول روز باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("Day_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '    If Not IsNumeric(infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat) Then
        End If ' If infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat > 0 Then

        'Day_TbDetailHistoryModiriat
        '-------------------- Validation Month_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow
        ' The month count follows the same rule as the day: checked only when positive, and
        ' measured by the length of its text.
        If infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat > 0 Then
            If Not IsNumeric(infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat) Then
                My_Row("Msg") = "مقدار ماه نامعتبر می باشد"
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            ElseIf infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Month_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول ماه باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("Month_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '    If Not IsNumeric(infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat) Then
        End If ' If infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat > 0 Then

        My_Row = objDataTable_Khata.NewRow
        ' The year count follows the same rule, so a four-digit year is measured as length 4
        ' against the column limit.
        If infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat > 0 Then
            If Not IsNumeric(infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat) Then
                My_Row("Msg") = "مقدار سال نامعتبر می باشد"
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            ElseIf infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("Year_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول سال باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("Year_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '     If Not IsNumeric(infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat) Then
        End If ' If infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat > 0 Then

        'Year_TbDetailHistoryModiriat
        '-------------------- Validation SnHokm_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow
        ' The number field must be non-empty and no longer than its column allows. Unlike the
        ' dates it has no format check.
        If infoClsTbDetailHistoryModiriatData._SnHokm_TbDetailHistoryModiriat = String.Empty Then
            My_Row("Msg") = "شماره گواهی یا حکم باید دارای مقدار باشد"
            My_Row("Type") = GetString_Alert(_Alert.khata)
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        Else
            ' The length is taken from the text itself, compared with the limit looked up by the
            ' column name.
            If infoClsTbDetailHistoryModiriatData._SnHokm_TbDetailHistoryModiriat.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("SnHokm_TbDetailHistoryModiriat") Then
                My_Row("Msg") = "طول شماره گواهی یا حکم باید " & ClsTbDetailHistoryModiriatData.GetMaxLength("SnHokm_TbDetailHistoryModiriat") & " حرف باشد "
                My_Row("Type") = GetString_Alert(_Alert.khata)
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '   If infoClsTbDetailHistoryModiriatData._SnHokm_TbDetailHistoryModiriat.ToString.Length > ClsTbDetailHistoryModiriatData.GetMaxLength("SnHokm_TbDetailHistoryModiriat") Then
        End If 'If infoClsTbDetailHistoryModiriatData._SnHokm_TbDetailHistoryModiriat = String.Empty Then

        'SnHokm_TbDetailHistoryModiriat
        '-------------------- Validation DateHokm_TbDetailHistoryModiriat
        _resValidation = ClsGlobal.Validate_Date(infoClsTbDetailHistoryModiriatData._DateHokm_TbDetailHistoryModiriat, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

        ' Validate_Date runs again on the same date, and Get_Msg_Validation turns its result into
        ' the message text. A date already rejected above therefore adds a second row here with
        ' the more specific wording.
        My_Row = objDataTable_Khata.NewRow
        If _resValidation <> ValidationResult.Valid Then
            My_Row("Type") = GetString_Alert(_Alert.khata)
            My_Row("Msg") = " تاریخ گواهی یا حکم " & Get_Msg_Validation(_resValidation, "", "")
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        End If ' If _resValidation <> ValidationResult.Valid Then

        '-------------------- Validation EndDate_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow

        ' Same second pass for the end date, with its message prefix built from the same result.
        _resValidation = ClsGlobal.Validate_Date(infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

        If _resValidation <> ValidationResult.Valid Then
            My_Row("Type") = GetString_Alert(_Alert.khata)
            My_Row("Msg") = " تاریخ پایان " & Get_Msg_Validation(_resValidation, "", "")
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        End If ' If _resValidation <> ValidationResult.Valid Then

        '-------------------- Validation StartDate_TbDetailHistoryModiriat

        My_Row = objDataTable_Khata.NewRow

        ' Same second pass for the start date.
        _resValidation = ClsGlobal.Validate_Date(infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _resValidation <> ValidationResult.Valid Then
            My_Row("Type") = GetString_Alert(_Alert.khata)
            My_Row("Msg") = " تاریخ شروع " & Get_Msg_Validation(_resValidation, "", "")
            If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
            objDataTable_Khata.Rows.Add(My_Row)
            _resume = False
        End If ' If _resValidation <> ValidationResult.Valid Then

        '------------------

        If _resume = True Then

            ' The span is only computed when all earlier checks passed, so Calc_SanavatKhedmat
            ' always receives two date texts that Validate_Date accepted.
            Dim _day As Integer = 0
            Dim _Mah As Integer = 0
            Dim _sal As Integer = 0

            ' Calc_SanavatKhedmat returns its result through the three ByRef arguments; they start
            ' at zero so nothing left over from elsewhere can reach the comparison.
            ClsGlobal.Calc_SanavatKhedmat(infoClsTbDetailHistoryModiriatData._StartDate_TbDetailHistoryModiriat, _
                                       infoClsTbDetailHistoryModiriatData._EndDate_TbDetailHistoryModiriat, _
                                       _sal, _Mah, _day)

            ' Taking a new row here keeps this message separate from any row used above, though
            ' none of those were added if this point is reached.
            My_Row = objDataTable_Khata.NewRow
            ' The entry is rejected when the day, the month or the year differs from the
            ' computed span. For example, a computed 2 years 3 months 10 days against an entered
            ' 2 years 0 months 0 days is rejected.
            If Not (infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat = _day) Or _
                Not (infoClsTbDetailHistoryModiriatData._Month_TbDetailHistoryModiriat = _Mah) Or _
                Not (infoClsTbDetailHistoryModiriatData._Year_TbDetailHistoryModiriat = _sal) Then
                My_Row("Type") = GetString_Alert(_Alert.khata)
                My_Row("Msg") = " مقدار سنوات وارد شده بر حسب تاریخ شروع و پایان نادرست می باشد"
                If _var_index <> 0 Then My_Row("Index") = CStr(_var_index)
                objDataTable_Khata.Rows.Add(My_Row)
                _resume = False
            End If '  If Not (infoClsTbDetailHistoryModiriatData._Day_TbDetailHistoryModiriat = _day) And
            '------------------------
        End If ' If _resume = True Then

        ' True means no row was added during this call; rows already in a reused table from
        ' earlier calls do not affect the result.
        Return _resume
    End Function

    ''' <summary>
    ''' The record is built and validated on each click. A failed click leaves every control as it
    ''' was, so the user can fix the values and press OK again.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' A fresh InfoTable per click keeps values from an earlier failed attempt out of the new
        ' check.
        Dim ClsTbDetailHistoryModiriatDataINFO As New ClsTbDetailHistoryModiriatData.InfoTable
        ' A new, column-less table is passed in, so Validation creates the Msg, Type and Index
        ' columns on this first use.
        Dim objDataTable_Khata As New DataTable
        With Me
            ' Index 0 is passed, so the rows built here leave Index empty, and only Msg is used in
            ' the message shown below.
            If .Validation(Nothing, _
                            ._Fill_infoClsTbDetailHistoryModiriatData(ClsTbDetailHistoryModiriatDataINFO), objDataTable_Khata, 0) Then

                ' Only a valid entry sets OK and closes. On failure the dialog stays open, and the
                ' error messages from this local table are shown.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' The message text is rebuilt from the rows of this click only; for two failures
                ' it reads as the first message, a line break, the second message and a trailing
                ' line break.
                Dim _msg As String = String.Empty
                For Each _row As DataRow In objDataTable_Khata.Rows
                    _msg &= CStr(_row("Msg")) & vbCrLf
                Next
                ' Only the Msg column is joined into the message box; the Type values set by
                ' Validation are not shown.
                MsgBox(_msg, MsgBoxStyle.Critical, "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles the Validated event of both date boxes, so leaving either one recomputes the counts
    ''' once both texts form a valid, ordered pair. If either date fails or Compare_Date rejects the
    ''' pair, the three counters keep whatever they held, including values the user typed.
    ''' </summary>
    Private Sub TxtDtStart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDtStart.Validated, TxtDtEnd.Validated
        Dim _res As ValidationResult = ValidationResult.Valid
        ' Both dates must pass Validate_Date with the same arguments Validation uses, so the
        ' counts shown here come from dates that Validation would also accept.
        If Validate_Date(TxtDtStart.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And _
            Validate_Date(TxtDtEnd.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then

            ' Compare_Date is given start then end; the counters are only filled when it returns
            ' Valid for that order.
            If Compare_Date(TxtDtStart.Text, TxtDtEnd.Text) = ValidationResult.Valid Then

                ' The year, month and day are read from fixed character positions 0–3, 5–6 and
                ' 8–9, so the text is expected to have at least ten characters with one separator
                ' after the year and one after the month.
                Dim _startSal As Integer = CInt(TxtDtStart.Text.Substring(0, 4))
                Dim _startMah As Integer = CInt(TxtDtStart.Text.Substring(5, 2))
                Dim _startDay As Integer = CInt(TxtDtStart.Text.Substring(8, 2))

                ' The end date is split at the same positions as the start date, and these
                ' variables are then reused for the computed span.
                Dim _EndtSal As Integer = CInt(TxtDtEnd.Text.Substring(0, 4))
                Dim _EndMah As Integer = CInt(TxtDtEnd.Text.Substring(5, 2))
                Dim _EndDay As Integer = CInt(TxtDtEnd.Text.Substring(8, 2))

                ' After this call the _End variables are read as the years, months and days
                ' between the two dates, no longer as the end date itself. They are counted as
                ' Validation counts them (Calc_SanavatKhedmat, both days included), so OK keeps them.
                _EndtSal = 0 : _EndMah = 0 : _EndDay = 0
                Calc_SanavatKhedmat(TxtDtStart.Text, TxtDtEnd.Text, _EndtSal, _EndMah, _EndDay)

                ' A computed count above a counter's Maximum is capped at that Maximum, and a
                ' message explains why. For example, 45 years against a Maximum of 40 shows 40. OK
                ' would then reject the record, since 40 no longer matches the span Validation
                ' computes.
                If _EndtSal > numSal.Maximum Then
                    numSal.Value = numSal.Maximum
                    MsgBox("مقدار سال بیش از حد مجاز است", MsgBoxStyle.Critical, "")
                Else
                    numSal.Value = _EndtSal
                End If ' If _EndtSal > numSal.Maximum Then

                ' The month count is capped against NumMah.Maximum the same way.
                If _EndMah > NumMah.Maximum Then
                    NumMah.Value = NumMah.Maximum
                    MsgBox("مقدار ماه بیش از حد مجاز است", MsgBoxStyle.Critical, "")
                Else
                    NumMah.Value = _EndMah
                End If ' If _EndMah > NumMah.Maximum Then

                ' The day count is capped against NumRoz.Maximum the same way; each of the three
                ' counters is checked on its own, so one over-limit value still lets the other two
                ' be set.
                If _EndDay > NumRoz.Maximum Then
                    NumRoz.Value = NumRoz.Maximum
                    MsgBox("مقدار روز بیش از حد مجاز است", MsgBoxStyle.Critical, "")
                Else
                    NumRoz.Value = _EndDay
                End If ' If _EndDay > NumRoz.Maximum Then

            End If ' If Compare_Date(TxtDtStart.Text, TxtDtEnd.Text) = ValidationResult.Valid Then
            '-------------------------
        End If ' If Validate_Date(TxtDtStart.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And

    End Sub

End Class
