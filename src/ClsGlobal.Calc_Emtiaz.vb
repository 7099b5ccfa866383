' Computes parts of a pay score from rank, class, category, course, degree and an effective date
' string, reading the year from positions 0–3 and the month from 5–6; Calc_Emtiaz_RotbeBandi also
' reads the day from 8–9, so it needs at least ten characters, and non-numeric fields make the
' conversions throw. Calc_Emtiaz_Shoghl is the main calculation: it builds a job score, a
' professional bonus and a seniority share, then picks which of them to return by date band and
' rounds by the shared _Form580_Shoghl_Score_RoundType setting. Calc_Emtiaz_RotbeBandi returns a
' rank coefficient that depends on the date and two shared flags. The four degree functions map
' the result of _Set_ValueMAdrak to fixed values. The methods read shared settings but don't
' assign them, and none calls another.
Partial Public Class ClsGlobal

#Region "Robatebandi"

    ''' <summary>
    ''' Returns a coefficient from 0.45 to 0.9 by rank for a qualifying date, otherwise 0.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_RotbeBandi(ByVal _Var_Rank As _Rank, ByVal _DtEjra As String) As Double

        ' VB's And and Or evaluate every operand, so all substrings are parsed. The exact day
        ' 1400/06/31 qualifies only when both _Form580_RotbeBandi flags are False. Months 7 to 12
        ' of 1400 need only _Form580_RotbeBandi_From_14010101 to be False, and any year after 1400
        ' always qualifies.
        If (_Form580_RotbeBandi_14000701 = False And _Form580_RotbeBandi_From_14010101 = False And CType(_DtEjra.Substring(0, 4), Integer) = 1400 And CType(_DtEjra.Substring(5, 2), Integer) = 6 And CType(_DtEjra.Substring(8, 2), Integer) = 31) Or ( _
         _Form580_RotbeBandi_From_14010101 = False And CType(_DtEjra.Substring(0, 4), Integer) = 1400 And CType(_DtEjra.Substring(5, 2), Integer) >= 7) Or CType(_DtEjra.Substring(0, 4), Integer) > 1400 Then

            Select Case _Var_Rank
                Case _Rank._AmozeshYarMoallem
                    Return 0.45
                Case _Rank._MorabbiMoallem
                    Return 0.55
                Case _Rank._OstadyarMoallem
                    Return 0.65
                Case _Rank._DaneshyarMoallem
                    Return 0.75
                Case _Rank._OstadMoallem
                    Return 0.9
                ' A rank outside the five listed leaves the Select without returning, so the
                ' function ends with the Double default of 0.
                Case Else
            End Select
        Else
            Return 0
        End If
    End Function

#End Region

#Region "Shoghl"

    ''' <summary>
    ''' The three partial scores are built in order: the job score, then the bonus taken from the
    ''' adjusted job score, then the seniority share taken from both, so moving a block changes the
    ''' result. All parameters are ByVal, so the rank and _Var_Rotbe changes below affect only this
    ''' call.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Shoghl(ByVal _Tabghe As Integer, ByVal _RotbeShoghli As _Rotbe, ByVal _RotbeHerfei As _RotbeHerfei, ByVal _Rasteh As _Rasteh, ByVal _Var_Rotbe As Integer, ByVal _DtEjra As String _
                                            , ByVal _Course As _Course, ByVal _Delete_Shoghl_1_1 As Boolean, ByVal _Exist_Vige As Double, ByVal _Var_Post_maghamat As Integer _
                                            , ByVal _TypeHokm_Bazneshastehi580 As _TypeHokm_Bazneshastehi580, ByVal _For_Hokm As Boolean) As Double
        '1= max 16 _200
        '2= maneyisi =>250
        '==> tanzimat

        Dim _Emtiaz_Rotbe_Shoghli As Double
        ' The base job score grows by 200 per class above 1, with the class capped at 16. Class 5
        ' gives 2400 + 4 × 200 = 3200, class 20 is treated as 16 and gives 5400, and class 0 gives
        ' 0.
        _Emtiaz_Rotbe_Shoghli = IIf(_Tabghe = 0, 0, 2400 + ((IIf(_Tabghe > 16, 16, _Tabghe) - 1) * 200))

        Dim _Emtiaz_Rotbe_Herfei As Long = Nothing
        Dim _Emtiaz_Sanavat_Shoghl As Double = Nothing
        ' From month 7 of 1398 on, a nonzero _Var_Rotbe can only raise the ranks. The job rank
        ' becomes the larger of the two, and a professional rank that is set becomes at least
        ' _Var_Rotbe − 1. For example, job 2, professional 1 and _Var_Rotbe 4 give job 4 and
        ' professional 3.
        If (CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) > 6) Or CType(_DtEjra.Substring(0, 4), Integer) > 1398 Then
            If _Var_Rotbe <> 0 Then
                _RotbeShoghli = IIf(_Var_Rotbe > _RotbeShoghli, _Var_Rotbe, _RotbeShoghli)
                If _RotbeHerfei <> _RotbeHerfei.None Then
                    _RotbeHerfei = IIf(_Var_Rotbe - 1 > _RotbeHerfei, _Var_Rotbe - 1, _RotbeHerfei)
                End If
            End If
        ElseIf (CType(_DtEjra.Substring(0, 4), Integer) = 1394 And CType(_DtEjra.Substring(5, 2), Integer) > 6) Or CType(_DtEjra.Substring(0, 4), Integer) > 1394 Then
            ' _Var_Rotbe is cleared in this band, so the seniority Select below matches no case
            ' and adds nothing.
            _Var_Rotbe = Nothing

            ' A set professional rank higher than job rank − 1 lifts the job rank to professional
            ' + 1; for example, professional 3 with job 2 makes the job rank 4.
            If _RotbeHerfei > 0 And _RotbeHerfei > _RotbeShoghli - 1 Then
                _RotbeShoghli = _RotbeHerfei + 1
            End If


        Else
            ' Before 1394/07 both the professional rank and _Var_Rotbe are cleared, so neither the
            ' bonus nor the seniority share can contribute.
            _RotbeHerfei = _RotbeHerfei.None
            _Var_Rotbe = Nothing
        End If
        ' Class 0 adds nothing, and classes 1 and 2 add 250 only at the Paye rank. From class 3
        ' on, the add-on is 250, 600, 1050 or 1600 by job rank; for example, class 5 at Khobreh
        ' gives 3200 + 1050 = 4250.
        Select Case _Tabghe
            Case 0
            Case 1
                If _RotbeShoghli = _Rotbe.Paye Then
                    _Emtiaz_Rotbe_Shoghli = _Emtiaz_Rotbe_Shoghli + 250
                End If
            Case 2
                If _RotbeShoghli = _Rotbe.Paye Then
                    _Emtiaz_Rotbe_Shoghli = _Emtiaz_Rotbe_Shoghli + 250
                End If
            Case Else
                Select Case _RotbeShoghli
                    Case _Rotbe.Paye
                        _Emtiaz_Rotbe_Shoghli = _Emtiaz_Rotbe_Shoghli + 250
                    Case _Rotbe.Arshad
                        _Emtiaz_Rotbe_Shoghli = _Emtiaz_Rotbe_Shoghli + 600
                    Case _Rotbe.Khobreh
                        _Emtiaz_Rotbe_Shoghli = _Emtiaz_Rotbe_Shoghli + 1050
                    Case _Rotbe.Aali
                        _Emtiaz_Rotbe_Shoghli = _Emtiaz_Rotbe_Shoghli + 1600
                    Case Else
                End Select

        End Select

        'Shoghl
        If _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
            ' The 1.1 step is skipped for the _Sayer_Nahadha_GhavaninPardakht_MKK type. Farhangi
            ' staff on the Ebtedai or Motavaseteh course get it. Other Farhangi staff get it
            ' unless _Delete_Shoghl_1_1 is True together with a nonzero _Exist_Vige, a True
            ' _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige, or the _AzKarOftadegi type.
            If (CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 7) Or CType(_DtEjra.Substring(0, 4), Double) > 1398 Then
                If _Rasteh = _Rasteh.Farhangi Then
                    If _Course = _Course._Ebtedai Or _Course = _Course._Motavaseteh Then
                        ' Math.Round rounds to a whole number, with halves going to the even
                        ' neighbour; 4250 × 1.1 gives 4675.
                        _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                    Else
                        If _Delete_Shoghl_1_1 = False Then
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        ElseIf _Delete_Shoghl_1_1 = True And (_Exist_Vige = 0 And _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige = False And _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._AzKarOftadegi) Then
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        End If
                    End If

                ElseIf _Course = _Course._Ebtedai Or _Course = _Course._Motavaseteh Then

                    ' Non-Farhangi staff get the step only on those two courses, and the Khadamat
                    ' category gets factor 1 unless _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1
                    ' is set.
                    _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                End If
            ElseIf (CType(_DtEjra.Substring(0, 4), Integer) = 1394 And CType(_DtEjra.Substring(5, 2), Integer) >= 7) Or CType(_DtEjra.Substring(0, 4), Double) > 1394 Then
                If _Rasteh = _Rasteh.Farhangi Then
                    If _Course = _Course._Ebtedai Or _Course = _Course._Motavaseteh Then
                        'Emtiaz_Rotbe_Herfei
                        If _RotbeHerfei <> _RotbeHerfei.None Then
                            ' In the 1394/07–1398/06 band, Farhangi staff on these two courses
                            ' also need a professional rank to get the multiplier.
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        End If
                    Else
                        If _Delete_Shoghl_1_1 = False Then
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        ElseIf _Delete_Shoghl_1_1 = True And (_Exist_Vige = 0 And _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige = False And _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._AzKarOftadegi) Then
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        End If
                    End If

                ElseIf _Course = _Course._Ebtedai Or _Course = _Course._Motavaseteh Then
                    _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                End If
            Else
                ' Dates before 1394/07 follow the same rules as the latest band.
                If _Rasteh = _Rasteh.Farhangi Then
                    If _Course = _Course._Ebtedai Or _Course = _Course._Motavaseteh Then
                        _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                    Else
                        If _Delete_Shoghl_1_1 = False Then
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        ElseIf _Delete_Shoghl_1_1 = True And (_Exist_Vige = 0 And _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige = False And _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._AzKarOftadegi) Then
                            _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                        End If
                    End If

                ElseIf _Course = _Course._Ebtedai Or _Course = _Course._Motavaseteh Then
                    _Emtiaz_Rotbe_Shoghli = Math.Round(_Emtiaz_Rotbe_Shoghli * IIf(_Rasteh <> _Rasteh.Khadamat Or _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1, 1.1, 1))
                End If
            End If
        End If

        ' VB applies comparisons before And and And before Or. The bonus is therefore skipped only
        ' for an Edari course with a nonzero _Exist_Vige when the type is _AzKarOftadegi or
        ' _Sayer_Nahadha_GhavaninPardakht_MKK.
        If _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._AzKarOftadegi = True And _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK = True _
        Or (_Course = _Course._Edari And _Exist_Vige = 0) Or _Course <> _Course._Edari Then
            'Emtiaz_Rotbe_Herfei
            Select Case _RotbeHerfei

                ' The bonus is 15, 25, 35 or 50 percent of the job score after the 1.1 step,
                ' rounded into a Long; 4675 × 0.35 = 1636.25 becomes 1636. A None or cleared
                ' professional rank leaves it 0.
                Case _RotbeHerfei.Paye
                    _Emtiaz_Rotbe_Herfei = Math.Round(_Emtiaz_Rotbe_Herfei + (_Emtiaz_Rotbe_Shoghli * 0.15))
                Case _RotbeHerfei.Arshad
                    _Emtiaz_Rotbe_Herfei = Math.Round(_Emtiaz_Rotbe_Herfei + (_Emtiaz_Rotbe_Shoghli * 0.25))
                Case _RotbeHerfei.Khobreh
                    _Emtiaz_Rotbe_Herfei = Math.Round(_Emtiaz_Rotbe_Herfei + (_Emtiaz_Rotbe_Shoghli * 0.35))
                Case _RotbeHerfei.Aali
                    _Emtiaz_Rotbe_Herfei = Math.Round(_Emtiaz_Rotbe_Herfei + (_Emtiaz_Rotbe_Shoghli * 0.5))

                Case Else
            End Select
        End If
        _Emtiaz_Rotbe_Herfei = Math.Floor(_Emtiaz_Rotbe_Herfei)


        ' The share adds the same percentage of the bonus (floored) and of the job score (not
        ' floored), so it can keep a fraction. Only a _Var_Rotbe of 1 to 4 adds anything, and it
        ' is nonzero here only for dates after 1398/06.
        If _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
            Select Case _Course
                Case _Course._Ebtedai
                    ' The Ebtedai course uses 30, 25, 17 and 8 percent. With _Var_Rotbe 2, bonus
                    ' 1636 and job score 4675, the share is 409 + 1168.75 = 1577.75.
                    Select Case _Var_Rotbe
                        Case 1
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (30 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (30 / 100))
                        Case 2
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (25 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (25 / 100))
                        Case 3
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (17 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (17 / 100))
                        Case 4
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (8 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (8 / 100))
                        Case 5
                            _Emtiaz_Sanavat_Shoghl = 0
                        Case Else
                    End Select

                ' Edari and Motavaseteh use the lower 20, 15, 10 and 5 percent scale, and other
                ' courses get no share.
                Case _Course._Edari, _Course._Motavaseteh
                    Select Case _Var_Rotbe
                        Case 1
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (20 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (20 / 100))
                        Case 2
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (15 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (15 / 100))
                        Case 3
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (10 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (10 / 100))
                        Case 4

                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + Math.Floor(_Emtiaz_Rotbe_Herfei * (5 / 100))
                            _Emtiaz_Sanavat_Shoghl = _Emtiaz_Sanavat_Shoghl + (_Emtiaz_Rotbe_Shoghli * (5 / 100))
                        Case 5
                            _Emtiaz_Sanavat_Shoghl = 0
                        Case Else
                    End Select

                Case Else
            End Select
        End If

        'Maghamat
        Select Case _Var_Post_maghamat
            ' A post level from 1 to 5 returns a fixed amount at once, from 18000 down to 14000,
            ' bypassing the scores and the rounding below. From month 12 of 1398 the amount is
            ' multiplied by 1.5, so level 3 in 1399 gives 24000.
            Case 2

                Return 17000 * IIf(CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 12 Or CType(_DtEjra.Substring(0, 4), Double) > 1398, 1.5, 1)
            Case 3

                Return 16000 * IIf(CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 12 Or CType(_DtEjra.Substring(0, 4), Double) > 1398, 1.5, 1)
            Case 5

                Return 14000 * IIf(CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 12 Or CType(_DtEjra.Substring(0, 4), Double) > 1398, 1.5, 1)
            Case 4

                Return 15000 * IIf(CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 12 Or CType(_DtEjra.Substring(0, 4), Double) > 1398, 1.5, 1)
            Case 1

                Return 18000 * IIf(CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 12 Or CType(_DtEjra.Substring(0, 4), Double) > 1398, 1.5, 1)
            Case Else
        End Select
        ' The job score alone is the default result, used before 1394/07 and for non-Farhangi
        ' staff before 1398/12.
        Calc_Emtiaz_Shoghl = _Emtiaz_Rotbe_Shoghli
        If CType(_DtEjra.Substring(0, 4), Integer) < 1394 Or CType(_DtEjra.Substring(0, 4), Integer) = 1394 And CType(_DtEjra.Substring(5, 2), Integer) < 7 Then
            Calc_Emtiaz_Shoghl = _Emtiaz_Rotbe_Shoghli
        ElseIf CType(_DtEjra.Substring(0, 4), Integer) = 1394 And CType(_DtEjra.Substring(5, 2), Integer) > 6 Or CType(_DtEjra.Substring(0, 4), Integer) < 1398 Or CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) < 7 Then
            If _Rasteh = _Rasteh.Farhangi Then
                Calc_Emtiaz_Shoghl = _Emtiaz_Rotbe_Shoghli + _Emtiaz_Rotbe_Herfei
            End If
        ElseIf CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) > 6 And CType(_DtEjra.Substring(5, 2), Integer) < 12 Then
            If _Rasteh = _Rasteh.Farhangi Then
                Calc_Emtiaz_Shoghl = _Emtiaz_Rotbe_Shoghli + _Emtiaz_Rotbe_Herfei + _Emtiaz_Sanavat_Shoghl
            End If
        ElseIf CType(_DtEjra.Substring(0, 4), Integer) = 1398 And CType(_DtEjra.Substring(5, 2), Integer) >= 12 Or CType(_DtEjra.Substring(0, 4), Double) > 1398 Then
            ' From 1398/12 only the job score is used, multiplied by 1.5 unless the type is
            ' _Sayer_Nahadha_GhavaninPardakht_MKK; the bonus and the share are not added.
            Calc_Emtiaz_Shoghl = IIf(_TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, _Emtiaz_Rotbe_Shoghli * 1.5, _Emtiaz_Rotbe_Shoghli)
        End If
        ' A Ceiling setting turns 7888.75 into 7889, Floor turns it into 7888, and any other
        ' setting keeps the fraction. This rounding is skipped when _For_Hokm is True, except for
        ' the _Sayer_Nahadha_GhavaninPardakht_MKK type, which is rounded either way.
        If _TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
            If _For_Hokm = False Then
                If _Form580_Shoghl_Score_RoundType = _TypeRound._Ceiling Then
                    Calc_Emtiaz_Shoghl = Math.Ceiling(Calc_Emtiaz_Shoghl)
                ElseIf _Form580_Shoghl_Score_RoundType = _TypeRound._Floor Then
                    Calc_Emtiaz_Shoghl = Math.Floor(Calc_Emtiaz_Shoghl)
                End If
            End If
        Else
            If _Form580_Shoghl_Score_RoundType = _TypeRound._Ceiling Then
                Calc_Emtiaz_Shoghl = Math.Ceiling(Calc_Emtiaz_Shoghl)
            ElseIf _Form580_Shoghl_Score_RoundType = _TypeRound._Floor Then
                Calc_Emtiaz_Shoghl = Math.Floor(Calc_Emtiaz_Shoghl)
            End If
        End If

    End Function

#End Region

#Region "Tahsilat"

    ''' <summary>
    ''' _Set_ValueMAdrak turns the view value into a _Madrak. Every listed degree up to Diplom
    ''' scores 1200, and higher degrees score 1400, 1700, 2000 and 2300.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Tahsilat(ByVal _Var_Madrak_View As _Madrak_View) As Integer
        Select Case _Set_ValueMAdrak(_Var_Madrak_View)
            Case _Madrak.Bisavad, _Madrak.Sevom_Dabirestan, _Madrak.Chadom_Dabirestan, _Madrak.Panjom_Dabirestan, _Madrak.Dovom_Dabirestan, _Madrak.Kardani_Fanni_Herfei, _Madrak.paiane_Ebtedai, _Madrak.Sicl _
             , _Madrak.Avval_Motevaseteh, _Madrak.Dovom_Motevaseteh, _Madrak.Sevom_Motevaseteh, _Madrak.Chadom_Motevaseteh, _Madrak.Kardan_of_Kordanesh, _Madrak.Diplom
                Return 1200
            Case _Madrak.FoghDiplom
                Return 1400
            Case _Madrak.Licans
                Return 1700
            Case _Madrak.FoghLicans
                Return 2000
            Case _Madrak.Doktora, _Madrak.Foghe_Takhasos
                Return 2300
            Case Else
        End Select
        ' A degree not listed returns Nothing, which is 0 for an Integer result.
        Return Nothing
    End Function


#End Region

#Region "Maharat"

    ''' <summary>
    ''' Uses the same degree grouping and the same 0 for unlisted degrees as Calc_Emtiaz_Tahsilat,
    ''' on a scale of 250 to 800.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Maharat(ByVal _Var_Madrak_View As _Madrak_View) As Integer
        Select Case _Set_ValueMAdrak(_Var_Madrak_View)
            Case _Madrak.Bisavad, _Madrak.Sevom_Dabirestan, _Madrak.Chadom_Dabirestan, _Madrak.Panjom_Dabirestan, _Madrak.Dovom_Dabirestan, _Madrak.Kardani_Fanni_Herfei, _Madrak.paiane_Ebtedai, _Madrak.Sicl _
             , _Madrak.Avval_Motevaseteh, _Madrak.Dovom_Motevaseteh, _Madrak.Sevom_Motevaseteh, _Madrak.Chadom_Motevaseteh, _Madrak.Kardan_of_Kordanesh, _Madrak.Diplom
                Return 250
            Case _Madrak.FoghDiplom
                Return 300
            Case _Madrak.Licans
                Return 400
            Case _Madrak.FoghLicans
                Return 600
            Case _Madrak.Doktora, _Madrak.Foghe_Takhasos
                Return 800
            Case Else
        End Select
        Return Nothing
    End Function


#End Region

    ''' <summary>
    ''' Uses the same grouping on a scale of 15 to 35.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Sanavat(ByVal _Var_Madrak_View As _Madrak_View) As Integer
        Select Case _Set_ValueMAdrak(_Var_Madrak_View)
            Case _Madrak.Bisavad, _Madrak.Sevom_Dabirestan, _Madrak.Chadom_Dabirestan, _Madrak.Panjom_Dabirestan, _Madrak.Dovom_Dabirestan, _Madrak.Kardani_Fanni_Herfei, _Madrak.paiane_Ebtedai, _Madrak.Sicl _
             , _Madrak.Avval_Motevaseteh, _Madrak.Dovom_Motevaseteh, _Madrak.Sevom_Motevaseteh, _Madrak.Chadom_Motevaseteh, _Madrak.Kardan_of_Kordanesh, _Madrak.Diplom
                Return 15
            Case _Madrak.FoghDiplom
                Return 20
            Case _Madrak.Licans
                Return 25
            Case _Madrak.FoghLicans
                Return 30
            Case _Madrak.Doktora, _Madrak.Foghe_Takhasos
                Return 35
            Case Else
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Uses the same grouping on a scale of 10 to 18. Each of the four functions lists the degrees
    ''' separately, so a new _Madrak member must be added to all four or it scores 0.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Tagrobe(ByVal _Var_Madrak_View As _Madrak_View) As Integer
        Select Case _Set_ValueMAdrak(_Var_Madrak_View)
            Case _Madrak.Bisavad, _Madrak.Sevom_Dabirestan, _Madrak.Chadom_Dabirestan, _Madrak.Panjom_Dabirestan, _Madrak.Dovom_Dabirestan, _Madrak.Kardani_Fanni_Herfei, _Madrak.paiane_Ebtedai, _Madrak.Sicl _
            , _Madrak.Avval_Motevaseteh, _Madrak.Dovom_Motevaseteh, _Madrak.Sevom_Motevaseteh, _Madrak.Chadom_Motevaseteh, _Madrak.Kardan_of_Kordanesh, _Madrak.Diplom
                Return 10
            Case _Madrak.FoghDiplom
                Return 12
            Case _Madrak.Licans
                Return 14
            Case _Madrak.FoghLicans
                Return 16
            Case _Madrak.Doktora, _Madrak.Foghe_Takhasos
                Return 18
            Case Else
        End Select

        Return Nothing
    End Function

End Class
