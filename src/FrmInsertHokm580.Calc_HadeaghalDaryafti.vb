' Compares the pay components held in one DataRow against the amount _Calc_Hadeaghal_Hoghogh
' returns for a year, and reports any shortfall as rows of a ValueTable. After checking the start
' date, the shared function builds up to two result rows. The first comes from the columns ending
' in _Hokm and the second from the matching columns without that suffix. Each is summed either as
' stored amounts or as scores times a year coefficient from Calc_Zarib, depending on the
' _Form580_* flags. A DataView then compares each row's Value with the HadeaghlDaryafti already
' stored on the input row and trims or relabels the output before it is returned.
Imports System.Data.SqlServerCe
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Var_Row must carry every column read below the date check. A missing column makes the
    ''' indexer throw, which the Catch turns into a message box, and the table is returned with only
    ''' the rows added so far. Throughout, IIf evaluates all of its arguments before choosing, so
    ''' every nested call such as Calc_Zarib runs whether or not its branch is picked. Each IsDBNull
    ''' test maps a null cell to the default written beside it.
    ''' </summary>
    Public Shared Function _Calc_HadeaghalDaryafti(ByVal _Var_DtEjra As String, ByVal _Var_Row As DataRow) As DataTable
        Dim _Row_Item As DataRow
        ' Result table handed back on every path, including after an exception.
        Dim _VarValueTable As New ValueTable
        ' In the main branch this row receives the _Hokm-based result; the other branches replace
        ' it before use.
        _Row_Item = _VarValueTable.NewRow
        ' Dtstart is expected to be shaped like the default "1388/01/01", since later code takes
        ' its first four characters as the year. A null start date falls back to that default,
        ' passes this test, and makes 1388 the year used everywhere below. Any other length skips
        ' the calculation and yields only the placeholder row built at the end.
        If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Length = 10 Then
            Try
                If Not IsNothing(_Var_Row) Then
                    Dim _Var_AllReasonText As New List(Of String)
                    ' Coefficient for the Sal year, with 0 used when Sal is null. It prices scores
                    ' in last-year mode and is the target coefficient whenever amounts are rebased
                    ' from the start year.
                    Dim _Zarib As Integer = Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)
                    ' A null Type is read as 0 for this first test.
                    Dim _TypeHokm As ClsGlobal._TypeHokm_Bazneshastehi580 = IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type"))
                    ' These two types add no result row and overwrite HadeaghlDaryafti on the
                    ' caller's row with 0. The filter below therefore becomes "Value<>0" over an
                    ' empty table, and the method returns just the placeholder row.
                    If _TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No Or _TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Then
                        _Var_Row("HadeaghlDaryafti") = 0
                    ElseIf IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) = 0 Then
                        _Row_Item = _VarValueTable.NewRow
                        _Row_Item("Value") = 0
                        _Row_Item("Darsad") = 0
                        ' The year in the message comes from Dtstart, so a null date reports 1388.
                        _Row_Item("Msg") = "حداقل دریافتی " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & " بر حسب مبالغ فرم 580"
                        _Row_Item("TypeError") = 1
                        _VarValueTable.Rows.Add(_Row_Item)
                    Else
                        ' _Sum_HadeaghalDaryafti accumulates the total from the unsuffixed
                        ' columns, and _Var_SumOther the total from the _Hokm columns.
                        Dim _Sum_HadeaghalDaryafti As Double = 0
                        Dim _Var_SumOther As Double = 0
                        ' This factor only lowers the threshold the totals are compared with; the
                        ' shortfall written to Value is still taken from the full amount. For
                        ' example, with a full amount of 10,000,000 and factor 0.5 the threshold
                        ' is 5,000,000. A total of 6,000,000 then sets no Value, while a total of
                        ' 4,000,000 gives Value 6,000,000.
                        Dim _Var_Frozen As Double = 1
                        ' Here a null Type is read as _Shaghel, which matches neither test and
                        ' keeps the factor at 1.
                        If IIf(IsDBNull(_Var_Row("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then
                            _Var_Frozen = 0.5
                        ElseIf IIf(IsDBNull(_Var_Row("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full Then
                            _Var_Frozen = 0.75
                        End If
                        ' In last-year mode the _Hokm scores are priced with the Sal-year
                        ' coefficient and the amounts are rebased to it; otherwise the stored
                        ' _Hokm amounts are simply added.
                        If _Form580_HadeaghlDaryafti_By_Last_Year Then
                            ' CLng rounds each term to a whole number before it joins the total,
                            ' sending halves to the even neighbour.
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeModiriat_Hokm")), 0, _Var_Row("Score_FogholadeModiriat_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * _Zarib)
                            ' Vige_Hokm is an amount, so it is divided by the start-year
                            ' coefficient and multiplied by the Sal-year one. For example,
                            ' 1,000,000 under a coefficient of 2,000 becomes 1,250,000 under
                            ' 2,500.
                            _Var_SumOther += CLng((IIf(IsDBNull(_Var_Row("Vige_Hokm")), 0, _Var_Row("Vige_Hokm"))) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) * _Zarib)
                            ' The year for the Tadil score is picked in this order. With the
                            ' defined-in-hokm flag, the helper's value for Sal is used. Otherwise,
                            ' for a zero score with the score-97 flag off and Sal above 1401, the
                            ' year is 1401 when the start year is 1402 and 1400 otherwise.
                            ' Otherwise, with the last-coefficient-year flag, it is 1401 or 1400
                            ' by the two after-year flags (both test Sal > 1401, the 1401 one
                            ' first), or else Sal. Failing all of these, the whole Dtstart value
                            ' is passed. A zero score gives 0 whichever year wins.
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_Tadil_Hokm")), 0, _Var_Row("Score_Tadil_Hokm")) * Calc_Zarib(IIf(_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal"))), IIf(IIf(IsDBNull(_Var_Row("Score_Tadil_Hokm")), 0, _Var_Row("Score_Tadil_Hokm")) = 0 And _Form580_Tadil_Or_BandAlef_Calc_By_Score97 = False And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).substring(0, 4) = 1402, 1401, 1400), IIf(_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1401, IIf(_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1400, IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")))), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))))), 0))
                            ' The TafavotBandYe98 score follows the same pattern with its own
                            ' flags and two differences: a null Sal reaches the helper as "1388",
                            ' and there is no last-coefficient-year step, so the final fallback is
                            ' Sal. For example, with Sal 1403, every flag off and a non-zero
                            ' score, this term is the score times Calc_Zarib(1403).
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_TafavotBandYe98_Hokm")), 0, _Var_Row("Score_TafavotBandYe98_Hokm")) * Calc_Zarib(IIf(_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(_Var_Row("Sal")), "1388", _Var_Row("Sal"))), IIf(IIf(IsDBNull(_Var_Row("Score_TafavotBandYe98_Hokm")), 0, _Var_Row("Score_TafavotBandYe98_Hokm")) = 0 And _Form580_Tadil_Or_BandAlef_Calc_By_Score97 = False And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, IIf(CDbl(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)) = 1402, 1401, 1400), IIf(_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1401, IIf(_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1400, IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")))))), 0))
                            ' The remaining scores are all priced at the Sal-year coefficient.
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeSakhtiKar_Hokm")), 0, _Var_Row("Score_FogholadeSakhtiKar_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl_Hokm")), 0, _Var_Row("Score_FogholadeShoghl_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholAdeNeshanhaiDolai_Hokm")), 0, _Var_Row("Score_FogholAdeNeshanhaiDolai_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_KhGang_Hokm")), 0, _Var_Row("Score_KhGang_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeIsarGari_Hokm")), 0, _Var_Row("Score_FogholadeIsarGari_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeTakhassosi_Hokm")), 0, _Var_Row("Score_FogholadeTakhassosi_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeKhas_Hokm")), 0, _Var_Row("Score_FogholadeKhas_Hokm")) * _Zarib)
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeMashaghelKhadamati_Hokm")), 0, _Var_Row("Score_FogholadeMashaghelKhadamati_Hokm")) * _Zarib)
                            ' The two TafavotTatbigh amounts are added unscaled and unrounded.
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat_Hokm")), 0, _Var_Row("TafavotTatbigh_Maghamat_Hokm"))
                            ' A quarter of the Sal-year amount from _Calc_Hadeaghal_Hoghogh always
                            ' joins the total in this mode; with 10,000,000 it adds 2,500,000.
                            _Var_SumOther += CLng(_Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * 25 / 100)
                            ' The guard keeps the two share terms from dividing by a zero base
                            ' made of Shoghl_Hokm, FogholadeModiriat_Hokm, Shaghel_Hokm and
                            ' TafavotTatbigh_Hokm. When that base is zero, both terms are skipped.
                            If IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")) <> 0 Then
                                ' BadiAbohava_Hokm keeps its share of that base, and the share is
                                ' applied to the base rebased to the Sal-year coefficient, with
                                ' TafavotTatbigh_Hokm left unscaled. For example, 200 over a base
                                ' of 1,000 is 20%, so a rebased base of 1,250 contributes 250.
                                _Var_SumOther += CLng((IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")))) * ((IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) * _Zarib + (IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) * _Zarib + (IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) * _Zarib + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))))
                                ' ToseaYafteh_Hokm is carried over by the same share rule.
                                _Var_SumOther += CLng((IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")))) * ((IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) * _Zarib + (IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) * _Zarib + (IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) * _Zarib + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))))
                            End If
                            ' These two amounts are added unscaled.
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90_Hokm")), 0, _Var_Row("TafavotTatbighSal90_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr_Hokm")), 0, _Var_Row("TafavotTatbighKalanshahr_Hokm"))
                            ' This amount is rebased from the start-year coefficient to the
                            ' Sal-year one, like Vige_Hokm.
                            _Var_SumOther += CLng(IIf(IsDBNull(_Var_Row("FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("FogholadeHemayatGhazai_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) * _Zarib)
                            ' The threshold uses the Sal year. When the total reaches the scaled
                            ' threshold, Value is left unassigned on this row.
                            If CLng(_Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * _Var_Frozen) > _Var_SumOther Then
                                _Row_Item("Value") = _Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) - (_Var_SumOther)
                            End If
                        Else
                            ' Outside last-year mode the stored _Hokm amounts are summed as they
                            ' stand. This includes BadiAbohava_Hokm and ToseaYafteh_Hokm, which
                            ' the other mode derives from shares.
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("Vige_Hokm")), 0, _Var_Row("Vige_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("Tadil_Hokm")), 0, _Var_Row("Tadil_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotBandYe98_Hokm")), 0, _Var_Row("TafavotBandYe98_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeSakhtiKar_Hokm")), 0, _Var_Row("FogholadeSakhtiKar_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeShoghl_Hokm")), 0, _Var_Row("FogholadeShoghl_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholAdeNeshanhaiDolai_Hokm")), 0, _Var_Row("FogholAdeNeshanhaiDolai_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("KhGang_Hokm")), 0, _Var_Row("KhGang_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeIsarGari_Hokm")), 0, _Var_Row("FogholadeIsarGari_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeTakhassosi_Hokm")), 0, _Var_Row("FogholadeTakhassosi_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeKhas_Hokm")), 0, _Var_Row("FogholadeKhas_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeMashaghelKhadamati_Hokm")), 0, _Var_Row("FogholadeMashaghelKhadamati_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat_Hokm")), 0, _Var_Row("TafavotTatbigh_Maghamat_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51_Hokm")), 0, _Var_Row("FogholadeIsarGari51_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90_Hokm")), 0, _Var_Row("TafavotTatbighSal90_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr_Hokm")), 0, _Var_Row("TafavotTatbighKalanshahr_Hokm"))
                            _Var_SumOther += IIf(IsDBNull(_Var_Row("FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("FogholadeHemayatGhazai_Hokm"))
                            ' This comparison takes its year from the first four characters of
                            ' Dtstart rather than from Sal.
                            If CLng(_Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), ClsGlobal._Taahol._None, True) * _Var_Frozen) > _Var_SumOther Then
                                _Row_Item("Value") = _Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), ClsGlobal._Taahol._None, True) - (_Var_SumOther)
                            End If
                        End If
                        ' The _Hokm row is added even when no shortfall was found.
                        _Row_Item("Darsad") = 0
                        _Row_Item("Msg") = "حداقل دریافتی " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & " بر حسب مبالغ حکم"
                        _Row_Item("TypeError") = 1
                        _VarValueTable.Rows.Add(_Row_Item)
                        ' A fresh row collects the result from the columns without the _Hokm
                        ' suffix.
                        _Row_Item = _VarValueTable.NewRow
                        _Row_Item("TypeError") = 1
                        ' The same flag steers this second total: in last-year mode the stored
                        ' amounts are summed, otherwise the scores are priced with the start-year
                        ' coefficient.
                        If _Form580_HadeaghlDaryafti_By_Last_Year Then
                            ' These amounts are added as stored, without rescaling.
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("Tadil")), 0, _Var_Row("Tadil"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotBandYe98")), 0, _Var_Row("TafavotBandYe98"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeSakhtiKar")), 0, _Var_Row("FogholadeSakhtiKar"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeShoghl")), 0, _Var_Row("FogholadeShoghl"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholAdeNeshanhaiDolai")), 0, _Var_Row("FogholAdeNeshanhaiDolai"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("KhGang")), 0, _Var_Row("KhGang"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeIsarGari")), 0, _Var_Row("FogholadeIsarGari"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeTakhassosi")), 0, _Var_Row("FogholadeTakhassosi"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeKhas")), 0, _Var_Row("FogholadeKhas"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeMashaghelKhadamati")), 0, _Var_Row("FogholadeMashaghelKhadamati"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat")), 0, _Var_Row("TafavotTatbigh_Maghamat"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51")), 0, _Var_Row("FogholadeIsarGari51"))
                            ' Same zero-base guard as before. The share is still measured against
                            ' the _Hokm base, but here it is applied to the matching unsuffixed
                            ' amounts without rebasing.
                            If IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")) <> 0 Then
                                _Sum_HadeaghalDaryafti += CLng((IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")))) * (IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) + IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))
                                _Sum_HadeaghalDaryafti += CLng((IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")))) * (IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) + IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))
                            End If
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90")), 0, _Var_Row("TafavotTatbighSal90"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr")), 0, _Var_Row("TafavotTatbighKalanshahr"))
                            ' This term reads the _Hokm column and rebases it from the start-year
                            ' coefficient to the Sal-year one.
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("FogholadeHemayatGhazai_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) * _Zarib)
                            ' The threshold uses the Sal-year amount, and there is no Else, so a
                            ' covered total leaves Value unassigned.
                            If CLng(_Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * _Var_Frozen) > _Sum_HadeaghalDaryafti Then
                                _Row_Item("Value") = _Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) - (_Sum_HadeaghalDaryafti)
                            End If
                        Else
                            ' Each score is multiplied by the start-year coefficient and rounded
                            ' by CLng. For example, a score of 3,000 at a coefficient of 2,000
                            ' gives 6,000,000.
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_Shoghl")), 0, _Var_Row("Score_Shoghl")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeModiriat")), 0, _Var_Row("Score_FogholadeModiriat")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_Shaghel")), 0, _Var_Row("Score_Shaghel")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            ' This column is an amount and is added without a coefficient.
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran")))
                            ' With the flag set, Vige is treated as priced at the Sal-year
                            ' coefficient and rebased to the start-year one; otherwise it is taken
                            ' as stored.
                            If _Form580_Vige_Calc_By_LastZaribYear Then
                                _Sum_HadeaghalDaryafti += CLng((IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                            Else
                                _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige"))
                            End If
                            ' The Tadil and TafavotBandYe98 scores use the start year up to 1401.
                            ' Beyond it, 1402 maps to 1401 and every later year maps to 1400, so
                            ' 1403 gives 1400 and 1399 stays 1399.
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_Tadil")), 0, _Var_Row("Score_Tadil")) * (Calc_Zarib(IIf(CDbl(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)) > 1401, IIf(CDbl(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)) = 1402, 1401, 1400), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_TafavotBandYe98")), 0, _Var_Row("Score_TafavotBandYe98")) * (Calc_Zarib(IIf(CDbl(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)) > 1401, IIf(CDbl(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)) = 1402, 1401, 1400), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeSakhtiKar")), 0, _Var_Row("Score_FogholadeSakhtiKar")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl")), 0, _Var_Row("Score_FogholadeShoghl")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholAdeNeshanhaiDolai")), 0, _Var_Row("Score_FogholAdeNeshanhaiDolai")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_KhGang")), 0, _Var_Row("Score_KhGang")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeIsarGari")), 0, _Var_Row("Score_FogholadeIsarGari")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeTakhassosi")), 0, _Var_Row("Score_FogholadeTakhassosi")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeKhas")), 0, _Var_Row("Score_FogholadeKhas")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeMashaghelKhadamati")), 0, _Var_Row("Score_FogholadeMashaghelKhadamati")) * (Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)))
                            ' These two amounts are added unscaled.
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat")), 0, _Var_Row("TafavotTatbigh_Maghamat"))
                            ' Only a quarter of FogholadeIsarGari51 counts, rounded by CLng.
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("FogholadeIsarGari51")), 0, _Var_Row("FogholadeIsarGari51")) * (25 / 100))
                            ' Shares of the _Hokm base again. This time the unsuffixed base is
                            ' rebased from the Sal-year coefficient to the start-year one, with
                            ' each component rounded separately and TafavotTatbigh left unscaled.
                            If IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")) <> 0 Then
                                _Sum_HadeaghalDaryafti += CLng((IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")))) * (CLng((IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) + CLng((IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) + CLng((IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))
                                _Sum_HadeaghalDaryafti += CLng((IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm")))) * (CLng((IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) + CLng((IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) + CLng((IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) / _Zarib) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))
                            End If
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90")), 0, _Var_Row("TafavotTatbighSal90"))
                            _Sum_HadeaghalDaryafti += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr")), 0, _Var_Row("TafavotTatbighKalanshahr"))
                            ' This reads the _Hokm score column and rescales it from the
                            ' start-year coefficient to the Sal-year one.
                            _Sum_HadeaghalDaryafti += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("Score_FogholadeHemayatGhazai_Hokm")) / Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) * _Zarib)
                            ' The full Dtstart value is passed to _Calc_Hadeaghal_Hoghogh here
                            ' rather than the four-character year. Unlike the other branches, a
                            ' covered total writes an explicit 0 into Value.
                            If CLng(_Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) * _Var_Frozen) > _Sum_HadeaghalDaryafti Then
                                _Row_Item("Value") = _Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) - (_Sum_HadeaghalDaryafti)
                            Else
                                _Row_Item("Value") = 0
                            End If
                        End If
                        ' In the main branch the table now holds two rows, the _Hokm row first.
                        _Row_Item("Darsad") = 0
                        _Row_Item("Msg") = "حداقل دریافتی " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & " بر حسب مبالغ فرم 580"
                        _Row_Item("TypeError") = 1
                        _VarValueTable.Rows.Add(_Row_Item)
                    End If
                    ' The view counts result rows whose Value differs from the stored
                    ' HadeaghlDaryafti, read as 0 when null. That number is concatenated straight
                    ' into the filter text.
                    Dim _DataView As New DataView
                    _DataView.Table = _VarValueTable
                    _DataView.RowFilter = "Value<>" & IIf(IsDBNull(_Var_Row("HadeaghlDaryafti")), 0, _Var_Row("HadeaghlDaryafti"))
                    ' When no row differs, a single row is kept and relabelled with the bare year;
                    ' if the table is empty, the placeholder row is added instead.
                    If _DataView.Count = 0 Then
                        If _VarValueTable.Rows.Count <> 0 Then
                            ' The loop bound is fixed when the loop starts, and Delete on a row
                            ' that has only been added removes it at once. Deleting the last row
                            ' Count-1 times therefore leaves only the first row, which is the
                            ' _Hokm row in the main branch. Rows that had already been accepted
                            ' would instead stay in the collection, marked as deleted.
                            For i As Integer = 1 To _VarValueTable.Rows.Count - 1
                                _VarValueTable.Rows(_VarValueTable.Rows.Count - 1).Delete()
                            Next
                            ' The new message drops the suffix that named the source of the total.
                            _VarValueTable.Rows(0)("Msg") = "حداقل دریافتی " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)
                        Else
                            ' Reached after the two types handled at the top, whose table stays
                            ' empty.
                            _Row_Item = _VarValueTable.NewRow
                            _Row_Item("Darsad") = 0
                            _Row_Item("Msg") = "حکم "
                            _Row_Item("Value") = 0
                            _Row_Item("TypeError") = 1
                            _VarValueTable.Rows.Add(_Row_Item)
                        End If
                    ElseIf _DataView.Count = 1 And _VarValueTable.Rows.Count = 1 Then
                        _VarValueTable.Rows(0)("Msg") = "حداقل دریافتی " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)
                    End If
                End If
            Catch ex As Exception
                ' Any exception, such as a missing column or a year that cannot be converted, is
                ' shown with the start year. The rows added so far are still returned.
                MsgBox("خطا در محاسبه حداقل دریافتی " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, "")
            End Try

        Else
            ' Placeholder row with Value 0, used when the start date is not 10 characters long.
            _Row_Item = _VarValueTable.NewRow
            _Row_Item("Darsad") = 0
            _Row_Item("Msg") = "حکم "
            _Row_Item("Value") = 0
            _Row_Item("TypeError") = 1
            _VarValueTable.Rows.Add(_Row_Item)
        End If
        ' On a normal run through the Try block, the caller receives at least one row.
        Return _VarValueTable
    End Function


End Class
