' Works out, for one row of a DataView of hokm records, the Tadil amount and score and the
' TafavotBandYe98 amount and score, writes them into a ClsHokm.InfoTable, and reports through
' ByRef flags whether each differs from the value stored in the row. Each part is either computed
' by FrmInsertHokm580's _Calc_Tadil or _Calc_Band_YE, or built from user-entered amounts and
' scores kept in form-level fields. Form-level option flags choose the cap or floor applied
' against the row's Max_ and Last_ columns, and the year passed to ClsGlobal.Calc_Zarib to turn
' scores into amounts. Entered amounts are rescaled when a row's start year differs from a tracked
' year, and the tracked years live in form fields that carry over between calls, so the result for
' one row can depend on the rows handled in earlier calls. After the difference flags are set,
' some hokm types in ClsGlobal._TypeHokm_Bazneshastehi580 scale the amounts by a half or three
' quarters, or set them to zero.
Partial Public Class FrmStage580
    Inherits Form

    ''' <summary>
    ''' Works on the single row at objDataView(_index): column values are read through the view, and
    ''' the whole row is passed to the FrmInsertHokm580 calculators. Results land in infoClsHokm's
    ''' _Tadil, _Score_Tadil, _TafavotBandYe98 and _Score_TafavotBandYe98 fields and their update
    ''' markers. Of the ByRef flags, _Modify_Tadil, _Modify_Score_Tadil, _Modify_TafavotBandYe98 and
    ''' _Modify_Score_TafavotBandYe98 are assigned here. _Sum_Score is only read, as the multiplier
    ''' in the multiplied-by-score mode.
    ''' </summary>
    Public Sub _Calc_Tadil_Band_Ye_For_Update_All_Hokm(ByVal objDataView As DataView, _
                                                       ByVal _index As Integer, _
                                                       ByRef _Sum_Score As Double, _
                                                       ByRef _Execute_Year_Band_Ye As Long, _
                                                       ByRef _Execute_Year_Last_Tadil As Long, _
                                                       ByRef infoClsHokm As ClsHokm.InfoTable, _
                                                       ByRef _Modify_Tadil As Boolean, _
                                                       ByRef _Modify_TafavotBandYe98 As Boolean, _
                                                       ByRef _Modify_Score_Tadil As Boolean, _
                                                       ByRef _Modify_Score_TafavotBandYe98 As Boolean, _
                                                       ByRef _Modify_Last_Tadil_Hokm As Boolean, _
                                                       ByRef _Modify_Last_TafavotBandYe98_Hokm As Boolean, _
                                                       ByRef _Modify_Max_Score_Tadil As Boolean, _
                                                       ByRef _Modify_Max_Score_TafavotBandYe98 As Boolean, _
                                                       ByRef _Modify_Max_Score_Tadil_Hokm As Boolean, _
                                                       ByRef _Modify_Max_Score_TafavotBandYe98_Hokm As Boolean, _
                                                       ByRef _Modify_Year_Last_Fi_Tadil As Boolean, _
                                                       ByRef _Modify_Year_Last_Fi_TafavotBandYe98 As Boolean, _
                                                       ByVal _Zarib_Type_Hokm As Double)
        ' Declared as Long, so the Darsad or Value that _Calc_Tadil returns is rounded to a whole
        ' number when it is stored here. A Darsad of 12.6 becomes 13, and 12.5 becomes 12, because
        ' the conversion rounds halves to even. Every later division, product and comparison
        ' starts from this whole number.
        Dim _Tadil_Band_YE As Long = 0
        Dim _Band_YE_TafavotBandYe98 As Long = 0
        ' Holds the row's stored Tadil, with null read as 0, so that _Modify_Tadil compares two
        ' whole amounts.
        Dim _Tadil_Hokm_Comper_infoClsHokm As Long
        ' Holds the row's stored TafavotBandYe98, with null read as 0, for the
        ' _Modify_TafavotBandYe98 comparison near the end.
        Dim _TafavotBandYe_Year_Last_Fi_TafavotBandYe98 As Long
        ' Receives the table returned by _Calc_Band_YE. Only its first row is read.
        Dim _DtTable_TafavotBandYe981 As DataTable

        ' The year is the first four characters of _DtStart, compared as a number through VB's
        ' string-to-number conversion. _DtStart must therefore have at least four characters and
        ' begin with digits, or Substring or the conversion fails. Start years up to 1396 skip all
        ' Tadil work and get a zero amount and score below. The TafavotBandYe98 part further down
        ' runs for every start year.
        If infoClsHokm._DtStart.Substring(0, 4) > 1396 Then

            ' With the software-calculation option on, the amount comes from
            ' FrmInsertHokm580._Calc_Tadil. Otherwise it comes from the user-entered values in the
            ' form fields _Score_Tadil_Modify and _Tadil_Modify, which this method also rescales
            ' by year.
            If _Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                ' In the multiplied-by-score mode the Darsad column is taken and later multiplied
                ' by _Sum_Score. Otherwise the Value column is taken as a ready amount, which
                ' later code divides by a coefficient to get a score. Both calls read Rows(0)
                ' directly, so _Calc_Tadil must return at least one row.
                If _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                    _Tadil_Band_YE = FrmInsertHokm580._Calc_Tadil(objDataView.Table, False, objDataView(_index).Row, _Execute_Year_Last_Tadil, False, False).Rows(0)("Darsad")
                Else
                    _Tadil_Band_YE = FrmInsertHokm580._Calc_Tadil(objDataView.Table, False, objDataView(_index).Row, _Execute_Year_Last_Tadil, False, False).Rows(0)("Value")
                End If
                ' With the last-year cap option on, the amount is limited by the row's
                ' Max_Score_Tadil_Hokm and Max_Score_Tadil columns. If Max_Score_Tadil_Hokm is
                ' null, no branch below assigns anything, so infoClsHokm keeps the _Tadil and
                ' _Score_Tadil it came in with. The update markers are still set after the branch.
                If _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear Then
                    If _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                        If Not IsDBNull(objDataView(_index).Item("Max_Score_Tadil_Hokm")) Then
                            ' The two caps are checked in sequence. Both are turned into money
                            ' with the coefficient of either the _DtEjra_Global year or the row's
                            ' Dtstart year, as the last-coefficient-year option says. Example:
                            ' amount 90, Hokm cap 100 and Max_Score_Tadil cap 80 give 90 ≤ 100,
                            ' then 90 > 80, so 80 is used. With amount 120, the first test fails
                            ' and 100 is used without looking at Max_Score_Tadil, even though 80
                            ' is lower.
                            If CLng(_Tadil_Band_YE * _Sum_Score) <= CLng(objDataView(_index).Item("Max_Score_Tadil_Hokm") _
                                                             * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _DtEjra_Global.Substring(0, 4), _
                                                                                        objDataView(_index).Item("Dtstart").Substring(0, 4)), 0)) Then
                                ' Second cap, reached only when the amount is within the
                                ' Max_Score_Tadil_Hokm cap.
                                If CLng(_Tadil_Band_YE * _Sum_Score) <= CLng(objDataView(_index).Item("Max_Score_Tadil") _
                                                                 * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _DtEjra_Global.Substring(0, 4), _
                                                                                            objDataView(_index).Item("Dtstart").Substring(0, 4)), 0)) Then
                                    ' Both caps passed, so the amount is _Tadil_Band_YE ×
                                    ' _Sum_Score rounded by CLng. The score is written only when
                                    ' infoClsHokm._Sal is after 1397. For Sal of 1397 or earlier,
                                    ' _Score_Tadil keeps its incoming value while _Tadil changes.
                                    ' Every score assignment in the software branches follows this
                                    ' rule.
                                    infoClsHokm._Tadil = CLng(_Tadil_Band_YE * _Sum_Score)
                                    If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = _Tadil_Band_YE
                                Else
                                    ' Over the Max_Score_Tadil cap, the amount becomes that column
                                    ' times the same coefficient and the score becomes the column
                                    ' itself, so score and amount stay in step.
                                    infoClsHokm._Tadil = CLng(objDataView(_index).Item("Max_Score_Tadil") _
                                                        * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                                   _DtEjra_Global.Substring(0, 4), objDataView(_index).Item("Dtstart").Substring(0, 4)), 0))
                                    If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = objDataView(_index).Item("Max_Score_Tadil")
                                End If
                            Else
                                ' Over the Max_Score_Tadil_Hokm cap, both amount and score come
                                ' from that column, whatever Max_Score_Tadil holds.
                                infoClsHokm._Tadil = CLng(objDataView(_index).Item("Max_Score_Tadil_Hokm") _
                                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                               _DtEjra_Global.Substring(0, 4), objDataView(_index).Item("Dtstart").Substring(0, 4)), 0))
                                If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = objDataView(_index).Item("Max_Score_Tadil_Hokm")
                            End If
                        End If
                    Else
                        ' Without the multiplied mode, _Tadil_Band_YE is money, and dividing it by
                        ' Calc_Zarib of a year Y gives a score. The nested IIf picks Y as follows.
                        ' When scores are defined in the hokm, Y is the value
                        ' _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98 returns
                        ' for the row's Sal (null as 0). Else, if Score_Tadil_Hokm is 0, Score97
                        ' is off and Sal is after 1401, Y is 1401 for a 1402 start and 1400
                        ' otherwise, so a 1403 start gives 1400. Else, under the
                        ' last-coefficient-year option, Y is 1401 or 1400 by the
                        ' after-1401/after-1400 options when Sal is after 1401, otherwise
                        ' _Execute_Year_Last_Tadil. Otherwise Y is the start year.
                        If Not IsDBNull(objDataView(_index).Item("Max_Score_Tadil_Hokm")) Then
                            ' The Max_Fi option makes Max_Score_Tadil a floor: the larger of the
                            ' computed score and that column is kept. IIf evaluates all its
                            ' arguments, so each of these coefficient expressions calls the helper
                            ' and reads Score_Tadil_Hokm and the option flags, whichever option is
                            ' on.
                            If _Form580_Tadil_Or_BandAlef_Max_Fi Then
                                ' Both sides are valued at the coefficient of the row's own
                                ' Dtstart year, so the test compares two scores scaled by one
                                ' factor. Example: Calc_Zarib(Y) = 2, row coefficient 3 and
                                ' _Tadil_Band_YE 100 give a score of 50 and a left side of 150.
                                ' With Max_Score_Tadil 60, the right side is 180 and the test
                                ' holds, giving _Tadil 120 and score 60. With 40, the right side
                                ' is 120 and the test fails, so _Tadil stays 100 with score 50.
                                If CLng(_Tadil_Band_YE _
                                        / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0) _
                                        * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) _
                                    <= CLng(objDataView(_index).Item("Max_Score_Tadil") * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) Then
                                    ' The floor amount uses the coefficient of Y, not the row's
                                    ' Dtstart coefficient used in the comparison. It is therefore
                                    ' in the same year's terms as a computed amount.
                                    infoClsHokm._Tadil = CLng(objDataView(_index).Item("Max_Score_Tadil") _
                                                       * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0))
                                    ' The score is the Max_Score_Tadil column as stored, not
                                    ' scaled by any coefficient.
                                    If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = objDataView(_index).Item("Max_Score_Tadil")
                                Else
                                    ' Dividing and then multiplying by the same Calc_Zarib(Y)
                                    ' gives back _Tadil_Band_YE up to floating-point error, which
                                    ' CLng then rounds away. The amount here is therefore the
                                    ' calculator's own amount.
                                    infoClsHokm._Tadil = CLng(_Tadil_Band_YE _
                                                       / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0) _
                                                       * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0))
                                    ' The score is the unrounded quotient _Tadil_Band_YE /
                                    ' Calc_Zarib(Y). Any rounding depends on the type of
                                    ' _Score_Tadil.
                                    If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = _Tadil_Band_YE _
                                                       / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0)
                                End If
                            Else
                                ' Without Max_Fi, the two columns act as caps in the same order as
                                ' the multiplied branch: first Max_Score_Tadil_Hokm, then
                                ' Max_Score_Tadil. The score for Y is computed once into
                                ' _Tadil_Band_YE_Score97 for the first test.
                                Dim _Tadil_Band_YE_Score97 As Double = _Tadil_Band_YE _
                                                       / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0)

                                ' First cap, in row Dtstart money. Example: score 50, row
                                ' coefficient 3 and Max_Score_Tadil_Hokm 45 give 150 > 135. The
                                ' Else at the end then assigns the Hokm cap valued with
                                ' Calc_Zarib(Y), and Max_Score_Tadil is not consulted.
                                If CLng(_Tadil_Band_YE_Score97 * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) _
                                    <= CLng(objDataView(_index).Item("Max_Score_Tadil_Hokm") _
                                            * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) Then

                                    ' Second cap. The left side is the same quotient as
                                    ' _Tadil_Band_YE_Score97, multiplied by the row coefficient.
                                    If CLng(_Tadil_Band_YE _
                                            / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0) _
                                            * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) _
                                        <= CLng(objDataView(_index).Item("Max_Score_Tadil") * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) Then

                                        ' Within both caps, the amount is put back in Y terms and
                                        ' the score is the quotient. As above, the division and
                                        ' multiplication cancel, leaving _Tadil_Band_YE.
                                        infoClsHokm._Tadil = CLng(_Tadil_Band_YE _
                                                           / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0) _
                                                           * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0))
                                        If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = _Tadil_Band_YE _
                                                           / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0)
                                    Else
                                        ' Over Max_Score_Tadil but within the Hokm cap, that
                                        ' column becomes the score, and that column times
                                        ' Calc_Zarib(Y) becomes the amount.
                                        infoClsHokm._Tadil = CLng(objDataView(_index).Item("Max_Score_Tadil") _
                                                           * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0))

                                        If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = objDataView(_index).Item("Max_Score_Tadil")
                                    End If
                                Else
                                    ' Over Max_Score_Tadil_Hokm, that column becomes the score,
                                    ' and that column times Calc_Zarib(Y) becomes the amount.
                                    infoClsHokm._Tadil = CLng(objDataView(_index).Item("Max_Score_Tadil_Hokm") _
                                                       * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0))
                                    If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = objDataView(_index).Item("Max_Score_Tadil_Hokm")
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Without the last-year cap option, no Hokm column is consulted. Only the
                    ' Max_Fi option still compares the result with Max_Score_Tadil.
                    If _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                        ' _Sum_Score is rounded to three decimals, halves away from zero, before
                        ' the product, and CLng then rounds the product. Example: _Tadil_Band_YE
                        ' 40 and _Sum_Score 1.23456 give 1.235, then 49.4, then 49. The capped
                        ' branch above multiplies by the unrounded _Sum_Score, so the two modes
                        ' can give different amounts for the same input.
                        infoClsHokm._Tadil = CLng(_Tadil_Band_YE * Math.Round(_Sum_Score, 3, MidpointRounding.AwayFromZero))

                        ' The score is the calculator's Darsad itself, not divided by any
                        ' coefficient.
                        If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = _Tadil_Band_YE
                    ElseIf _Form580_Tadil_Or_BandAlef_Max_Fi Then

                        ' Max_Fi floor without the Hokm column. The computed score, valued at the
                        ' row's Dtstart coefficient, is set against Max_Score_Tadil at the same
                        ' coefficient, and the larger wins.
                        Dim _Tadil_BandYE_forCheck_Last_Max_Score97 As Double = _Tadil_Band_YE _
                                                       / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                    IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                        infoClsHokm._DtStart.Substring(0, 4)))), 0)

                        ' Holds when Max_Score_Tadil is at least as large in row money, so a tie
                        ' after CLng rounding also takes the column's branch.
                        If CLng(_Tadil_BandYE_forCheck_Last_Max_Score97 * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) _
                            <= CLng(objDataView(_index).Item("Max_Score_Tadil") * ClsGlobal.Calc_Zarib(objDataView(_index).Item("Dtstart").Substring(0, 4), 0)) Then
                            ' The floor amount is valued with Calc_Zarib(Y), like the computed
                            ' amount in the other branch.
                            infoClsHokm._Tadil = CLng(objDataView(_index).Item("Max_Score_Tadil") _
                                               * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                        _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                        IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                            IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                infoClsHokm._DtStart.Substring(0, 4)))), 0))

                            If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = objDataView(_index).Item("Max_Score_Tadil")
                        Else
                            ' The computed score is larger, so the amount is _Tadil_Band_YE
                            ' recovered through dividing and multiplying by the same coefficient,
                            ' and the score is the quotient.
                            infoClsHokm._Tadil = CLng(_Tadil_Band_YE _
                                               / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                        _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                        IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                            IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                infoClsHokm._DtStart.Substring(0, 4)))), 0) _
                                               * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                        _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                        IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                            IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                infoClsHokm._DtStart.Substring(0, 4)))), 0))

                            If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = _Tadil_Band_YE _
                                               / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                        _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                        IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                            IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                    IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                                infoClsHokm._DtStart.Substring(0, 4)))), 0)

                        End If
                    Else
                        ' Plain case with no cap or floor. The divisor and multiplier differ in
                        ' one spot: under the last-coefficient-year option, when neither the
                        ' after-1400 nor the after-1401 option applies, the divisor uses
                        ' _Execute_Year_Last_Tadil and the multiplier uses the _DtEjra_Global
                        ' year. Example: coefficients 2 and 3 for those years and _Tadil_Band_YE
                        ' 100 give score 50 and amount 150. When the two years coincide or another
                        ' rule picks Y, the amount stays 100.
                        infoClsHokm._Tadil = CLng(_Tadil_Band_YE _
                                           / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0) _
                                           * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0))
                        ' The score uses _Execute_Year_Last_Tadil in that spot, matching the
                        ' divisor of the amount above.
                        If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_Tadil = _Tadil_Band_YE _
                                           / ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                    _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                    IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                        IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                        IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                            IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _Execute_Year_Last_Tadil)), _
                                                            infoClsHokm._DtStart.Substring(0, 4)))), 0)

                    End If
                End If
            Else
                'Update Code'User
                If _Year_Last_Fi_Tadil_Modify = 1397 Then
                    ' Manual mode. When the tracked year _Year_Last_Fi_Tadil_Modify is 1397, the
                    ' entered score is turned into _Tadil_Modify on every call, with CLng
                    ' rounding. The coefficient year follows the same rules as Y, except that it
                    ' falls back to the _DtEjra_Global year instead of _Execute_Year_Last_Tadil.
                    ' _Tadil_Modify and the tracked year are form fields, so the result carries
                    ' into later calls.
                    _Tadil_Modify = CLng(_Score_Tadil_Modify _
                                         * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                  _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                  IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                      IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                      IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                          IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                              IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                          infoClsHokm._DtStart.Substring(0, 4)))), 0))

                    ' Keeps the tracked year at 1397, so the next call takes this branch again.
                    _Year_Last_Fi_Tadil_Modify = 1397
                ElseIf Not _Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear And Not _Year_Last_Fi_Tadil_Modify = infoClsHokm._DtStart.Substring(0, 4) And infoClsHokm._DtStart.Substring(0, 4) > 1396 Then 'Cal chandin Tadil
                    ' Reached through the ElseIf above, which applies when the
                    ' last-coefficient-year option is off and the start year differs from the
                    ' tracked year. The entered score is then rescaled once, and later rows with
                    ' the same start year reuse _Tadil_Modify as it stands. With that option on
                    ' and a tracked year other than 1397, _Tadil_Modify is not recomputed here at
                    ' all. The raise to 1397 on this line is overwritten a few lines down by the
                    ' same start year.
                    If infoClsHokm._DtStart.Substring(0, 4) = 1397 And _Year_Last_Fi_Tadil_Modify < 1397 Then
                        _Year_Last_Fi_Tadil_Modify = 1397
                    End If

                    ' Same conversion as in the 1397 case. Example: score 10 with a coefficient of
                    ' 3.25 gives 32.5, which CLng rounds to 32 because halves go to even.
                    _Tadil_Modify = CLng(_Score_Tadil_Modify _
                                         * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                  _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                  IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                      IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                      IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                          IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                              IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                          infoClsHokm._DtStart.Substring(0, 4)))), 0))

                    ' Records the start year, so the next row with this start year skips the
                    ' rescale.
                    _Year_Last_Fi_Tadil_Modify = infoClsHokm._DtStart.Substring(0, 4)
                End If

                ' The last-year cap option bounds the entered amount by the row's Last_Tadil_Hokm.
                ' A candidate strictly below it is used as is. A candidate equal to or above it is
                ' replaced by the stored last amount and Max_Score_Tadil_Hokm. Example: a
                ' candidate of 90 against 100 keeps 90, while a candidate of 100 or 120 gives 100.
                If _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear Then
                    ' The candidate amount is chosen in this order. If no amount was entered, it
                    ' is the stored Tadil, with null counted as 0, divided by _Zarib_Type_Hokm. If
                    ' the row's Score_Tadil_Hokm is 0, the Score97 flag is off and Sal is after
                    ' 1401, it is CLng of score × coefficient, with the year 1401 for a 1402 start and
                    ' 1400 otherwise. If the tracked year is after 1401, it is Math.Round of the same
                    ' product with halves away from zero. Otherwise it is the entered amount. The
                    ' two roundings differ on halves: 2.5 gives 2 with CLng and 3 with Math.Round.
                    ' IIf evaluates every argument, so whenever this branch runs, Last_Tadil_Hokm
                    ' must be non-null and _Zarib_Type_Hokm must not be 0. Score_Tadil must also
                    ' be non-null when no score was entered, even if the stored amount ends up
                    ' being chosen.
                    If IIf(_Tadil_Modify = -1, _
                           IIf(IsDBNull(objDataView(_index).Item("Tadil")), 0, objDataView(_index).Item("Tadil")) / _Zarib_Type_Hokm, _
                           IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                               CLng(IIf(_Score_Tadil_Modify = -1, objDataView(_index).Item("Score_Tadil"), _Score_Tadil_Modify) _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                     IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                         IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                     infoClsHokm._DtStart.Substring(0, 4)))), 0)), _
                               IIf(_Year_Last_Fi_Tadil_Modify > 1401, _
                                   Math.Round(IIf(_Score_Tadil_Modify = -1, objDataView(_index).Item("Score_Tadil"), _Score_Tadil_Modify) _
                                              * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                       _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                       IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                           IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                           IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                               IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                   IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                               infoClsHokm._DtStart.Substring(0, 4)))), 0), _
                                              0, MidpointRounding.AwayFromZero), _
                                   _Tadil_Modify))) _
                       < objDataView(_index).Item("Last_Tadil_Hokm") Then

                        ' The score is set before the amount because the amount expression below
                        ' reads infoClsHokm._Score_Tadil. Swapping the two would build the amount
                        ' from the previous score. A null Score_Tadil counts as 0 here.
                        infoClsHokm._Score_Tadil = IIf(_Score_Tadil_Modify = -1, IIf(IsDBNull(objDataView(_index).Item("Score_Tadil")), 0, objDataView(_index).Item("Score_Tadil")), _Score_Tadil_Modify)

                        ' Rebuilds the winning candidate rather than reusing the value from the
                        ' test. The two expressions must be changed together to stay in step.
                        infoClsHokm._Tadil = IIf(_Tadil_Modify = -1, _
                                                 IIf(IsDBNull(objDataView(_index).Item("Tadil")), 0, objDataView(_index).Item("Tadil")) / _Zarib_Type_Hokm, _
                                                 IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                     CLng(infoClsHokm._Score_Tadil _
                                                          * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                   _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                   IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                       IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                       IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                           IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                               IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                                           infoClsHokm._DtStart.Substring(0, 4)))), 0)), _
                                                     IIf(_Year_Last_Fi_Tadil_Modify > 1401, _
                                                         Math.Round(infoClsHokm._Score_Tadil _
                                                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                             IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                                 IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                                     IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                                         IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                                                     infoClsHokm._DtStart.Substring(0, 4)))), 0), _
                                                                    0, MidpointRounding.AwayFromZero), _
                                                         _Tadil_Modify)))
                    Else
                        ' At or above the last amount, the amount comes from Last_Tadil_Hokm and
                        ' the score from Max_Score_Tadil_Hokm, with nulls read as 0. The score
                        ' therefore does not follow the entered one.
                        infoClsHokm._Tadil = IIf(IsDBNull(objDataView(_index).Item("Last_Tadil_Hokm")), 0, objDataView(_index).Item("Last_Tadil_Hokm"))
                        infoClsHokm._Score_Tadil = IIf(IsDBNull(objDataView(_index).Item("Max_Score_Tadil_Hokm")), 0, objDataView(_index).Item("Max_Score_Tadil_Hokm"))
                        infoClsHokm._Update_Tadil = ClsGlobal._Updated._Yes
                        infoClsHokm._Update_Score_Tadil = ClsGlobal._Updated._Yes
                    End If
                Else
                    ' Without the cap, the entered or stored values go straight in. Unlike the
                    ' capped path, a stored Tadil is taken as is rather than divided by
                    ' _Zarib_Type_Hokm. Example: stored 900 with _Zarib_Type_Hokm 0.75 gives 1200
                    ' in the capped path and 900 here.
                    infoClsHokm._Score_Tadil = IIf(_Score_Tadil_Modify = -1, IIf(IsDBNull(objDataView(_index).Item("Score_Tadil")), 0, objDataView(_index).Item("Score_Tadil")), _Score_Tadil_Modify)
                    ' The amount is chosen as in the capped path, from the score just assigned
                    ' above, which must therefore be set first.
                    infoClsHokm._Tadil = IIf(_Tadil_Modify = -1, _
                                             IIf(IsDBNull(objDataView(_index).Item("Tadil")), 0, objDataView(_index).Item("Tadil")), _
                                             IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                 CLng(infoClsHokm._Score_Tadil _
                                                      * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                               _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                               IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                   IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                   IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                       IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                           IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                                       infoClsHokm._DtStart.Substring(0, 4)))), 0)), _
                                                 IIf(_Year_Last_Fi_Tadil_Modify > 1401, _
                                                     Math.Round(infoClsHokm._Score_Tadil _
                                                                * ClsGlobal.Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _
                                                                         _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                                                         IIf((objDataView(_index).Item("Score_Tadil_Hokm") = 0 And Not _Form580_Tadil_Or_BandAlef_Calc_By_Score97) And infoClsHokm._Sal > 1401, _
                                                                             IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                                             IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, _
                                                                                 IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                                                     IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))), _
                                                                                 infoClsHokm._DtStart.Substring(0, 4)))), 0), _
                                                                0, MidpointRounding.AwayFromZero), _
                                                     _Tadil_Modify)))
                End If
            End If

        Else
            ' Start year 1396 or earlier: amount and score are zero, whatever the row holds.
            infoClsHokm._Tadil = 0
            infoClsHokm._Score_Tadil = 0
        End If
        ' Set on every path, so the Tadil fields are marked updated even when a null
        ' Max_Score_Tadil_Hokm left them unchanged.
        infoClsHokm._Update_Tadil = ClsGlobal._Updated._Yes
        infoClsHokm._Update_Score_Tadil = ClsGlobal._Updated._Yes

        '<Modify Tadil>
        _Modify_Score_Tadil = infoClsHokm._Score_Tadil <> IIf(IsDBNull(objDataView(_index).Item("Score_Tadil")), 0, objDataView(_index).Item("Score_Tadil"))
        ' The difference flags compare the new values with the row's stored ones, nulls as 0. They
        ' are taken before the type-based reductions at the end, so a 50% or 75% type is compared
        ' at its full amount, not the reduced one.
        _Tadil_Hokm_Comper_infoClsHokm = IIf(IsDBNull(objDataView(_index).Item("Tadil")), 0, objDataView(_index).Item("Tadil"))
        _Modify_Tadil = _Tadil_Hokm_Comper_infoClsHokm <> infoClsHokm._Tadil

        '<TafavotBandYe98>
        If Not _Form580_TafavotBandYe98_Show Then
            ' With the TafavotBandYe98 display option off, amount and score are zeroed whatever
            ' the start year.
            infoClsHokm._TafavotBandYe98 = 0
            infoClsHokm._Score_TafavotBandYe98 = 0
        Else
            ' In software mode the score comes from FrmInsertHokm580._Calc_Band_YE. Otherwise the
            ' entered values in _Score_TafavotBandYe98_Modify and _TafavotBandYe98_Modify are
            ' used.
            If _Form580_TafavotBandYe98_Calc_By_Software Then
                ' A row is processed when the Khadamat-only option is off, or when it is on and
                ' the row's Raste, null as 0, equals _Rasteh.Khadamat. Other rows skip everything
                ' here and keep the TafavotBandYe98 fields infoClsHokm came in with; those fields
                ' are not zeroed.
                If (_Form580_TafavotBandYe98_Only_For_Khadamat And IIf(IsDBNull(objDataView(_index).Item("Raste")), 0, objDataView(_index).Item("Raste")) = _Rasteh.Khadamat) _
                Or Not _Form580_TafavotBandYe98_Only_For_Khadamat Then
                    ' This empty table is replaced on the next line by the table _Calc_Band_YE
                    ' returns.
                    _DtTable_TafavotBandYe981 = New DataTable("New")
                    ' Rows(0) of the result is read directly, so _Calc_Band_YE must return at
                    ' least one row.
                    _DtTable_TafavotBandYe981 = FrmInsertHokm580._Calc_Band_YE(False, objDataView(_index).Row, 0, False)
                    ' The amount written to infoClsHokm is not taken from this Value. It is
                    ' rebuilt below from Darsad times a coefficient.
                    _Band_YE_TafavotBandYe98 = _DtTable_TafavotBandYe981.Rows(0)("Value")
                    ' The score is the Darsad as returned. Unlike the Tadil score, it is written
                    ' whatever infoClsHokm._Sal is, and it stays the calculator's Darsad even when
                    ' the last amount is chosen below.
                    infoClsHokm._Score_TafavotBandYe98 = _DtTable_TafavotBandYe981.Rows(0)("Darsad")
                    ' The coefficient year T for TafavotBandYe98 follows its own rules. When
                    ' scores are defined in the hokm, it is the helper's value for Sal. When
                    ' Score_TafavotBandYe98_Hokm is 0, the Score98 option is off and Sal is after
                    ' 1401, it is 1401 or 1400 by start year. Otherwise, for Sal after 1401, it is
                    ' 1401 or 1400 by the after-1401 and after-1400 options. Failing all of these,
                    ' it is the _DtEjra_Global year. No last-coefficient-year option applies here.
                    If _Form580_TafavotBandYe98_MaxValue_Equal_LastYear Then
                        ' Under Max_Fi, the last amount is a floor: the computed amount is kept
                        ' when it is at least Last_TafavotBandYe98_Hokm. Example: computed 130
                        ' against a last amount of 120 keeps 130, while computed 110 gives 120.
                        If _Form580_TafavotBandYe98_Max_Fi Then
                            If CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0)) _
                                >= objDataView(_index).Item("Last_TafavotBandYe98_Hokm") Then
                                ' The computed amount is kept, as the score times Calc_Zarib(T)
                                ' rounded by CLng.
                                infoClsHokm._TafavotBandYe98 = CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0))
                            Else
                                ' The last amount is taken, with null read as 0.
                                infoClsHokm._TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("Last_TafavotBandYe98_Hokm")), 0, objDataView(_index).Item("Last_TafavotBandYe98_Hokm"))
                            End If
                        Else
                            ' Without Max_Fi, the last amount is a cap instead: computed 110
                            ' against 120 keeps 110, and computed 130 gives 120. An equal value
                            ' passes either test, so it is kept in both modes.
                            If CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0)) _
                                <= objDataView(_index).Item("Last_TafavotBandYe98_Hokm") Then
                                infoClsHokm._TafavotBandYe98 = CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0))
                            Else
                                infoClsHokm._TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("Last_TafavotBandYe98_Hokm")), 0, objDataView(_index).Item("Last_TafavotBandYe98_Hokm"))
                            End If
                        End If

                    Else
                        ' Without the last-year cap option, Max_Fi still applies the floor against
                        ' Last_TafavotBandYe98_Hokm. With neither option, the computed amount is
                        ' used as is.
                        If _Form580_TafavotBandYe98_Max_Fi Then
                            If CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0)) _
                                >= objDataView(_index).Item("Last_TafavotBandYe98_Hokm") Then
                                infoClsHokm._TafavotBandYe98 = CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0))
                            Else
                                infoClsHokm._TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("Last_TafavotBandYe98_Hokm")), 0, objDataView(_index).Item("Last_TafavotBandYe98_Hokm"))
                            End If
                        Else
                            ' Plain computed amount: the score times Calc_Zarib(T), rounded by
                            ' CLng.
                            infoClsHokm._TafavotBandYe98 = CLng(infoClsHokm._Score_TafavotBandYe98 _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0))
                        End If
                    End If
                End If
            Else
                ' Manual mode, behind the same Raste check as the software mode.
                If (_Form580_TafavotBandYe98_Only_For_Khadamat And IIf(IsDBNull(objDataView(_index).Item("Raste")), 0, objDataView(_index).Item("Raste")) = _Rasteh.Khadamat) _
                Or Not _Form580_TafavotBandYe98_Only_For_Khadamat Then
                    ' The entered score is rescaled once per new start year after 1397. The
                    ' tracked year sits in the form field _Year_Last_Fi_TafavotBandYe98_Modify and
                    ' carries between calls. Rows whose start year matches the tracked year, or
                    ' whose start year is 1397 or earlier, reuse _TafavotBandYe98_Modify. Unlike
                    ' the Tadil side, the last-coefficient-year option does not block this.
                    If Not _Year_Last_Fi_TafavotBandYe98_Modify = infoClsHokm._DtStart.Substring(0, 4) And infoClsHokm._DtStart.Substring(0, 4) > 1397 Then 'Cal chandin Tadil
                        ' The raise to 1398 is overwritten below by the same start year.
                        If infoClsHokm._DtStart.Substring(0, 4) = 1398 And _Year_Last_Fi_TafavotBandYe98_Modify < 1398 Then
                            _Year_Last_Fi_TafavotBandYe98_Modify = 1398
                        End If
                        ' The amount comes from the entered score with CLng rounding and is stored
                        ' in a form field for later calls.
                        _TafavotBandYe98_Modify = CLng(_Score_TafavotBandYe98_Modify _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0))
                        ' Records the start year, so later rows with it skip the rescale.
                        _Year_Last_Fi_TafavotBandYe98_Modify = infoClsHokm._DtStart.Substring(0, 4)
                    End If
                    If _Form580_TafavotBandYe98_MaxValue_Equal_LastYear Then
                        ' When no amount was entered, the candidate is the stored TafavotBandYe98
                        ' (null as 0). Otherwise it is CLng of the entered or stored score times
                        ' Calc_Zarib(T). The value of _TafavotBandYe98_Modify only serves as the
                        ' -1 test, and the amount is recomputed from the score. The candidate is
                        ' used when it is strictly below Last_TafavotBandYe98_Hokm, e.g. 90
                        ' against 100; 100 or more gives the last amount.
                        If IIf(_TafavotBandYe98_Modify = -1, _
                               IIf(IsDBNull(objDataView(_index).Item("TafavotBandYe98")), 0, objDataView(_index).Item("TafavotBandYe98")), _
                               CLng(IIf(_Score_TafavotBandYe98_Modify = -1, objDataView(_index).Item("Score_TafavotBandYe98"), _Score_TafavotBandYe98_Modify) _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0))) _
                            < objDataView(_index).Item("Last_TafavotBandYe98_Hokm") Then

                            ' Rebuilt with the same expression as the test, so the two must change
                            ' together.
                            infoClsHokm._TafavotBandYe98 = IIf(_TafavotBandYe98_Modify = -1, _
                               IIf(IsDBNull(objDataView(_index).Item("TafavotBandYe98")), 0, objDataView(_index).Item("TafavotBandYe98")), _
                               CLng(IIf(_Score_TafavotBandYe98_Modify = -1, objDataView(_index).Item("Score_TafavotBandYe98"), _Score_TafavotBandYe98_Modify) _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0)))

                            ' The score is replaced only when Sal is after 1397, while the amount
                            ' above is replaced regardless.
                            If infoClsHokm._Sal > 1397 Then infoClsHokm._Score_TafavotBandYe98 = IIf(_Score_TafavotBandYe98_Modify = -1, _
                                                                       IIf(IsDBNull(objDataView(_index).Item("Score_TafavotBandYe98")), _
                                                                           0, objDataView(_index).Item("Score_TafavotBandYe98")), _
                                                                           _Score_TafavotBandYe98_Modify _
                                                                      )
                        Else
                            ' At or above the last amount, both fields come from the row's
                            ' last-hokm columns, nulls as 0, and both are marked updated.
                            infoClsHokm._TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("Last_TafavotBandYe98_Hokm")), 0, objDataView(_index).Item("Last_TafavotBandYe98_Hokm"))
                            ' The score follows Max_Score_TafavotBandYe98_Hokm, not the entered
                            ' score.
                            infoClsHokm._Score_TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("Max_Score_TafavotBandYe98_Hokm")), 0, objDataView(_index).Item("Max_Score_TafavotBandYe98_Hokm"))
                            infoClsHokm._Update_TafavotBandYe98 = ClsGlobal._Updated._Yes
                            infoClsHokm._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes
                        End If
                    Else
                        ' Without the cap, the candidate goes in directly, and the score below is
                        ' replaced for any Sal, unlike the capped branch.
                        infoClsHokm._TafavotBandYe98 = IIf(_TafavotBandYe98_Modify = -1, _
                               IIf(IsDBNull(objDataView(_index).Item("TafavotBandYe98")), 0, objDataView(_index).Item("TafavotBandYe98")), _
                               CLng(IIf(_Score_TafavotBandYe98_Modify = -1, objDataView(_index).Item("Score_TafavotBandYe98"), _Score_TafavotBandYe98_Modify) _
                                    * ClsGlobal.Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                             _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(objDataView(_index).Item("Sal")), 0, objDataView(_index).Item("Sal"))), _
                                             IIf((objDataView(_index).Item("Score_TafavotBandYe98_Hokm") = 0 And Not _Form580_TafavotBandYe98_Calc_By_Score98) And infoClsHokm._Sal > 1401, _
                                                 IIf(infoClsHokm._DtStart.Substring(0, 4) = 1402, 1401, 1400), _
                                                 IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And infoClsHokm._Sal > 1401, 1401, _
                                                     IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And infoClsHokm._Sal > 1401, 1400, _DtEjra_Global.Substring(0, 4))))), 0)))
                        ' The score is the entered one, or the stored one with null as 0 when
                        ' _Score_TafavotBandYe98_Modify is -1.
                        infoClsHokm._Score_TafavotBandYe98 = IIf(_Score_TafavotBandYe98_Modify = -1, _
                                                                   IIf(IsDBNull(objDataView(_index).Item("Score_TafavotBandYe98")), _
                                                                       0, objDataView(_index).Item("Score_TafavotBandYe98")), _
                                                                       _Score_TafavotBandYe98_Modify _
                                                                  )
                    End If
                End If
            End If
        End If

        ' Difference flag for the TafavotBandYe98 score, with nulls as 0, taken before the
        ' type-based reductions below.
        _Modify_Score_TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("Score_TafavotBandYe98")), 0, objDataView(_index).Item("Score_TafavotBandYe98")) <> infoClsHokm._Score_TafavotBandYe98

        ' The stored amount, null as 0, so the comparison is made with the new amount before any
        ' halving or three-quartering.
        _TafavotBandYe_Year_Last_Fi_TafavotBandYe98 = IIf(IsDBNull(objDataView(_index).Item("TafavotBandYe98")), 0, objDataView(_index).Item("TafavotBandYe98"))
        _Modify_TafavotBandYe98 = _TafavotBandYe_Year_Last_Fi_TafavotBandYe98 <> infoClsHokm._TafavotBandYe98
        '</TafavotBandYe98>
        '</Modify Tadil>

        If IIf(IsDBNull(objDataView(_index).Item("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, objDataView(_index).Item("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then
            ' A null Type counts as _Shaghel here. The 50% type halves the amount, and CLng rounds
            ' halves to even, so 1001 becomes 500.5 and then 500, while 1003 becomes 501.5 and
            ' then 502.
            infoClsHokm._Tadil = CLng(infoClsHokm._Tadil * (1 / 2))
            ' No CLng here, so any rounding of the halved TafavotBandYe98 depends on the type of
            ' that property.
            infoClsHokm._TafavotBandYe98 = infoClsHokm._TafavotBandYe98 * (1 / 2)
        ElseIf IIf(IsDBNull(objDataView(_index).Item("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, objDataView(_index).Item("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full Then
            ' The 75% type keeps three quarters: 1002 gives 751.5, which CLng rounds to 752.
            infoClsHokm._Tadil = CLng(infoClsHokm._Tadil * (3 / 4))
            ' Same three-quarter scaling, again without CLng.
            infoClsHokm._TafavotBandYe98 = infoClsHokm._TafavotBandYe98 * (3 / 4)
        End If
        '</Checkered Type for Tadil and TafavotBandYe98 for Hokm Type = Dr and AzKar>
        If IIf(IsDBNull(objDataView(_index).Item("Type")), 0, objDataView(_index).Item("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi _
       Or IIf(IsDBNull(objDataView(_index).Item("Type")), 0, objDataView(_index).Item("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No _
       Or IIf(IsDBNull(objDataView(_index).Item("Type")), 0, objDataView(_index).Item("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat Then
            ' A null Type counts as 0 in this test, not _Shaghel as above. For the three listed
            ' types, both amounts are zeroed after any scaling while the scores keep their values.
            ' The difference flags computed earlier still reflect the amounts before zeroing.
            infoClsHokm._Tadil = 0
            infoClsHokm._TafavotBandYe98 = 0
        End If
        '</Checkered Type for Tadil and TafavotBandYe98 for Hokm Type = Dr and AzKar>

    End Sub
End Class
