Imports misarel.ClsGlobal
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ' Column value of a decree row, 0 when the column is missing or null.
    Private Shared Function _Nz(ByVal _Var_Row As DataRow, ByVal _Col As String) As Double
        If IsNothing(_Var_Row) OrElse Not _Var_Row.Table.Columns.Contains(_Col) OrElse IsDBNull(_Var_Row(_Col)) OrElse Not IsNumeric(_Var_Row(_Col)) Then Return 0
        Return CDbl(_Var_Row(_Col))
    End Function

    ' Rounds an amount as the Tadil / band Ye option asks.
    Private Shared Function _Round_Tadil(ByVal _Value As Double) As Double
        Select Case _Form580_Tadil_Or_BandAlef_Zarib_RoundType
            Case _TypeRound._Ceiling
                Return Math.Ceiling(_Value)
            Case _TypeRound._Floor
                Return Math.Floor(_Value)
            Case Else
                Return Math.Round(_Value, 0, MidpointRounding.AwayFromZero)
        End Select
    End Function

    ' The decree types that carry no pay get no Tadil and no band Ye difference.
    Private Shared Function _Is_NoPay(ByVal _Var_Row As DataRow) As Boolean
        Dim _Type As Integer = _Nz(_Var_Row, "Type")
        Return _Type = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No Or _Type = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Or _Type = _TypeHokm_Bazneshastehi580._Ghebat
    End Function

    ''' <summary>
    ''' Tadil (band Alef) of one decree row: one ValueTable row whose Darsad is the score and Value
    ''' the amount. The score is the decree's Tadil score (its maximum carried score when none is
    ''' set); in the multiplied mode it is the decree coefficient less 1797. The amount is the score
    ''' times the coefficient of the year chosen as in the manual branch of _Calc_All
    ''' (_Var_Year_Last_Tadil, when given, replaces the start year), rounded by the Tadil option.
    ''' Decrees before 1397 and the no-pay types give 0. _Var_Table, _All_Row and _Only_Score are
    ''' accepted for the callers that pass the whole decree table; only _Var_Row is read.
    ''' </summary>
    Public Shared Function _Calc_Tadil(ByVal _Var_Table As DataTable, ByVal _All_Row As Boolean, ByVal _Var_Row As DataRow,
                                       ByVal _Var_Year_Last_Tadil As Long, ByVal _Load_From_Personli As Boolean, ByVal _Only_Score As Boolean) As ValueTable
        Dim _Tbl As New ValueTable
        Dim _R As DataRow = _Tbl.NewRow
        _R(ValueTable._Msg) = "تعدیل"
        _R(ValueTable._TypeError) = 0
        Dim _DtStart As String = IIf(IsNothing(_Var_Row) OrElse IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString
        If _DtStart.Length >= 4 AndAlso IsNumeric(_DtStart.Substring(0, 4)) AndAlso CInt(_DtStart.Substring(0, 4)) >= 1397 AndAlso Not _Is_NoPay(_Var_Row) Then
            Dim _Start_Year As Integer = CInt(_DtStart.Substring(0, 4))
            Dim _Sal As Integer = _Nz(_Var_Row, "Sal")
            Dim _Score As Double
            If _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                _Score = Math.Max(0, _Nz(_Var_Row, "Score") - 1797)
            ElseIf _Load_From_Personli Or _Nz(_Var_Row, "Score_Tadil_Hokm") <> 0 Then
                _Score = _Nz(_Var_Row, "Score_Tadil_Hokm")
            Else
                _Score = _Nz(_Var_Row, "Max_Score_Tadil_Hokm")
            End If
            If _Form580_Tadil_Or_BandAlef_Plus_Score_0_5 And _Score <> 0 Then _Score += 0.5
            Dim _Year As Integer
            If _Var_Year_Last_Tadil > 1300 Then
                _Year = _Var_Year_Last_Tadil
            ElseIf _Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm Then
                _Year = _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(_Sal)
            ElseIf _Nz(_Var_Row, "Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97 And _Sal > 1401 Then
                _Year = IIf(_Start_Year = 1402, 1401, 1400)
            ElseIf _Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear And _Sal > 1300 Then
                _Year = IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And _Sal > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And _Sal > 1401, 1400, _Sal))
            Else
                _Year = IIf(_Start_Year > 1401, IIf(_Start_Year = 1402, 1401, 1400), _Start_Year)
            End If
            _R(ValueTable._Darsad) = _Score
            If Not _Only_Score Then
                Dim _Value As Double = _Round_Tadil(_Score * Calc_Zarib(_Year, 0))
                If _Form580_Tadil_Or_BandAlef_Subract_5000 Then _Value = Math.Max(0, _Value - 5000)
                ' The carried amount of the last year is a floor (Max_Fi) or a ceiling.
                Dim _Last As Double = _Nz(_Var_Row, "Last_Tadil_Hokm")
                If _Last <> 0 Then
                    If _Form580_Tadil_Or_BandAlef_Max_Fi Then
                        _Value = Math.Max(_Value, _Last)
                    ElseIf _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear Then
                        _Value = Math.Min(_Value, _Last)
                    End If
                End If
                _R(ValueTable._Value) = _Value
            End If
        End If
        _Tbl.Rows.Add(_R)
        Return _Tbl
    End Function

    ''' <summary>
    ''' Band Ye difference (TafavotBandYe98) of one decree row, in the same form as _Calc_Tadil:
    ''' Darsad is the decree's band Ye score (or its carried maximum), Value the score times the
    ''' coefficient of the year chosen as in the manual branch of _Calc_All. Decrees starting
    ''' before 1398, the no-pay types and a hidden item give 0.
    ''' </summary>
    Public Shared Function _Calc_Band_YE(ByVal _All_Row As Boolean, ByVal _Var_Row As DataRow, ByVal _Var_Year As Long, ByVal _Only_Score As Boolean) As ValueTable
        Dim _Tbl As New ValueTable
        Dim _R As DataRow = _Tbl.NewRow
        _R(ValueTable._Msg) = "تفاوت بند ی 98"
        _R(ValueTable._TypeError) = 0
        Dim _DtStart As String = IIf(IsNothing(_Var_Row) OrElse IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString
        If _Form580_TafavotBandYe98_Show AndAlso _DtStart.Length >= 4 AndAlso IsNumeric(_DtStart.Substring(0, 4)) AndAlso CInt(_DtStart.Substring(0, 4)) > 1397 AndAlso Not _Is_NoPay(_Var_Row) Then
            Dim _Start_Year As Integer = CInt(_DtStart.Substring(0, 4))
            Dim _Sal As Integer = _Nz(_Var_Row, "Sal")
            Dim _Score As Double = IIf(_Nz(_Var_Row, "Score_TafavotBandYe98_Hokm") <> 0, _Nz(_Var_Row, "Score_TafavotBandYe98_Hokm"), _Nz(_Var_Row, "Max_Score_TafavotBandYe98_Hokm"))
            Dim _Year As Integer
            If _Var_Year > 1300 Then
                _Year = _Var_Year
            ElseIf _Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm Then
                _Year = _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(_Sal)
            ElseIf _Nz(_Var_Row, "Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98 And _Sal > 1401 Then
                _Year = IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400, 1400, 1401)
            ElseIf _Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And _Sal > 1401 Then
                _Year = 1401
            ElseIf _Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And _Sal > 1401 Then
                _Year = 1400
            Else
                _Year = IIf(_Sal > 1300, _Sal, _Start_Year)
            End If
            _R(ValueTable._Darsad) = _Score
            If Not _Only_Score Then
                Dim _Value As Double = CLng(_Score * Calc_Zarib(_Year, 0))
                Dim _Last As Double = _Nz(_Var_Row, "Last_TafavotBandYe98_Hokm")
                If _Last <> 0 Then
                    If _Form580_TafavotBandYe98_Max_Fi Then
                        _Value = Math.Max(_Value, _Last)
                    ElseIf _Form580_TafavotBandYe98_MaxValue_Equal_LastYear Then
                        _Value = Math.Min(_Value, _Last)
                    End If
                End If
                _R(ValueTable._Value) = _Value
            End If
        End If
        _Tbl.Rows.Add(_R)
        Return _Tbl
    End Function

    ''' <summary>
    ''' Suggested special allowance (FogholadeVige) amounts for the percent _Var_Darsad (a
    ''' fraction, 0.2 = 20%): one row on the decree-side pay items of _Var_Row and, unless
    ''' _Only_Hokm, one on the current-side items, plus one on _Var_Base when it is given. Value is
    ''' the amount, Darsad the percent and Msg names the base.
    ''' </summary>
    Public Function _Fill_All_Fi_FogholadeVige(ByVal _Var_Base As Double, ByVal _Var_Darsad As Double, ByVal _Var_Row As DataRow, ByVal _Only_Hokm As Boolean) As ValueTable
        Dim _Tbl As New ValueTable
        Dim _Items() As String = {"Shoghl", "FogholadeModiriat", "Shaghel", "FogholadeIsarGari", "FogholadeShoghl", "KhGang", "FogholadeSakhtiKar", "FogholAdeNeshanhaiDolai"}
        Dim _Sum_Hokm As Double = 0
        Dim _Sum As Double = 0
        For Each _Item As String In _Items
            _Sum_Hokm += _Nz(_Var_Row, _Item & "_Hokm")
            _Sum += _Nz(_Var_Row, _Item)
        Next
        Dim _Add = Sub(ByVal _Base As Double, ByVal _Msg As String)
                       Dim _R As DataRow = _Tbl.NewRow
                       _R(ValueTable._Msg) = _Msg
                       _R(ValueTable._Darsad) = _Var_Darsad * 100
                       _R(ValueTable._Value) = Math.Round(_Base * _Var_Darsad * _Zarib_For_Calc_Hoghogh_Form580, 0, MidpointRounding.AwayFromZero)
                       _R(ValueTable._TypeError) = 0
                       _Tbl.Rows.Add(_R)
                   End Sub
        _Add(_Sum_Hokm, "فوق العاده ویژه بر اساس اقلام حكم")
        If Not _Only_Hokm Then _Add(_Sum, "فوق العاده ویژه بر اساس اقلام فرم 580")
        If _Var_Base <> 0 Then _Add(_Var_Base, "فوق العاده ویژه بر اساس مبنای داده شده")
        Return _Tbl
    End Function

    ''' <summary>
    ''' Checks the decree entered in the dialog before it is accepted: a valid start date within
    ''' the execution year's range, a valid end date not before the start for a registered decree
    ''' (Show above 1000), a decree type and, for a paid decree, a job amount. Each fault is marked
    ''' on its control through _Err_Provider (created here when Nothing) and listed together.
    ''' _Tbl_Check receives the faults (Field, Msg); the two amounts return the decree total and
    ''' the job amount. _Is_Form580 / _Is_Hokm tell whether the form-side and decree-side groups are
    ''' in use; _Index_Selected and _Var_Row_For_Check_DatesInfo are kept for the callers.
    ''' </summary>
    Public Function _Validation_Hokm(ByRef _Tbl_Check As DataTable, ByVal _Index_Selected As Integer, ByVal _Dt_Ejra As String, ByVal _Row As DataRow,
                                     ByVal _Is_Form580 As Boolean, ByVal _Is_Hokm As Boolean, ByVal _Var_Row_For_Check_DatesInfo As ClsHokm.InfoTable,
                                     ByRef _Err_Provider As System.Windows.Forms.ErrorProvider,
                                     ByRef _Mablagh_Daryafti_Hokm As Double, ByRef _Mablagh_Daryafti_amd_JobName As Double) As Boolean
        If IsNothing(_Err_Provider) Then _Err_Provider = New System.Windows.Forms.ErrorProvider
        _Err_Provider.Clear()
        _Tbl_Check = New DataTable
        _Tbl_Check.Columns.Add("Field")
        _Tbl_Check.Columns.Add("Msg")
        Dim _Ep As System.Windows.Forms.ErrorProvider = _Err_Provider
        Dim _Tb As DataTable = _Tbl_Check
        Dim _Add = Sub(ByVal _Ctl As Control, ByVal _Msg As String)
                       _Ep.SetError(_Ctl, _Msg)
                       _Tb.Rows.Add(_Ctl.Name, _Msg)
                   End Sub

        Dim _Start_Valid As Boolean = ClsGlobal.Validate_Date(TxtDtStart.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid
        If Not _Start_Valid Then
            _Add(TxtDtStart, "تاریخ شروع حكم معتبر نیست")
        ElseIf ClsGlobal.Validate_Date(_Dt_Ejra, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid AndAlso TxtDtStart.Text > _Dt_Ejra Then
            _Add(TxtDtStart, "تاریخ شروع حكم بعد از تاریخ اجرا است")
        End If
        If _Nz(_Row, "Show") > 1000 Then
            If ClsGlobal.Validate_Date(TxtDtEnd.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                _Add(TxtDtEnd, "تاریخ پایان حكم معتبر نیست")
            ElseIf _Start_Valid AndAlso TxtDtEnd.Text < TxtDtStart.Text Then
                _Add(TxtDtEnd, "تاریخ پایان حكم قبل از تاریخ شروع است")
            End If
        End If
        If cmbTypeHokm.SelectedIndex = -1 Then _Add(cmbTypeHokm, "نوع حكم را انتخاب كنید")
        _Mablagh_Daryafti_Hokm = _Nz(_Row, "MSum")
        _Mablagh_Daryafti_amd_JobName = IIf(_Is_Hokm, _Nz(_Row, "Shoghl_Hokm"), _Nz(_Row, "Shoghl"))
        If (_Is_Form580 Or _Is_Hokm) And Not _Is_NoPay(_Row) And _Nz(_Row, "Type") <> _TypeHokm_Bazneshastehi580._AzKarOftadegi And _Mablagh_Daryafti_amd_JobName = 0 Then
            _Add(IIf(_Is_Hokm, NumShoghl_Hokm, NumShoghl), "مبلغ شغل صفر است")
        End If

        If _Tbl_Check.Rows.Count <> 0 Then
            Dim _Msg As New System.Text.StringBuilder
            For Each _R As DataRow In _Tbl_Check.Rows
                _Msg.AppendLine(_R("Msg"))
            Next
            MessageBox.Show(_Msg.ToString, "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

End Class
