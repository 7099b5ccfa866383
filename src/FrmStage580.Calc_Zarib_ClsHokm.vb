' Derives multiplier values for one data row by comparing its stored scores with reference values
' from misarel.ClsGlobal. The shared method first recomputes a reference job score from the
' ClsHokm info and compares the row's Score_Shoghl with it. Only when the two are equal, or the
' row is 10% higher, does it go on to check the row's Score and Shoghl_Hokm against a date-based
' Calc_Zarib value. Results are returned through ByRef parameters. Any parameter not assigned on
' the path taken keeps the caller's value, so callers must initialise all of them before the call.
Imports CrystalDecisions.CrystalReports.Engine
Imports Janus.Windows.GridEX
Imports System.Data.OleDb

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region "Private Part"

#Region " Enum "

#End Region


#End Region 'Private Part


#Region "Rules"

#Region "Sharts"
#Region "Sharayete Hokm"
    ''' <summary>
    ''' Missing row values are read as 0, with three exceptions: Dtstart falls back to a fixed date
    ''' string, and the two divisors in the last branch fall back to 1.
    ''' </summary>
    Public Shared Sub _Calc_Zarib_ClsHokm(ByVal _Var_Row As DataRow, _
                                  ByRef _Zarib_Score_Hokm As Double, _
                                  ByRef _Zarib_Type_Hokm As Double, _
                                  ByRef _Zarib_Fi_Hokm As Double, _
                                  ByRef _Zarib_Score_Year As Double, _
                                  ByVal infoClsHokm As ClsHokm.InfoTable)
        ' Reference job score built only from the ClsHokm info fields, independent of the row;
        ' every ratio test below is measured against it.
        Dim Score_Avalin_Shoghl As Double = misarel.ClsGlobal.Calc_Emtiaz_Shoghl(infoClsHokm._Tabaghe_Hokm, _
                                        infoClsHokm._Rotbe_Hokm, _
                                        infoClsHokm._RotbeHerfei_Hokm, _
                                        infoClsHokm._Raste_Hokm, _
                                        infoClsHokm._GradeRotbe_Hokm, _
                                        infoClsHokm._DtStart, _
                                        infoClsHokm._Course_Hokm, _
                                        Nothing, _
                                        Nothing, _
                                        Nothing, _
                                        Nothing, _
                                        True)
        Dim Score_Now_Shoghl As Double
        Score_Now_Shoghl = IIf(IsDBNull(_Var_Row!Score_Shoghl), 0, _Var_Row!Score_Shoghl)

        ' Worked example with a reference score of 200: a current score of 220 gives 2200 = 2200,
        ' so nothing is changed; 110 gives 110*20 = 200*11, so both factors become 0.5; 165 gives
        ' 165*40 = 200*33, so both become 0.75. Any ratio other than these exact ones leaves the
        ' factors untouched.
        If Score_Now_Shoghl * 10 = Score_Avalin_Shoghl * 11 Or Score_Now_Shoghl = Score_Avalin_Shoghl Then
        ElseIf Score_Now_Shoghl * 20 = Score_Avalin_Shoghl * 11 Or Score_Now_Shoghl = (Score_Avalin_Shoghl * 0.5) Then
            _Zarib_Score_Hokm = 0.5
            _Zarib_Type_Hokm = 0.5
        ElseIf Score_Now_Shoghl * 40 = Score_Avalin_Shoghl * 33 Or Score_Now_Shoghl = Score_Avalin_Shoghl * 0.75 Then
            _Zarib_Score_Hokm = 0.75
            _Zarib_Type_Hokm = 0.75
        End If

        ' Repeats the full or 1.1 ratio test, so the Score and Shoghl_Hokm checks below never run
        ' for reduced ratios. In those cases _Zarib_Score_Year and _Zarib_Fi_Hokm are never
        ' assigned.
        If Score_Now_Shoghl * 10 = Score_Avalin_Shoghl * 11 Or Score_Now_Shoghl = Score_Avalin_Shoghl Then
            ' Calc_Zarib is re-evaluated from the row's Dtstart at every comparison. This branch
            ' requires a nonzero Score lying below that value.
            If misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) > IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) And _
                IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) <> 0 Then
                ' The first four characters of the date string are read as the year, so the date
                ' is expected to be in year/month/day form.
                If CDbl(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart).ToString.Substring(0, 4)) = 1397 Then
                    If IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) > 1797 Then
                        _Zarib_Score_Year = 1
                        _Zarib_Type_Hokm = 1
                    ElseIf IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) / 0.75 > misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) * 0.75 Then
                        _Zarib_Score_Year = 0.75
                        _Zarib_Type_Hokm = 0.75
                    Else
                        _Zarib_Score_Year = 0.5
                        _Zarib_Type_Hokm = 0.5
                    End If
                ElseIf IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) = misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) * 0.5 Or _
                    IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) = misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) * 0.5 + 1 Then
                    ' Other years match only exactly half or three quarters of Calc_Zarib, or one
                    ' above either value. Any other Score leaves the factors unchanged.
                    _Zarib_Score_Year = 0.5
                    _Zarib_Type_Hokm = 0.5
                ElseIf IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) = misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) * 0.75 Or _
                    IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score) = misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) * 0.75 + 1 Then
                    _Zarib_Score_Year = 0.75
                    _Zarib_Type_Hokm = 0.75
                End If

            ElseIf Score_Now_Shoghl * misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) > IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) Then
                ' Floors half of Score_Shoghl times Score and compares it with Shoghl_Hokm, also
                ' accepting the value one above. For example, with a current score of 2 and a
                ' Score of 10, Shoghl_Hokm of 10 or 11 gives 0.5.
                If Math.Floor((Score_Now_Shoghl * IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score)) * 0.5) = _
                                        IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) Or Math.Floor((Score_Now_Shoghl * IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score)) * 0.5 + 1) = _
                                        IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) Then
                    _Zarib_Type_Hokm = 0.5
                    _Zarib_Fi_Hokm = 0.5
                ElseIf Math.Floor((Score_Now_Shoghl * IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score)) * 0.75) = _
                        IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) Or Math.Floor((Score_Now_Shoghl * IIf(IsDBNull(_Var_Row!Score), 0, _Var_Row!Score)) * 0.75) + 1 = _
                        IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) Then
                    _Zarib_Type_Hokm = 0.75
                    _Zarib_Fi_Hokm = 0.75
                End If

                ' If neither floor test matched and the caller passed 0, the full factor 1 is used
                ' instead.
                If _Zarib_Fi_Hokm = 0 Then
                    _Zarib_Fi_Hokm = 1
                End If

            ElseIf IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) = 0 Then
                'It is Haft Kharj
                _Zarib_Fi_Hokm = 1
            ElseIf Score_Now_Shoghl = 0 And IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) <> 0 Then
                ' Shoghl_Hokm is divided by the incoming _Zarib_Fi_Hokm and then compared with
                ' Calc_Zarib. Above it gives 1, above three quarters of it gives 0.75, and
                ' anything lower gives 0.5.
                If IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) / _Zarib_Fi_Hokm > misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) Then
                    _Zarib_Fi_Hokm = 1
                ElseIf IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) / _Zarib_Fi_Hokm > misarel.ClsGlobal.Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row!Dtstart), "1388/01/01", _Var_Row!Dtstart)), 0) * 0.75 Then
                    _Zarib_Fi_Hokm = 0.75
                    _Zarib_Type_Hokm = 0.75
                Else
                    _Zarib_Fi_Hokm = 0.5
                    _Zarib_Type_Hokm = 0.5
                End If
            Else
                ' Reached only when both Score_Shoghl and Shoghl_Hokm are nonzero, because the
                ' earlier branches catch zero values. For example, Shoghl_Hokm 300, Score_Shoghl 2
                ' and Score 200 give 300/2/200 = 0.75.
                _Zarib_Fi_Hokm = IIf(IsDBNull(_Var_Row!Shoghl_Hokm), 0, _Var_Row!Shoghl_Hokm) / IIf(IsDBNull(_Var_Row!Score_Shoghl), 1, _Var_Row!Score_Shoghl)
                _Zarib_Fi_Hokm = _Zarib_Fi_Hokm / IIf(IsDBNull(_Var_Row!Score) OrElse _Var_Row!Score = 0, 1, _Var_Row!Score)
                _Zarib_Type_Hokm = _Zarib_Fi_Hokm
            End If
        End If
    End Sub
#End Region
#End Region

#End Region


End Class
