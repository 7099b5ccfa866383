''' <summary>
''' A dialog that collects one service period: a start date, an end date, a description picked from
''' a domain list, and a year/month/day length. The caller sets _FormType, _Form_State and
''' _Var_Type_For_Form, then calls _Intialize before showing the form. Any edit to either date text
''' box runs both dates through Validate_Date. Once both dates are valid, the handler writes the
''' year, month and day boxes and rewrites the end date. On OK, the info record matching _FormType
''' is filled, and the dialog returns OK only when Validation passes.
''' </summary>
Public Class FrmInsert580TwoThree
    Public Enum _Type
        Two = 1
        Three = 2
    End Enum
    ''' <summary>
    ''' Chooses which domain list is loaded, which info record BtnOk fills, and which rule
    ''' CmbSharhe_SelectedValueChanged applies.
    ''' </summary>
    Public _FormType As _Type
    ''' <summary>
    ''' Output record for the Two type, read by the caller after a DialogResult of OK.
    ''' </summary>
    Public infoClsTbTwo As New ClsTbTwo.InfoTable
    Public infoClsTbThree As New ClsTbThree.InfoTable
    Public _Var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580
    ''' <summary>
    ''' The default of _None makes Load lock every input, so the caller must set another state
    ''' before showing the form for entry.
    ''' </summary>
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None

#Region "Functions"
    ''' <summary>
    ''' Must run after _FormType is set, because the domain table is chosen from it. With any other
    ''' value the DataView gets no table.
    ''' </summary>
    Public Sub _Intialize()
        Dim _Dv As New DataView
        Select Case _FormType
            Case _Type.Two
                _Dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_Two, False)
            Case _Type.Three
                _Dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_Three, False)
        End Select

        ' Sorting the view puts the combo's items in name order, while Id_Domain stays the
        ' selected value.
        _Dv.Sort = "Name_Domain"
        CmbSharhe.ValueMember = "Id_Domain"
        CmbSharhe.DisplayMember = "Name_Domain"
        CmbSharhe.DataSource = _Dv

        ' The length boxes are read-only here and are filled only by the date TextChanged handler.
        NumYear.Enabled = False
        NumMonth.Enabled = False
        NumDay.Enabled = False
    End Sub
    ''' <summary>
    ''' Expects dates laid out as four year digits, a separator, two month digits, a separator, then
    ''' two day digits, read at offsets 0, 5 and 8. Each check after the shared ClsGlobal one runs
    ''' only while the result is still Valid, so the first failure wins.
    ''' </summary>
    Public Function Validate_Date(ByVal objControl As Control) As ClsGlobal.ValidationResult

        Validate_Date = ClsGlobal.Validate_Date(objControl.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

        If Validate_Date = ClsGlobal.ValidationResult.Valid Then
            ' A space or empty text is treated as an unfinished entry and reported as IsNull
            ' rather than InVaild.
            If objControl.Text.Contains(" ") Or objControl.Text = String.Empty Then
                Validate_Date = ClsGlobal.ValidationResult.IsNull
            End If

            If Validate_Date = ClsGlobal.ValidationResult.Valid Then
                If CInt(objControl.Text.Substring(0, 4)) < 1000 Then
                    Validate_Date = ClsGlobal.ValidationResult.InVaild
                End If
            End If

            If Validate_Date = ClsGlobal.ValidationResult.Valid Then
                If objControl.Text.Substring(5, 2).Length < 2 Then
                    Validate_Date = ClsGlobal.ValidationResult.InVaild
                End If
            End If

            If Validate_Date = ClsGlobal.ValidationResult.Valid Then
                If CInt(objControl.Text.Substring(5, 2)) < 1 Or CInt(objControl.Text.Substring(5, 2)) > 12 Then
                    Validate_Date = ClsGlobal.ValidationResult.InVaild
                End If
            End If

            If Validate_Date = ClsGlobal.ValidationResult.Valid Then
                If objControl.Text.Substring(8, 2).Length < 2 Then
                    Validate_Date = ClsGlobal.ValidationResult.InVaild
                End If
            End If
            If Validate_Date = ClsGlobal.ValidationResult.Valid Then
                ' Months 1–6 accept days 1–31 and months 7–12 accept days 1–30.
                If CDbl(objControl.Text.Substring(5, 2)) < 7 And (CDbl(objControl.Text.Substring(8, 2)) < 1 Or CDbl(objControl.Text.Substring(8, 2)) > 31) Or _
                CDbl(objControl.Text.Substring(5, 2)) >= 7 And (CDbl(objControl.Text.Substring(8, 2)) < 1 Or CDbl(objControl.Text.Substring(8, 2)) > 30) Then
                    Validate_Date = ClsGlobal.ValidationResult.InVaild
                End If
            End If
            ' Ordering is compared only when both boxes hold ten characters with no spaces, so
            ' half-typed dates skip the comparison.
            If ((TxtEndDate.Text.Length = 10 And TxtStartDate.Text.Length = 10) AndAlso TxtEndDate.Text <> String.Empty) And _
           (TxtEndDate.Text.Contains(" ") = False And TxtStartDate.Text <> String.Empty And TxtStartDate.Text.Contains(" ") = False) Then
                If objControl.Name = TxtEndDate.Name And Validate_Date = ClsGlobal.ValidationResult.Valid Then
                    ' Each date becomes one number, year*10000+month*100+day, so 1399/05/10 gives
                    ' 13990510. An end date equal to or before the start gives IsEqualLess. This
                    ' nested call on TxtStartDate also updates GrpKhedmat.
                    If Validate_Date(TxtStartDate) = ClsGlobal.ValidationResult.Valid And _
                        (CDbl(TxtEndDate.Text.Substring(0, 4)) * 10000 + CDbl(TxtEndDate.Text.Substring(5, 2)) * 100 + CDbl(TxtEndDate.Text.Substring(8, 2))) <= _
                        (CDbl(TxtStartDate.Text.Substring(0, 4)) * 10000 + CDbl(TxtStartDate.Text.Substring(5, 2)) * 100 + CDbl(TxtStartDate.Text.Substring(8, 2))) Then
                        Validate_Date = ClsGlobal.ValidationResult.IsEqualLess
                    End If
                End If
            End If
        End If
        ' The service-length group is usable only while the start date is valid. Validating the
        ' end date never changes it.
        If objControl.Name = TxtStartDate.Name And Validate_Date = ClsGlobal.ValidationResult.Valid Then
            GrpKhedmat.Enabled = True
        Else
            If objControl.Name = TxtStartDate.Name Then GrpKhedmat.Enabled = False
        End If
    End Function
    Public Function Validation() As Boolean
        ' Err is cleared first, so marks from an earlier OK click don't remain on controls that
        ' are now correct.
        Err.Clear()
        Dim _Result As ClsGlobal.ValidationResult
        Validation = True
        _Result = Validate_Date(TxtStartDate)
        If _Result <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtStartDate, ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty))
            Validation = False
        End If
        _Result = Validate_Date(TxtEndDate)
        If _Result <> ClsGlobal.ValidationResult.Valid Then
            If _Result = ClsGlobal.ValidationResult.IsEqualLess Then
                ' For IsEqualLess, the validation message is wrapped in text naming the end and
                ' start dates.
                Err.SetError(TxtEndDate, "تاریخ پایان " + ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty) + " تاریخ شروع باشد")
            Else
                Err.SetError(TxtEndDate, ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty))
            End If
            Validation = False
        End If


        ' The length check needs both dates to be valid, because it works out the span between
        ' them.
        If Validation Then
            Dim _StartDateEmployee As String = TxtStartDate.Text
            Dim _EndDateEmployee As String = TxtEndDate.Text

            Dim _YearsIn580 As Integer
            Dim _MonthsIn580 As Integer
            Dim _DaysIn580 As Integer

            Dim _DaysBetweenTwoDate As Integer = ClsGlobal.Calc_Per_Bazneshastegi(_StartDateEmployee, _EndDateEmployee, _YearsIn580, _MonthsIn580, _DaysIn580, False)
            ' The entered length is counted as 360-day years and 30-day months. For example, 2
            ' years 3 months 5 days gives 720+90+5 = 815, and it must not exceed the day count
            ' returned for the two dates.
            If _DaysBetweenTwoDate < ((NumYear.Value * 360) + (NumMonth.Value * 30) + NumDay.Value) Then
                Validation = False
                Err.SetError(GrpKhedmat, " تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد ")
            End If
        End If

        ' Empty dates are marked required here, which replaces any earlier message set on the same
        ' control.
        If TxtStartDate.Enabled And TxtStartDate.Text = String.Empty Then
            Err.SetError(TxtStartDate, "وجود مقدار الزامی می باشد")
            Validation = False
        End If

        If TxtEndDate.Enabled And TxtEndDate.Text = String.Empty Then
            Err.SetError(TxtEndDate, "وجود مقدار الزامی می باشد")
            Validation = False
        End If

        ' The ElseIf also runs when the combo is disabled, so a typed text that matches no list
        ' item still fails.
        If CmbSharhe.Enabled And CmbSharhe.Text = String.Empty Then
            Err.SetError(CmbSharhe, "وجود مقدار الزامی می باشد")
            Validation = False
        ElseIf CmbSharhe.SelectedIndex = -1 Then
            Err.SetError(CmbSharhe, "یکی از موارد موجود در لیست را انتخاب فرمایید")
            Validation = False
        End If
    End Function
    ''' <summary>
    ''' Copies the current control values into the Two record. In VB, CType of a Boolean to Integer
    ''' gives -1 for True and 0 for False.
    ''' </summary>
    Public Sub _Fill_infoClsTbTwo()

        infoClsTbTwo._Days = NumDay.Value
        infoClsTbTwo._EndDate = TxtEndDate.Text
        infoClsTbTwo._ID_TbUser = ClsGlobal._CurrentUser
        infoClsTbTwo._Months = NumMonth.Value
        infoClsTbTwo._Sharhe = CmbSharhe.Text
        infoClsTbTwo._StartDate = TxtStartDate.Text
        infoClsTbTwo._Type_For_Form_TbTwo = _Var_Type_For_Form
        infoClsTbTwo._Years = NumYear.Value
        infoClsTbTwo._AccetedInSanavat_TbTwo = CType(CkbNoSubract.Checked, Integer)
    End Sub
    Public Sub _Fill_infoClsTbThree()

        infoClsTbThree._Days = NumDay.Value
        infoClsTbThree._EndDate = TxtEndDate.Text
        infoClsTbThree._ID_TbUser = ClsGlobal._CurrentUser
        infoClsTbThree._Months = NumMonth.Value
        infoClsTbThree._Sharhe = CmbSharhe.Text
        infoClsTbThree._StartDate = TxtStartDate.Text
        infoClsTbThree._Type_For_Form_TbThree = _Var_Type_For_Form
        infoClsTbThree._Years = NumYear.Value
        infoClsTbThree._AccetedInSanavat_TbThree = CType(CkbNoSubract.Checked, Integer)
    End Sub

#End Region
#Region "Sub"
    ''' <summary>
    ''' The record is filled before validation, so it is overwritten even when validation fails. The
    ''' form closes with OK only after Validation returns True.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _FormType = _Type.Two Then
            _Fill_infoClsTbTwo()
        ElseIf _FormType = _Type.Three Then
            _Fill_infoClsTbThree()
        End If
        If Validation() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Selecting all the text on focus lets the user type over the whole date.
    ''' </summary>
    Private Sub TxtStartDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStartDate.GotFocus
        TxtStartDate.SelectAll()
    End Sub
    Private Sub TxtEndDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEndDate.GotFocus
        TxtEndDate.SelectAll()
    End Sub
    Private Sub NumDay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDay.GotFocus
        ' Selects the digits of the current value, so typing replaces the number.
        NumDay.Select(0, NumDay.Value.ToString.Length)
    End Sub
    Private Sub NumMonth_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMonth.GotFocus
        NumMonth.Select(0, NumMonth.Value.ToString.Length)
    End Sub
    Private Sub NumYear_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumYear.GotFocus
        NumYear.Select(0, NumYear.Value.ToString.Length)
    End Sub
    ''' <summary>
    ''' Handles TextChanged for both date boxes, so every keystroke in either box validates both
    ''' dates. It acts only when both are valid.
    ''' </summary>
    Private Sub TxtStartDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEndDate.TextChanged, TxtStartDate.TextChanged
        If Validate_Date(TxtStartDate) = ClsGlobal.ValidationResult.Valid And Validate_Date(TxtEndDate) = ClsGlobal.ValidationResult.Valid Then
            Dim _YearE As Long = CType(TxtEndDate.Text.Substring(0, 4), Long)
            Dim _MonthE As Long = CType(TxtEndDate.Text.Substring(5, 2), Long)
            Dim _DayE As Long = CType(TxtEndDate.Text.Substring(8, 2), Long)
            Dim _YearS As String = TxtStartDate.Text.Substring(0, 4)
            Dim _MonthS As String = TxtStartDate.Text.Substring(5, 2)
            Dim _DayS As String = TxtStartDate.Text.Substring(8, 2)
            '------------------ Subtract -------------------------------------------------
            Dim Result As Boolean = ClsGlobal._Subract_Sabeghe_Bazneshastegi(_YearE, _MonthE, _DayE, _
                                                                                CType(_YearS, Integer), CType(_MonthS, Integer), CType(_DayS, Integer), False)
            '=========================================================================================
            If _YearE > NumYear.Maximum Then
                MsgBox("سقف سال 40  می باشد", MsgBoxStyle.Critical, String.Empty)
                NumYear.Value = 40
            Else
                NumYear.Value = CType(_YearE, Integer)
            End If

            If _MonthE > NumMonth.Maximum Then
                MsgBox("سقف ماه 12  می باشد", MsgBoxStyle.Critical, String.Empty)
                NumMonth.Value = 12
            Else
                NumMonth.Value = CType(_MonthE, Integer)
            End If


            If _DayE > NumDay.Maximum Then
                MsgBox("سقف روز 30  می باشد", MsgBoxStyle.Critical, String.Empty)
                NumDay.Value = 29
            Else
                NumDay.Value = CType(_DayE, Integer)
            End If
            '=========================================================================================
            Dim _Year As Integer = 0
            Dim _Month As Integer = 0
            Dim _Day As Integer = 0
            ' The branch is chosen by the end date's day and month: day 30 or 31 outside month 12,
            ' day 29 or 30 in month 12, or anything else. The text is built from the _Year, _Month
            ' and _Day locals declared just above. Assigning TxtEndDate.Text raises this same
            ' handler again.
            If (CDbl(TxtEndDate.Text.Substring(8, 2)) = 30 Or CDbl(TxtEndDate.Text.Substring(8, 2)) = 31) And CDbl(TxtEndDate.Text.Substring(5, 2)) <> 12 Then
                TxtEndDate.Text = CStr(_Year) + ClsGlobal._Dt_Seplator + IIf(_Month + 1 > 9, CStr(_Month + 1), "0" + CStr(_Month + 1)) + ClsGlobal._Dt_Seplator + "01"
            ElseIf (CDbl(TxtEndDate.Text.Substring(8, 2)) = 29 Or CDbl(TxtEndDate.Text.Substring(8, 2)) = 30) And CDbl(TxtEndDate.Text.Substring(5, 2)) = 12 Then
                TxtEndDate.Text = CStr(_Year + 1) + ClsGlobal._Dt_Seplator + "01" + ClsGlobal._Dt_Seplator + "01"
            Else
                TxtEndDate.Text = CStr(_Year) + ClsGlobal._Dt_Seplator + IIf(_Month > 9, CStr(_Month), "0" + CStr(_Month)) + ClsGlobal._Dt_Seplator + IIf(_Day + 1 > 9, CStr(_Day + 1), "0" + CStr(_Day + 1))
            End If
        End If
    End Sub
    ''' <summary>
    ''' SelectedValue is Nothing while the list is being bound or when nothing is selected, and then
    ''' the checkbox is left unchanged.
    ''' </summary>
    Private Sub CmbSharhe_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbSharhe.SelectedValueChanged
        If Not IsNothing(CmbSharhe.SelectedValue) Then
            If _FormType = _Type.Three Then
                ' For the Three type, the selected domain id 2 alone ticks the checkbox. Every
                ' other id clears it, and its Enabled state is not changed here.
                If CmbSharhe.SelectedValue = 2 Then
                    CkbNoSubract.Checked = True
                Else
                    CkbNoSubract.Checked = False
                End If
            ElseIf _FormType = _Type.Two Then
                ' For the Two type, the checkbox can be changed only for ids 7 and 8. Any other id
                ' disables it and clears it, so a stale tick is never saved.
                If CmbSharhe.SelectedValue = 8 Or CmbSharhe.SelectedValue = 7 Then
                    CkbNoSubract.Enabled = True
                Else
                    CkbNoSubract.Enabled = False
                    CkbNoSubract.Checked = False
                End If
            End If
        End If
    End Sub
    Private Sub FrmInsert580TwoThree_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In the _None state the form is view-only: the inputs are disabled, OK is hidden, and
        ' Cancel is relabelled as a close button.
        If _Form_State = ClsGlobal._state._None Then
            CmbSharhe.Enabled = False
            TxtEndDate.Enabled = False
            TxtStartDate.Enabled = False
            CkbNoSubract.Enabled = False

            BtnOk.Visible = False
            BtnCancel.Text = "بستن"
        End If
    End Sub
#End Region
End Class
