''' <summary>
''' Collects one debt-period entry and shows the rulings (hokms) found for a debt header and a
''' person. When called, _Intilaize fills the debt-type combo and the grid value lists, and relabels
''' the payment columns for each position. The Load event and each delete reload the grid through
''' _LoadData_Hokm, using the public serial fields. Valid start and end dates produce a
''' year/month/day period in numSal, NumMah and NumRoz. For one debt type, BtnCalc can fill the
''' period from FrmCalcPeriod instead. BtnOk closes the form with DialogResult.OK only when
''' _validation passes every check.
''' </summary>
Public Class FrmInsertBedehiKosorAll
    Dim _Calc As Boolean = False
    ''' <summary>
    ''' برای تغییر اطلاعات ثبت شده ممکن است-زمانی که این مقدار غیر صفر باشد اطلاعات حکم مجددا بازیافت می‌شود
    ''' </summary>
    ''' <remarks></remarks>
    Public _Nserial_HBedehiKosor As Long = -1
    Public _Nserial_DBedehiKosor As Long = -1
    Public _Nserial_FiBedehiKosor As Long = -1
    ''' <summary>
    ''' Used as the ruling-id filter in _LoadData_Hokm. _Nserial_HBedehiKosor and _Nserial_prs
    ''' supply the header and person filters there and are also handed to FrmCalcPeriod.
    ''' </summary>
    Public _Nserial_Hokms As Long = -1
    Public _Nserial_prs As Long = -1

    Public objClsTbDBedehiKosor_ByBaseHokm_View As New ClsTbDBedehiKosor_ByBaseHokm_View
    Dim _Var_TypeGovahiBedehiKosor As ClsGlobal._TypeGovahiBedehiKosor = 0

    Public Sub _Intilaize()

        'ّFill combo
        CmbTypeBedehi.DataSource = New ClsDomain(ClsGlobal._Enum._TypeGovahiBedehiKosor, False)
        CmbTypeBedehi.ValueMember = "Id_Domain"
        CmbTypeBedehi.DisplayMember = "Name_Domain"

        ' BtnCalc starts hidden until CmbTypeBedehi_SelectedValueChanged shows it. On a local
        ' database it is also disabled, so it can become visible but stay unusable.
        BtnCalc.Visible = False
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
            BtnCalc.Enabled = False
        End If


        ' Makes the grid show domain names rather than raw ids in For_TypeBedehi.
        Grdinfo_Hokm.RootTable.Columns("For_TypeBedehi").HasValueList = True
        Grdinfo_Hokm.RootTable.Columns("For_TypeBedehi").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Selected_Hokm_For_Bedehi, False).DefaultView, "Id_Domain", "Name_Domain")


        Dim tablename As String, columnPardakht As String, columnFi As String, columnScore As String
        ' Visits each payment position before the one returned for CodePardakht._None. For
        ' example, if that call returns 5, positions 1 to 4 are processed.
        For i As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            tablename = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
            columnFi = ClsGlobal._GetNamesItem_For_Position(i, "Fi", True)
            columnScore = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
            columnPardakht = ClsGlobal._GetNamesItem_For_Position(i, "Code", True)

            ' Skips a position that has no Fi column name or whose Code column is not in the grid.
            ' When both checks pass, the Score column is relabelled without its own check, so it
            ' must exist for that position.
            If IsNothing(columnFi) = False AndAlso IsNothing(Grdinfo_Hokm.RootTable.Columns(columnPardakht)) = False Then
                Grdinfo_Hokm.RootTable.Columns(columnPardakht).HasValueList = True
                Grdinfo_Hokm.RootTable.Columns(columnPardakht).ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")
                ' GetString_Horof(i) supplies the position label that is appended to all three
                ' captions.
                Grdinfo_Hokm.RootTable.Columns(columnPardakht).Caption = "عنوان پرداخت بند " & ClsGlobal.GetString_Horof(i)
                Grdinfo_Hokm.RootTable.Columns(columnFi).Caption = "مبلغ بند " & ClsGlobal.GetString_Horof(i)
                Grdinfo_Hokm.RootTable.Columns(columnScore).Caption = "امتیاز بند " & ClsGlobal.GetString_Horof(i)
            End If
        Next

        ' Only _Erfaghi_Estesnaii changes the period controls: days can go up to 3000 while year
        ' and month are locked, so the period is entered in days alone.
        Select Case _Var_TypeGovahiBedehiKosor
            Case ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                NumRoz.Maximum = 3000
                numSal.Enabled = False
                NumMah.Enabled = False
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Each check runs even after an earlier one fails, so every bad control gets its own error
    ''' mark. The result is False if any check fails.
    ''' </summary>
    Public Function _validation() As Boolean

        Err.Clear()
        Dim _Result As Boolean = True
        Dim ValidateResult As ClsGlobal.ValidationResult


        ValidateResult = ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If ValidateResult <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEnd, ClsGlobal.Get_Msg_Validation(ValidateResult, "", ""))
            _Result = False
        End If

        ValidateResult = ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If ValidateResult <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtStart, ClsGlobal.Get_Msg_Validation(ValidateResult, "", ""))
            _Result = False
        End If

        ' Runs even when a date above was invalid. Its message is composed around the shared
        ' validation text and is placed on TxtDtEnd.
        ValidateResult = ClsGlobal.Compare_Date(TxtDtStart.Text, TxtDtEnd.Text)
        If ValidateResult <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEnd, "تاریخ شروع " & ClsGlobal.Get_Msg_Validation(ValidateResult, "", "") & " از تاریخ پایان باشد ")
            _Result = False
        End If

        ' The certificate date is skipped for _Erfaghi_Estesnaii. For other types an empty value
        ' (IsNull) is accepted, and only a malformed date is rejected.
        If CmbTypeBedehi.SelectedValue <> ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
            ValidateResult = ClsGlobal.Validate_Date(TxtDtGovahi.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
            If ValidateResult <> ClsGlobal.ValidationResult.Valid And ValidateResult <> ClsGlobal.ValidationResult.IsNull Then
                Err.SetError(TxtDtGovahi, ClsGlobal.Get_Msg_Validation(ValidateResult, "", ""))
                _Result = False
            End If

        End If

        ' At least one of years, months or days must be non-zero.
        If numSal.Value = 0 And NumMah.Value = 0 And NumRoz.Value = 0 Then
            Err.SetError(GrpPeriod, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Result = False
        End If

        If CmbTypeBedehi.SelectedIndex = -1 Or CmbTypeBedehi.Text = String.Empty Then
            Err.SetError(CmbTypeBedehi, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Result = False
        ElseIf (CmbTypeBedehi.SelectedValue = 12 Or CmbTypeBedehi.SelectedValue = 13) And ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
            'اگر در نسخه تحت ویندوز کاربر بخواهد در سابقه بدهی صورت جلسه حقوق و مزایای کارگر را در نظر بگیرد اجازه دسترسی به  این ماده سابقه بدهی را نمی دهیم
            Err.SetError(CmbTypeBedehi, "این گزینه فقط در نسخه تحت شبکه نرم افزار قابل دسترسی می باشد")
            _Result = False
            ' Besides the error mark on the combo, a message box interrupts the user right away.
            MsgBox("این گزینه فقط در نسخه تحت شبکه نرم افزار قابل دسترسی می باشد", MsgBoxStyle.Critical, "")
        End If
        Return _Result

    End Function
    ''' <summary>
    ''' Filters by header serial, the _Nserial_Hokms ruling serial, person serial and ruling type
    ''' BedehiBazneshastegi, then rebinds the grid to the search result.
    ''' </summary>
    Public Sub _LoadData_Hokm(ByVal _Var_Serial_TbHBedehiKosor As Long, ByVal _Var_Serial_TbPrs As Long)
        Dim _Seaech_For_Hokm As New ClsTbHokms.InfoTable

        _Seaech_For_Hokm._ID_TbHBedehiKosor = _Var_Serial_TbHBedehiKosor
        _Seaech_For_Hokm._Id_TbHokms = _Nserial_Hokms
        _Seaech_For_Hokm._Id_TbPrs = _Var_Serial_TbPrs
        _Seaech_For_Hokm._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi

        Dim objClsTbHokms As New ClsTbHokmsAccess

        Grdinfo_Hokm.DataSource = objClsTbHokms._Search_ClsTbHokms_For_BedehiKosor(_Seaech_For_Hokm, ClsGlobal._TypeDataBase.None, "", Nothing)
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' On failure the form stays open with its error marks visible.
        If _validation() = True Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Handles both date boxes. The period is rewritten only when both dates are valid and start
    ''' compares as valid against end; otherwise the numeric controls keep their values.
    ''' </summary>
    Private Sub TxtDtStart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDtStart.Validated, TxtDtEnd.Validated
        Dim ValidateResult As ClsGlobal.ValidationResult = ClsGlobal.ValidationResult.Valid

        If ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            'تاریخ پایان باید ازتاریخ شروع بزرگتر باشد
            If ClsGlobal.Compare_Date(TxtDtStart.Text, TxtDtEnd.Text) = ClsGlobal.ValidationResult.Valid Then
                'تعیین سنوات
                Dim Year As Integer = CInt(TxtDtStart.Text.Substring(0, 4))
                Dim Month As Integer = CInt(TxtDtStart.Text.Substring(5, 2))
                Dim Day As Integer = CInt(TxtDtStart.Text.Substring(8, 2))

                Dim EndYear As Integer = CInt(TxtDtEnd.Text.Substring(0, 4))
                Dim EndMonth As Integer = CInt(TxtDtEnd.Text.Substring(5, 2))
                Dim EndDay As Integer = CInt(TxtDtEnd.Text.Substring(8, 2))

                'برای محاسبه مدت زمان سابقه ، به تقلید از تابع زیر عمل میکنیم نسبت به آن جهت محاسبه روز ها 29 روزه در نظر گرفته شده است
                ClsGlobal._Subract_Sabeghe_Bazneshastegi(EndYear, EndMonth, EndDay, Year, Month, Day, False)


                ' Each part is clamped to its control's Maximum and a message is shown, rather
                ' than assigning a larger value.
                If EndYear > numSal.Maximum Then
                    numSal.Value = numSal.Maximum
                    MsgBox("مقدار سال بیش از حد مجاز است", MsgBoxStyle.Critical, "")
                Else
                    numSal.Value = EndYear
                End If

                If EndMonth > NumMah.Maximum Then
                    NumMah.Value = NumMah.Maximum
                    MsgBox("مقدار ماه بیش از حد مجاز است", MsgBoxStyle.Critical, "")
                Else
                    NumMah.Value = EndMonth
                End If

                If EndDay > NumRoz.Maximum Then
                    NumRoz.Value = NumRoz.Maximum
                    MsgBox("مقدار روز بیش از حد مجاز است", MsgBoxStyle.Critical, "")
                Else
                    NumRoz.Value = EndDay
                End If

            End If
        End If


    End Sub


    ''' <summary>
    ''' BtnCalc is offered only for _HagholTadris_22_5.
    ''' </summary>
    Private Sub CmbTypeBedehi_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTypeBedehi.SelectedValueChanged

        Select Case CmbTypeBedehi.SelectedValue

            Case ClsGlobal._TypeGovahiBedehiKosor._HagholTadris_22_5
                BtnCalc.Visible = True
            Case Else
                BtnCalc.Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' On OK, copies the Eblagh trio when RdoEblagh is checked and the Hesab trio otherwise. Cancel
    ''' leaves the period unchanged. CInt fails on text that is not numeric.
    ''' </summary>
    Private Sub BtnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCalc.Click

        _Calc = True

        Dim objfrmCalcPeriod As New FrmCalcPeriod
        objfrmCalcPeriod._Nserial_HBedehiKosor = _Nserial_HBedehiKosor
        objfrmCalcPeriod._Nserial_prs = _Nserial_prs
        If objfrmCalcPeriod.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If objfrmCalcPeriod.RdoEblagh.Checked Then

                numSal.Value = CInt(objfrmCalcPeriod.TxtSalEblagh.Text)
                NumMah.Value = CInt(objfrmCalcPeriod.TxtMahEblagh.Text)
                NumRoz.Value = CInt(objfrmCalcPeriod.TxtRozEblagh.Text)

            Else
                numSal.Value = CInt(objfrmCalcPeriod.TxtSalHesab.Text)
                NumMah.Value = CInt(objfrmCalcPeriod.TxtMahHesab.Text)
                NumRoz.Value = CInt(objfrmCalcPeriod.TxtRozHesab.Text)

            End If

        End If

    End Sub

    Private Sub numSal_Mah_Roz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSal.ValueChanged, NumMah.ValueChanged, NumRoz.ValueChanged

    End Sub

    ''' <summary>
    ''' The period is converted to days as years×360 + months×30 + days, then multiplied by the
    ''' daily base NumMabna/30 and a rate. For example, base 3,000,000 and 1 year 2 months 10 days
    ''' gives 430 days × 100,000 = 43,000,000; the 0.225 rate then gives 9,675,000.
    ''' </summary>
    Private Sub Grdinfo_Hokm_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsDBNull(CmbTypeBedehi.SelectedValue) = False And IsNothing(CmbTypeBedehi.SelectedValue) = False Then
            Select Case CmbTypeBedehi.SelectedValue
                Case ClsGlobal._TypeGovahiBedehiKosor._HagholTadris_22_5
                    ' For this type the base is recalculated with fixed arguments and overwrites
                    ' NumMabna. The other types use NumMabna as entered.
                    NumMabna.Text = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(1396, 0, 1, 2, "", True)
                    NumSahmMostakhdem.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.225
                    NumSahmKarfarma.Text = 0
                Case ClsGlobal._TypeGovahiBedehiKosor._BedoneHoghogh, ClsGlobal._TypeGovahiBedehiKosor._Jebhe, ClsGlobal._TypeGovahiBedehiKosor._Change_Peimani, ClsGlobal._TypeGovahiBedehiKosor._Peimani_22_5, ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm, ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm
                    NumSahmMostakhdem.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.225
                    NumSahmKarfarma.Text = 0
                ' With the worked example above, the employee share is 3,870,000 (0.09) and the
                ' employer share is 5,805,000 (0.135). The employer share then gets half the days,
                ' floored (215), × 100,000 × 0.225 = 4,837,500 added, giving 10,642,500.
                Case ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27
                    NumSahmMostakhdem.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.09
                    NumSahmKarfarma.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.135
                    NumSahmKarfarma.Text += CLng(NumMabna.Text) / 30 * Math.Floor((numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / 2) * 0.225
                ' Same split as _Jebhe_27 but without the added half-period amount.
                Case ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                    NumSahmMostakhdem.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.09
                    NumSahmKarfarma.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.135
                ' Any other type charges only the employee at 0.09, and the employer share is 0.
                Case Else
                    NumSahmMostakhdem.Text = CLng(NumMabna.Text) / 30 * (numSal.Value * 360 + NumMah.Value * 30 + NumRoz.Value) * 0.09
                    NumSahmKarfarma.Text = 0
            End Select
        End If

    End Sub


    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click

        ' Acts only when a row is current and its Id_TbHokms holds a value.
        If (IsDBNull(Grdinfo_Hokm.CurrentRow) = False And IsNothing(Grdinfo_Hokm.CurrentRow) = False) AndAlso (IsDBNull(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) = False And IsNothing(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) = False) Then
            Dim objdel As New ClsTbHokmsAccess
            If objdel._Delete(Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) = False Then
                MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف")
                ' A failed delete keeps the grid as it is. A successful one reloads it with the
                ' same header and person serials.
                Exit Sub
            Else
                _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_prs)
            End If
        End If
    End Sub

    Private Sub FrmInsertBedehiKosor_All_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The serial fields must be assigned before the form is shown, because Load reads them
        ' here.
        _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_prs)

    End Sub
End Class
