''' <summary>
''' One service record of table four of form 580 (service whose deductions were paid later: dates,
''' accepted years/months/days, day count, document, deposit date, deduction base, debt, note).
''' Built on the pattern of FrmInsert580One and FrmInsert580TwoThree: the caller sets the keys in
''' info, _Var_Type_For_Form and _Form_State, calls _intialize, fills the controls, and after OK
''' reads info and the controls and saves through ClsTbFourAccess. The form itself writes nothing.
''' </summary>
Public Class FrmInsert580Four

    ''' <summary>
    ''' Filled from the controls when OK is pressed, for the caller to read after the dialog returns
    ''' OK. The caller sets its keys (_Id_TbPrs, _ID_TbH580, _ID_TbFour ...) before showing the form.
    ''' </summary>
    Public info As New ClsTbFour.InfoTable
    ''' <summary>
    ''' _None opens the record read-only; any other state allows entry.
    ''' </summary>
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    ''' <summary>
    ''' The form (580, debts, exemption) the record belongs to.
    ''' </summary>
    Public _Var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580

    ''' <summary>
    ''' The date boxes show this text when nothing has been typed into them.
    ''' </summary>
    Private Const _Empty_Date As String = "1   /  /"

#Region "Functions"

    ''' <summary>
    ''' Fills the service-type list. Call it before the caller sets CmbSharhe.SelectedValue.
    ''' </summary>
    Public Sub _intialize()
        Dim _Dv As New DataView
        _Dv.Table = New ClsDomain(ClsGlobal._Enum._Type_Savabegh_Four, False)
        _Dv.Sort = "Name_Domain"
        CmbSharhe.DataSource = _Dv
        CmbSharhe.ValueMember = "Id_Domain"
        CmbSharhe.DisplayMember = "Name_Domain"
    End Sub

    ''' <summary>
    ''' True when the box holds nothing typed: empty or only the mask's fixed characters.
    ''' </summary>
    Private Function _Is_Empty_Date(ByVal objControl As Control) As Boolean
        Return objControl.Text.Trim = String.Empty Or objControl.Text = _Empty_Date Or objControl.Text.Replace(" ", "").Replace(ClsGlobal._Dt_Seplator, "") = "1"
    End Function

    ''' <summary>
    ''' The shared ClsGlobal check first, then a partly typed date (holding blanks) counts as IsNull.
    ''' For the end date an end not after the start gives IsEqualLess.
    ''' </summary>
    Public Function Validate_Date(ByVal objControl As Control) As ClsGlobal.ValidationResult
        If _Is_Empty_Date(objControl) Or objControl.Text.Contains(" ") Or objControl.Text.Length < 10 Then
            Return ClsGlobal.ValidationResult.IsNull
        End If
        Validate_Date = ClsGlobal.Validate_Date(objControl.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If Validate_Date = ClsGlobal.ValidationResult.Valid And objControl.Name = TxtEndDate.Name Then
            If ClsGlobal.Validate_Date(TxtStartDate.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid _
               AndAlso Not TxtStartDate.Text.Contains(" ") AndAlso TxtStartDate.Text.Length = 10 Then
                ' Each date compares as one yyyymmdd number, e.g. 1393/05/10 becomes 13930510.
                If (CDbl(TxtEndDate.Text.Substring(0, 4)) * 10000 + CDbl(TxtEndDate.Text.Substring(5, 2)) * 100 + CDbl(TxtEndDate.Text.Substring(8, 2))) <= _
                   (CDbl(TxtStartDate.Text.Substring(0, 4)) * 10000 + CDbl(TxtStartDate.Text.Substring(5, 2)) * 100 + CDbl(TxtStartDate.Text.Substring(8, 2))) Then
                    Validate_Date = ClsGlobal.ValidationResult.IsEqualLess
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' ارفاقی service has no dates. Every check runs and marks its own control, so the user sees
    ''' all problems at once.
    ''' </summary>
    Public Function Validation() As Boolean
        Err.Clear()
        Dim _Result As ClsGlobal.ValidationResult
        Validation = True

        If CmbSharhe.Text.Trim = String.Empty Or CmbSharhe.SelectedIndex = -1 Then
            Err.SetError(CmbSharhe, "یکی از موارد موجود در لیست را انتخاب فرمایید")
            Validation = False
        End If

        If Not _Is_Erfaghi() Then
            _Result = Validate_Date(TxtStartDate)
            If _Result <> ClsGlobal.ValidationResult.Valid Then
                Err.SetError(TxtStartDate, ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty))
                Validation = False
            End If
            _Result = Validate_Date(TxtEndDate)
            If _Result <> ClsGlobal.ValidationResult.Valid Then
                If _Result = ClsGlobal.ValidationResult.IsEqualLess Then
                    Err.SetError(TxtEndDate, "تاریخ پایان " + ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty) + " تاریخ شروع باشد")
                Else
                    Err.SetError(TxtEndDate, ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty))
                End If
                Validation = False
            End If
            ' Accepted time counts 360-day years and 30-day months and may not exceed the span
            ' between the two dates.
            If Validation AndAlso ClsGlobal.Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, 0, 0, 0, False) < NumYear.Value * 360 + NumMonth.Value * 30 + NumDay.Value Then
                Err.SetError(GrpKhedmat, " تعداد سال و ماه و روز بیشتر از مدت بین دو تاریخ می باشد ")
                Validation = False
            End If
        End If

        If NumDay.Value = 0 And NumMonth.Value = 0 And NumYear.Value = 0 Then
            Err.SetError(GrpKhedmat, "مقدار سال و ماه و روز مدت خدمت قابل قبول برای محاسبه نمی تواند صفر باشد")
            Validation = False
        End If

        ' The document and deposit dates are optional, but a typed one must be a date.
        For Each _Date As Control In New Control() {txtDtMadrak, TxtDtVariz}
            If Not _Is_Empty_Date(_Date) Then
                _Result = Validate_Date(_Date)
                If _Result <> ClsGlobal.ValidationResult.Valid Then
                    Err.SetError(_Date, ClsGlobal.Get_Msg_Validation(_Result, String.Empty, String.Empty))
                    Validation = False
                End If
            End If
        Next
    End Function

    Private Function _Is_Erfaghi() As Boolean
        Return ClsGlobal._FixFarsi_Hokm(CmbSharhe.Text).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی"))
    End Function

    ''' <summary>
    ''' Copies the controls into info; empty dates stay empty strings.
    ''' </summary>
    Public Sub _Fill_Info()
        info._Sharhe = CmbSharhe.Text
        info._StartDate = IIf(_Is_Empty_Date(TxtStartDate), String.Empty, TxtStartDate.Text)
        info._EndDate = IIf(_Is_Empty_Date(TxtEndDate), String.Empty, TxtEndDate.Text)
        info._Years = NumYear.Value
        info._Months = NumMonth.Value
        info._Days = NumDay.Value
        info._DayToDay = NumDayToDay.Value
        info._DtMadrak = IIf(_Is_Empty_Date(txtDtMadrak), String.Empty, txtDtMadrak.Text)
        info._SnMadrak = TxtSnMadrak.Text
        info._DtVariz = IIf(_Is_Empty_Date(TxtDtVariz), String.Empty, TxtDtVariz.Text)
        info._MabKsr = TxtMabna.Text
        info._Bedhi = CLng(NumBedhi.Value)
        info._Tozih = TxtTozih.Text
        info._Type_For_Form_TbFour = CInt(_Var_Type_For_Form)
        info._ID_TbUser = ClsGlobal._CurrentUser
    End Sub

#End Region

#Region "Sub"

    ''' <summary>
    ''' info is filled before validation, as in FrmInsert580One, so it holds the form values even
    ''' when validation fails and the dialog stays open.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        _Fill_Info()
        If Validation() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Once both dates are valid, the accepted years, months and days are worked out from them;
    ''' the user can still change them afterwards.
    ''' </summary>
    Private Sub TxtStartDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEndDate.TextChanged, TxtStartDate.TextChanged
        If _Form_State = ClsGlobal._state._None Or _Is_Erfaghi() Then Exit Sub
        If Validate_Date(TxtStartDate) = ClsGlobal.ValidationResult.Valid And Validate_Date(TxtEndDate) = ClsGlobal.ValidationResult.Valid Then
            Dim _Year As Integer = 0
            Dim _Month As Integer = 0
            Dim _Day As Integer = 0
            ClsGlobal.Calc_Per_Bazneshastegi(TxtStartDate.Text, TxtEndDate.Text, _Year, _Month, _Day, False)
            NumYear.Value = Math.Min(Math.Max(_Year, NumYear.Minimum), NumYear.Maximum)
            NumMonth.Value = Math.Min(Math.Max(_Month, NumMonth.Minimum), NumMonth.Maximum)
            NumDay.Value = Math.Min(Math.Max(_Day, NumDay.Minimum), NumDay.Maximum)
        End If
    End Sub

    Private Sub CmbSharhe_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbSharhe.SelectedValueChanged
        ' ارفاقی service carries no date range, so the dates are cleared and locked.
        If _Form_State <> ClsGlobal._state._None Then
            If _Is_Erfaghi() Then
                TxtStartDate.Text = String.Empty
                TxtEndDate.Text = String.Empty
                TxtStartDate.Enabled = False
                TxtEndDate.Enabled = False
            Else
                TxtStartDate.Enabled = True
                TxtEndDate.Enabled = True
            End If
        End If
    End Sub

    Private Sub TxtDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStartDate.GotFocus, TxtEndDate.GotFocus, txtDtMadrak.GotFocus, TxtDtVariz.GotFocus
        CType(sender, MaskedTextBox).SelectAll()
    End Sub

    Private Sub NumDay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDay.GotFocus
        ' Selecting the digits lets typing replace the value instead of appending to it.
        NumDay.Select(0, NumDay.Value.ToString.Length)
    End Sub
    Private Sub NumMonth_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMonth.GotFocus
        NumMonth.Select(0, NumMonth.Value.ToString.Length)
    End Sub
    Private Sub NumYear_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumYear.GotFocus
        NumYear.Select(0, NumYear.Value.ToString.Length)
    End Sub
    Private Sub NumDayToDay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDayToDay.GotFocus
        NumDayToDay.Select(0, NumDayToDay.Value.ToString.Length)
    End Sub

    Private Sub FrmInsert580Four_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' _None opens the record read-only: inputs are locked, OK is hidden and Cancel only closes.
        If _Form_State = ClsGlobal._state._None Then
            CmbSharhe.Enabled = False
            TxtStartDate.Enabled = False
            TxtEndDate.Enabled = False
            GrpKhedmat.Enabled = False
            NumDayToDay.Enabled = False
            NumBedhi.Enabled = False
            txtDtMadrak.Enabled = False
            TxtSnMadrak.Enabled = False
            TxtDtVariz.Enabled = False
            TxtMabna.Enabled = False
            TxtTozih.ReadOnly = True
            BtnOk.Visible = False
            BtnCancel.Text = "بستن"
        End If
    End Sub

#End Region

End Class
