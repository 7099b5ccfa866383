' Works out which fraction (full, three-quarter or half) a stored job-score row reflects, by
' comparing the row's stored job scores, year factor and fee against values recomputed from the
' ruling data in infoClsHokm. It first compares job scores, then the year factor, then the fee.
' Results come back only through the ByRef arguments, and each branch assigns just some of them.
' So whatever the caller passes in stays as the answer wherever no branch matches. The method is
' Shared and keeps no state of its own.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX.EditControls
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Janus.Windows.GridEX
Imports System.Math

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form


    Public Shared Sub _Calc_Zarib_HokmRowKeshvarisView(ByVal _Var_Row As System.Data.DataRow, ByRef _Zarib_Score_Hokm As Double, ByRef _Zarib_Type_Hokm As Double, ByRef _Zarib_Fi_Hokm As Double, ByRef _Zarib_Score_Year As Double, ByVal infoClsHokm As ClsHokm.InfoTable)
        Dim _Sum_Shoghl_Values_Hokm_580 As Double
        Dim _Sum_Shoghl_Values As Double

        ' Expected total job score, recomputed from the ruling's class, rank, category, grade,
        ' start date and course; the row's stored score is measured against it.
        _Sum_Shoghl_Values_Hokm_580 = ClsGlobal.Calc_Emtiaz_Shoghl(
            infoClsHokm._Tabaghe_Hokm, infoClsHokm._Rotbe_Hokm, infoClsHokm._RotbeHerfei_Hokm,
            infoClsHokm._Raste_Hokm, infoClsHokm._GradeRotbe_Hokm, infoClsHokm._DtStart,
            infoClsHokm._Course_Hokm, False, 0, 0, 0, True)
        ' Ordinary plus professional job score from the row, with a null column counted as 0.
        _Sum_Shoghl_Values = IIf(IsDBNull(_Var_Row("Score_Shoghl")), 0, _Var_Row("Score_Shoghl")) + IIf(IsDBNull(_Var_Row("Score_Shoghl_Herfei")), 0, _Var_Row("Score_Shoghl_Herfei"))
        ' Entered when the row sum is neither the expected score nor 1.1 times it (sum*10 =
        ' expected*11), so the score is judged reduced.
        If Not (_Sum_Shoghl_Values * 10 = _Sum_Shoghl_Values_Hokm_580 * 11 Or _Sum_Shoghl_Values = _Sum_Shoghl_Values_Hokm_580) Then
            ' A factor of 0.5 matches half the expected score, or 0.55 of it. For example, with an
            ' expected score of 200, a row sum of 100 or 110 gives 0.5.
            If _Sum_Shoghl_Values * 20 = _Sum_Shoghl_Values_Hokm_580 * 11 Or _Sum_Shoghl_Values = _Sum_Shoghl_Values_Hokm_580 * 0.5 Then
                _Zarib_Score_Hokm = 0.5
                _Zarib_Type_Hokm = 0.5
            ElseIf _Sum_Shoghl_Values * 40 = _Sum_Shoghl_Values_Hokm_580 * 33 Or _Sum_Shoghl_Values = _Sum_Shoghl_Values_Hokm_580 * 0.75 Then
                _Zarib_Score_Hokm = 0.75
                _Zarib_Type_Hokm = 0.75
            End If
        ElseIf _Sum_Shoghl_Values * 10 = _Sum_Shoghl_Values_Hokm_580 * 11 Or _Sum_Shoghl_Values = _Sum_Shoghl_Values_Hokm_580 Then
            ' The stored year factor counts as reduced only when it is nonzero and below the
            ' factor Calc_Zarib gives for the row's start date.
            If ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) > IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) And IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) <> 0 Then
                ' The year check depends on the first four characters of the start date.
                If IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")).ToString.Substring(0, 4) = 1397 Then
                    If IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) > 1797 Then
                        _Zarib_Score_Year = 1
                        _Zarib_Type_Hokm = 1
                    Else
                        If IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) / (0.75) > ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) * 0.75 Then
                            _Zarib_Score_Year = 0.75
                            _Zarib_Type_Hokm = 0.75
                        Else
                            _Zarib_Score_Year = 0.5
                            _Zarib_Type_Hokm = 0.5
                        End If
                    End If
                Else
                    ' Outside that year, the stored factor must equal half or three-quarters of
                    ' the computed factor, or that value plus 1. Otherwise the outputs stay as
                    ' passed in.
                    If IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) = ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) * 0.5 Or _
                    IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) = ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) * 0.5 + 1 Then
                        _Zarib_Score_Year = 0.5
                        _Zarib_Type_Hokm = 0.5
                    ElseIf IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) = ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) * 0.75 Or _
                    IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) = ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) * 0.75 + 1 Then
                        _Zarib_Score_Year = 0.75
                        _Zarib_Type_Hokm = 0.75
                    End If
                End If
            ElseIf _Sum_Shoghl_Values * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) > IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) Then
                ' The floored product of score, stored year factor and share is compared with the
                ' fee, with 1 allowed either way. For example, a score of 100 and a year factor of
                ' 20 give 1000 at half, so a fee of 1000 or 1001 gives 0.5.
                If Math.Floor(_Sum_Shoghl_Values * IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) * 0.5) = IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) Or Math.Floor((_Sum_Shoghl_Values * IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) * 0.5) + 1) = IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) Then
                    _Zarib_Type_Hokm = 0.5 : _Zarib_Fi_Hokm = 0.5
                ElseIf Math.Floor(_Sum_Shoghl_Values * IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) * 0.75) = IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) Or Math.Floor(_Sum_Shoghl_Values * IIf(IsDBNull(_Var_Row("Zarib_Year")), 0, _Var_Row("Zarib_Year")) * 0.75) + 1 = IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) Then
                    _Zarib_Type_Hokm = 0.75 : _Zarib_Fi_Hokm = 0.75
                End If
                ' Depends on the incoming value: the fee factor becomes 1 only if no share matched
                ' and the caller passed 0.
                If _Zarib_Fi_Hokm = 0 Then _Zarib_Fi_Hokm = 1

            ElseIf IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) = 0 Then
                _Zarib_Fi_Hokm = 1
            ElseIf _Sum_Shoghl_Values = 0 And IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) <> 0 Then
                ' The fee is divided by the fee factor as passed in by the caller before being
                ' compared with the computed factor.
                If IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) / _Zarib_Fi_Hokm > ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) Then
                    _Zarib_Fi_Hokm = 1
                ElseIf IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) / _Zarib_Fi_Hokm > ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("StartDate")), "1388/01/01", _Var_Row("StartDate")), 0) * 0.75 Then
                    _Zarib_Fi_Hokm = 0.75
                    _Zarib_Type_Hokm = 0.75
                Else
                    _Zarib_Fi_Hokm = 0.5
                    _Zarib_Type_Hokm = 0.5
                End If
            Else
                ' Fee divided by the ordinary job score and by the stored year factor, with a null
                ' taken as 1. For example, a fee of 3000, a score of 100 and a year factor of 40
                ' give 0.75.
                _Zarib_Fi_Hokm = IIf(IsDBNull(_Var_Row("Fi_Shoghl")), 0, _Var_Row("Fi_Shoghl")) / IIf(IsDBNull(_Var_Row("Score_Shoghl")), 1, _Var_Row("Score_Shoghl"))
                _Zarib_Fi_Hokm = _Zarib_Fi_Hokm / IIf(IsDBNull(_Var_Row("Zarib_Year")), 1, _Var_Row("Zarib_Year"))
                _Zarib_Type_Hokm = _Zarib_Fi_Hokm
            End If
        End If
    End Sub
End Class
