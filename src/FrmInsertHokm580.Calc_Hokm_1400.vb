' Computes one reduction amount under the 1400 rules for a single form-580 decree row and returns
' it in a ValueTable row with Value, Darsad, Msg and TypeError. The caller's row is checked in
' order: decree type, occupation, start year, then flags set outside the function. In the
' software-calculated case, the decrees under the same header are loaded, the latest 1399 decree
' is taken, and this decree's pay items are compared against it. The result is then checked
' against the amount already stored on the row, and Darsad is filled as Value divided by Zarib.
' Any exception shows a message box and returns whatever the table holds at that point.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns a table that normally holds one row; with the five exempt decree types it may still
    ''' hold none if an error occurs after the caller's stored amount is zeroed.
    ''' </summary>
    Public Shared Function _Calc_Hokm_1400(Optional ByVal _Var_Row As DataRow = Nothing) As DataTable

        Dim MytableType As New ValueTable()
        Dim _Row As DataRow
        ' Only the software-calculation branch fills and adds this first row; every other branch
        ' replaces it with a fresh NewRow before filling it.
        _Row = MytableType.NewRow()
        Try
            Dim Soal As DataView
            Dim _Calc_Hokm_ToMount As Double
            Dim _Calc_Enteghali As Double
            Dim InfoTbD580 As ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable
            Dim Infohokm As ClsHokm.InfoTable

            Dim Zarib As Integer
            Dim _ListTypeError As List(Of String)
            Dim _Type_Hokm_Bazneshastehi_580 As _TypeHokm_Bazneshastehi580
            ' A missing row skips all work and yields a single row with the short message and
            ' Value 0.
            If Not IsNothing(_Var_Row) Then
                ' Dtstart must be exactly 10 characters, as in "1400/03/15", because later
                ' Substring(5, 2) and Substring(8, 2) rely on that layout. A DBNull date becomes
                ' "1388/01/01", which passes this test but fails the year test and gives Value 0.
                If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Length = 10 Then
                    Soal = New DataView
                    _ListTypeError = New List(Of String)
                    ' Zarib is used only at the end, as the divisor for Darsad; a DBNull Sal is
                    ' passed as "0".
                    Zarib = Calc_Zarib(CStr(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal"))), 0)
                    _Type_Hokm_Bazneshastehi_580 = IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type"))
                    ' For these five decree types no result row is added and the caller's stored
                    ' amount is set to 0, so this function modifies _Var_Row. The check after the
                    ' branches then finds an empty table and adds a short-message row with Value
                    ' 0.
                    If _Type_Hokm_Bazneshastehi_580 = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No Or _Type_Hokm_Bazneshastehi_580 = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Or _Type_Hokm_Bazneshastehi_580 = _TypeHokm_Bazneshastehi580._AzKarOftadegi Or
                        _Type_Hokm_Bazneshastehi_580 = _TypeHokm_Bazneshastehi580._Ghebat Or _Type_Hokm_Bazneshastehi_580 = _TypeHokm_Bazneshastehi580._AmadehBekhedmat Then
                        _Var_Row("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") = 0
                    ElseIf IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) = 0 Then
                        _Row = MytableType.NewRow()
                        _Row("TypeError") = 1
                        _Row("Darsad") = 0
                        _Row("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 فرم 580"
                        _Row("Value") = 0
                        _Row("TypeError") = 1
                        MytableType.Rows.Add(_Row)

                    Else

                        ' Only a start year of 1400 is calculated. The four-character string is
                        ' compared with the number 1400 through VB conversion, and any other year
                        ' falls to the final Else branch with Value 0.
                        If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).Substring(0, 4) = 1400 Then




                            ' This condition and the two ElseIf conditions below cover every
                            ' combination of the two flags, so exactly one row is added in this
                            ' year branch.
                            If _Form580_Hokm_1400_Exist_In_Form = True And _Form580_Hokm_1400_Calc_By_Software = True Then

                                ' Both sources are queried by the row's ID_TbH580 with header
                                ' selection, so Soal holds the decrees of the same header;
                                ' _InputDataTwo only decides which access class and view supply
                                ' them.
                                If _InputDataTwo = InputDataTwo._ByCodepardakht Then
                                    InfoTbD580 = New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                                    InfoTbD580._ID_TbH580 = IIf(IsDBNull(_Var_Row("ID_TbH580")), 0, _Var_Row("ID_TbH580"))
                                    InfoTbD580._selected_TbHeaderHokm580 = _Selection._By_Header

                                    InfoTbD580._Selection_TbHeaderHokm580 = ClsTbDetailHokm580_MatchBy_ClsHokmView.Selection.LastHokm_Nserial
                                    Soal.Table = (New ClsTbDetailHokm580Access())._Search_ClsTbDetailHokm580Veiw(InfoTbD580)
                                Else
                                    Infohokm = New ClsHokm.InfoTable()
                                    Infohokm._ID_TbH580 = IIf(IsDBNull(_Var_Row("ID_TbH580")), 0, _Var_Row("ID_TbH580"))
                                    Infohokm._selected = _Selection._By_Header
                                    Soal.Table = (New ClsHokmAccess())._Search(Infohokm, Nothing, _TypeDataBase.None, "")

                                End If

                                ' Keeps only decrees whose Dtstart begins with 1399 and whose Show
                                ' exceeds 1000; the block below falls back to Show = 992 when none
                                ' match.
                                Soal.RowFilter = "Dtstart Like '1399*' and Show > 1000 "

                                ' Every previous-year item below is read from Soal(Soal.Count -
                                ' 1), which under this ascending sort is the row with the
                                ' largest Dtstart.
                                Soal.Sort = "Dtstart Asc "
                                ' _Calc_Hokm_ToMount and _Calc_Enteghali collect this decree's
                                ' items, while _Calc_Hokm_168 and _Calc_Hokm_33 collect the
                                ' matching items of the latest 1399 decree. Which bucket an item
                                ' lands in decides whether it counts in the share applied to
                                ' Value.
                                Dim _Calc_Hokm_168 As Double = 0
                                Dim _Calc_Hokm_33 As Double = 0
                                _Calc_Hokm_ToMount = 0
                                _Calc_Enteghali = 0
                                If Soal.Count = 0 Then


                                    Soal.RowFilter = "Dtstart Like '1399*' and Show=992 "

                                End If
                                ' Without a 1399 decree, or with a zero Shoghl_Hokm, no sums are
                                ' made and Value is never assigned, yet the row is still added
                                ' after this block.
                                If Soal.Count <> 0 And IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) <> 0 Then
                                    _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm"))
                                    _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm"))
                                    _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel"))
                                    _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("Shoghl_Hokm")), 0, Soal(Soal.Count - 1)("Shoghl_Hokm"))
                                    _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholadeModiriat_Hokm")), 0, Soal(Soal.Count - 1)("FogholadeModiriat_Hokm"))

                                    _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("Shaghel_Hokm")), 0, Soal(Soal.Count - 1)("Shaghel_Hokm"))
                                    ' When calculation by fixed pay is set, only the occupation,
                                    ' management and Shaghel items above count toward the
                                    ' comparison.
                                    If Not _Form580_Hokm_1400_Calc_By_Sabet_Hoghogh Then


                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("MabeoTefavoteT2BandZM87Isaragran")), 0, Soal(Soal.Count - 1)("MabeoTefavoteT2BandZM87Isaragran"))

                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("Vige_Hokm")), 0, _Var_Row("Vige_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("Vige_Hokm")), 0, Soal(Soal.Count - 1)("Vige_Hokm"))


                                        ' Scores are turned into money at different rates per
                                        ' year: 3048 for this decree and 2438 for the 1399 one,
                                        ' each rounded by CLng. For example, a score of 10 adds
                                        ' 30,480 here and 24,380 to the previous total.
                                        _Calc_Hokm_ToMount += CLng(IIf(IsDBNull(_Var_Row("Score_Tadil_Hokm")), 0, _Var_Row("Score_Tadil_Hokm")) * 3048)
                                        _Calc_Hokm_168 += CLng(IIf(IsDBNull(Soal(Soal.Count - 1)("Score_Tadil_Hokm")), 0, Soal(Soal.Count - 1)("Score_Tadil_Hokm")) * 2438)


                                        _Calc_Hokm_ToMount += CLng(IIf(IsDBNull(_Var_Row("Score_TafavotBandYe98_Hokm")), 0, _Var_Row("Score_TafavotBandYe98_Hokm")) * 3048)
                                        _Calc_Hokm_168 += CLng(IIf(IsDBNull(Soal(Soal.Count - 1)("Score_TafavotBandYe98_Hokm")), 0, Soal(Soal.Count - 1)("Score_TafavotBandYe98_Hokm")) * 2438)

                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("FogholadeSakhtiKar_Hokm")), 0, _Var_Row("FogholadeSakhtiKar_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholadeSakhtiKar_Hokm")), 0, Soal(Soal.Count - 1)("FogholadeSakhtiKar_Hokm"))

                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("FogholadeShoghl_Hokm")), 0, _Var_Row("FogholadeShoghl_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholadeShoghl_Hokm")), 0, Soal(Soal.Count - 1)("FogholadeShoghl_Hokm"))

                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("FogholAdeNeshanhaiDolai_Hokm")), 0, _Var_Row("FogholAdeNeshanhaiDolai_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholAdeNeshanhaiDolai_Hokm")), 0, Soal(Soal.Count - 1)("FogholAdeNeshanhaiDolai_Hokm"))

                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("KhGang_Hokm")), 0, _Var_Row("KhGang_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("KhGang_Hokm")), 0, Soal(Soal.Count - 1)("KhGang_Hokm"))

                                        _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("FogholadeIsarGari_Hokm")), 0, _Var_Row("FogholadeIsarGari_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholadeIsarGari_Hokm")), 0, Soal(Soal.Count - 1)("FogholadeIsarGari_Hokm"))

                                        ' With the delete flag set, item 51 leaves the main
                                        ' totals: this year's amount goes into _Calc_Enteghali,
                                        ' which shrinks the share, and last year's into
                                        ' _Calc_Hokm_33. Both are still part of the increase.
                                        If _Form580_FogholadeIsargari51_Delete = True Then
                                            _Calc_Enteghali += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51_Hokm")), 0, _Var_Row("FogholadeIsarGari51_Hokm"))
                                            _Calc_Hokm_33 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholadeIsarGari51_Hokm")), 0, Soal(Soal.Count - 1)("FogholadeIsarGari51_Hokm"))
                                        Else
                                            _Calc_Hokm_ToMount += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51_Hokm")), 0, _Var_Row("FogholadeIsarGari51_Hokm"))
                                            _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("FogholadeIsarGari51_Hokm")), 0, Soal(Soal.Count - 1)("FogholadeIsarGari51_Hokm"))


                                        End If

                                        ' These four items go into _Calc_Enteghali for this year
                                        ' but into _Calc_Hokm_168 for 1399. They therefore count
                                        ' in the increase but are left out of the numerator of the
                                        ' share.
                                        _Calc_Enteghali += IIf(IsDBNull(_Var_Row("Aelemandi_Hokm")), 0, _Var_Row("Aelemandi_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("Aelemandi_Hokm")), 0, Soal(Soal.Count - 1)("Aelemandi_Hokm"))

                                        _Calc_Enteghali += IIf(IsDBNull(_Var_Row("Olad_Hokm")), 0, _Var_Row("Olad_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("Olad_Hokm")), 0, Soal(Soal.Count - 1)("Olad_Hokm"))

                                        _Calc_Enteghali += IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("BadiAbohava_Hokm")), 0, Soal(Soal.Count - 1)("BadiAbohava_Hokm"))


                                        _Calc_Enteghali += IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm"))
                                        _Calc_Hokm_168 += IIf(IsDBNull(Soal(Soal.Count - 1)("ToseaYafteh_Hokm")), 0, Soal(Soal.Count - 1)("ToseaYafteh_Hokm"))

                                    End If

                                    ' Converts Dtstart into a yyyymmdd number and keeps it as a
                                    ' string; "1400/03/15" gives 1400*10000 + 3*100 + 15 =
                                    ' 14000315.
                                    Dim _CODEDARAMAD As String = IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Substring(0, 4) * 10000 +
                                                                 IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Substring(5, 2) * 100 +
                                                                 IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Substring(8, 2)

                                    ' Rebuilds the same yyyymmdd code from Dtstart and compares it
                                    ' with _CODEDARAMAD. When it is not larger, the increase
                                    ' formula runs; otherwise the stored amount of the latest 1399
                                    ' decree is copied, if it is not DBNull.
                                    If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Substring(0, 4) * 10000 +
                                       IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Substring(5, 2) * 100 +
                                       IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString().Substring(8, 2) <= _CODEDARAMAD Then

                                        ' Only an increase above 25,000,000 yields an amount. For
                                        ' example, ToMount 60,000,000, Enteghali 20,000,000, 168
                                        ' at 40,000,000 and 33 at 0 give an increase of
                                        ' 40,000,000. The excess is 15,000,000, the share is
                                        ' 60/80, and Value = 11,250,000.
                                        If _Calc_Hokm_ToMount + _Calc_Enteghali - _Calc_Hokm_168 - _Calc_Hokm_33 > 25000000 Then
                                            ' The excess is cast to Long before it is multiplied
                                            ' by the share ToMount/(ToMount+Enteghali). Math.Abs
                                            ' and the outer Long conversion then give a whole,
                                            ' non-negative amount.
                                            _Row("Value") = CType(Math.Abs(CType(_Calc_Hokm_ToMount + _Calc_Enteghali - _Calc_Hokm_168 - _Calc_Hokm_33 - 25000000, Long) * (_Calc_Hokm_ToMount / (_Calc_Hokm_ToMount + _Calc_Enteghali))), Long)


                                        Else
                                            _Row("Value") = 0
                                        End If
                                    ElseIf Not IsDBNull(Soal(Soal.Count - 1)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")) Then
                                        _Row("Value") = Soal(Soal.Count - 1)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
                                    End If
                                End If
                                ' These fields are set on the row created at the start, which is
                                ' added even when Value was never assigned.
                                _Row("Darsad") = 0
                                _Row("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 حکم"
                                _Row("TypeError") = 1
                                MytableType.Rows.Add(_Row)
                            ElseIf _Form580_Hokm_1400_Exist_In_Form = True And _Form580_Hokm_1400_Calc_By_Software = False Then
                                _Row = MytableType.NewRow()
                                _Row("TypeError") = 1
                                _Row("Darsad") = 0
                                _Row("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 حکم"
                                ' When the software is not to calculate, the amount already stored
                                ' on the row is echoed unchanged, including a DBNull.
                                _Row("Value") = _Var_Row("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
                                _Row("TypeError") = 1
                                MytableType.Rows.Add(_Row)
                            ElseIf _Form580_Hokm_1400_Exist_In_Form = False Then
                                _Row = MytableType.NewRow()
                                _Row("TypeError") = 1
                                _Row("Darsad") = 0
                                _Row("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 حکم"
                                _Row("Value") = 0
                                _Row("TypeError") = 1
                                MytableType.Rows.Add(_Row)
                            End If
                        Else
                            _Row = MytableType.NewRow()

                            _Row("Darsad") = 0
                            _Row("TypeError") = 1
                            _Row("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 حکم"
                            _Row("Value") = 0
                            _Row("TypeError") = 1
                            MytableType.Rows.Add(_Row)

                        End If


                    End If

                    ' Soal is reused as a view over the result table. The filter keeps rows whose
                    ' Value differs from the row's stored amount, with DBNull treated as 0.
                    Soal.Table = MytableType
                    Soal.RowFilter = "Value<>" & CStr(IIf(IsDBNull(_Var_Row("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")), 0, _Var_Row("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")))
                    ' An empty view means the result matches the stored amount. The loop bound is
                    ' fixed at its start, and each Delete of a newly added row removes it, so only
                    ' row 0 remains; since each branch adds at most one row, the loop normally
                    ' does nothing.
                    If Soal.Count = 0 Then

                        If MytableType.Rows.Count <> 0 Then

                            For i = 1 To MytableType.Rows.Count - 1
                                MytableType.Rows(MytableType.Rows.Count - 1).Delete()
                            Next
                            ' Darsad is Value divided by Zarib; for example, a Value of 11,250,000
                            ' with Zarib 12 gives 937,500.
                            MytableType.Rows(0)("Darsad") = CDbl(MytableType.Rows(0)("Value") / Zarib)
                            MytableType.Rows(0)("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 "

                        Else
                            ' An empty table arises after the exempt-type branch, so a
                            ' short-message row with Value 0 is supplied.
                            _Row = MytableType.NewRow()
                            _Row("TypeError") = 1
                            _Row("Darsad") = 0
                            _Row("Msg") = "حکم "
                            _Row("Value") = 0
                            _Row("TypeError") = 1
                            MytableType.Rows.Add(_Row)

                        End If

                    Else
                        ' When the result differs from the stored amount, Darsad and Msg are
                        ' filled only in the usual single-row case; Value is left as calculated.
                        If Soal.Count = 1 And MytableType.Rows.Count = 1 Then
                            MytableType.Rows(0)("Darsad") = CDbl(MytableType.Rows(0)("Value") / Zarib)
                            MytableType.Rows(0)("Msg") = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 "
                        End If
                    End If
                Else
                    ' A Dtstart of any length other than 10 yields the short-message row with
                    ' Value 0.
                    _Row = MytableType.NewRow()
                    _Row("TypeError") = 1

                    _Row("Darsad") = 0
                    _Row("Msg") = "حکم "
                    _Row("Value") = 0
                    _Row("TypeError") = 1
                    MytableType.Rows.Add(_Row)

                End If
            Else
                _Row = MytableType.NewRow()
                _Row("TypeError") = 1

                _Row("Darsad") = 0
                _Row("Msg") = "حکم "
                _Row("Value") = 0
                _Row("TypeError") = 1
                MytableType.Rows.Add(_Row)
            End If
        Catch ex As Exception
            ' The exception is only shown and not rethrown, so the caller receives the table as
            ' built so far, which may be empty or hold a row without Darsad.
            MsgBox("خطا در محاسبه کاهش جز (1) بند الف تبصره 12 ق ب 1400 " & vbNewLine & ex.Message)
        End Try
        Return MytableType
    End Function


End Class
