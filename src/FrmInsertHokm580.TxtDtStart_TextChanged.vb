' When a full, valid start date is typed while the form is inserting and not yet filled, the last
' decree for the current serial and selection is fetched through one of two searches chosen by
' ClsGlobal._InputDataTwo, and the first row of the result seeds the form. Classification columns
' are copied as stored. Money items are turned back into scores, dividing the base side by
' NumDefaultZarib and the _Hokm side by a per-point amount tadilHM, with a 1.5 uplift when the
' typed date reaches 13981201 and the previous decree starts earlier. Aelemandi, Olad,
' BadiAbohava, ToseaYafteh, Tadil, TafavotBandYe98 and Vige are then re-priced for the typed year
' from those scores and from ClsGlobal coefficients. _Fill_Item becomes True once a row with a Sal
' is loaded, so later text changes do not refill, and _Calc_Item stays False while fields are
' written and becomes True afterwards. An empty result runs _Calc_All instead, and a failed entry
' test locks the Shoghl and Tadil inputs.
Partial Public Class FrmInsertHokm580

    Private Sub TxtDtStart_TextChanged(sender As Object, e As System.EventArgs) Handles TxtDtStart.TextChanged
        ' The length of 10 matches the yyyy/mm/dd shape that later Substring(0,4), (5,2) and (8,2)
        ' calls depend on, so shorter text can never reach them. Because And does not
        ' short-circuit, Validate_Date is still called on every change, even when the text is
        ' incomplete.
        If TxtDtStart.Text.Length = 10 And Validate_Date(TxtDtStart) = ClsGlobal.ValidationResult.Valid And _Form_State = ClsGlobal._state._insert And _Fill_Item = False Then
            Dim dt As ClsHokm
            Dim dv As New DataView
            _ManageItemByDate(TxtDtStart)
            ' The year's maxima hold from here, also on a first decree, which finds none before it.
            _Intialize_Maximum()
            ' Both searches pass the same serial, selection and typed start date. The payment-code
            ' path asks the detail view for LastHokm, and the other path asks the decree search
            ' for LastHokm_Find_By_Exist_Fi. Either result ends up in dt, which then serves as the
            ' DataView's table.
            If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                Dim info As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable
                info._ID_TbH580 = _Serial_TbH580
                info._selected_TbHeaderHokm580 = _Selected
                info._Selection_TbHeaderHokm580 = ClsTbDetailHokm580_MatchBy_ClsHokmView.Selection.LastHokm
                info._DtStart_TbHeaderHokm580 = TxtDtStart.Text
                Dim acsses As New ClsTbDetailHokm580Access
                dt = acsses._Search_ClsTbDetailHokm580Veiw(info)
            Else
                Dim info As New ClsHokm.InfoTable
                info._ID_TbH580 = _Serial_TbH580
                info._selected = _Selected
                info._Selection = ClsHokm.Selection.LastHokm_Find_By_Exist_Fi
                info._DtStart = TxtDtStart.Text
                Dim acsses As New ClsHokmAccess
                dt = acsses._Search(info, Nothing, ClsGlobal._TypeDataBase.None, "")
            End If
            dv.Table = dt
            ' Rows with Show above 1000 are preferred. If none exist, the filter is cleared so
            ' that every returned row counts. For example, rows with Show 5 and 1200 leave only
            ' the 1200 row, while rows with Show 5 and 7 leave both. From here on, only dv(0) is
            ' read.
            dv.RowFilter = "Show>1000"
            If dv.Count = 0 Then dv.RowFilter = String.Empty
            ' The info declared in the two search branches is out of scope at this point, so info
            ' refers to the form-level member, and the assignments to info below land there. An
            ' empty view skips the fill and runs _Calc_All.
            If dv.Count <> 0 And (_Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000) Then
                ' A row whose Sal is null changes nothing on the form, and _Calc_All does not run
                ' either, because that Else belongs to the row-count test.
                If Not IsDBNull(dv(0)("Sal")) Then
                    cmbTypeHokm.Enabled = True
                    ' Once _Fill_Item is True, the entry test fails on later edits, so the fill
                    ' happens once. _Calc_Item stays False until the end of the fill.
                    _Fill_Item = True
                    _Calc_Item = False
                    Dim DtStartM_Now_For_compare, MaxScore_Hokm_DtStart As Long
                    Dim tadilHM As Double = 0
                    ' The row's maxima and last values overwrite the ones set by the
                    ' _Intialize_Maximum call above. A null column leaves the earlier value in
                    ' place.
                    If Not IsDBNull(dv(0)("Max_Score_TafavotBandYe98_Hokm")) Then _Max_Score_TafavotBandYe98_Hokm = dv(0)("Max_Score_TafavotBandYe98_Hokm")
                    If Not IsDBNull(dv(0)("Max_Score_Tadil_Hokm")) Then _Max_Score_Tadil_Hokm = dv(0)("Max_Score_Tadil_Hokm")
                    If Not IsDBNull(dv(0)("Last_TafavotBandYe98_Hokm")) Then _Last_TafavotBandYe98_Hokm = dv(0)("Last_TafavotBandYe98_Hokm")
                    If Not IsDBNull(dv(0)("Last_Tadil_Hokm")) Then _Last_Tadil_Hokm = dv(0)("Last_Tadil_Hokm")
                    ' DarsadZarib has to be loaded here, because tadilHM is computed below from
                    ' NumDarsadZarib.Value. A null keeps whatever percent the control already
                    ' shows. The classification columns that follow are likewise copied only when
                    ' they are non-null.
                    If Not IsDBNull(dv(0)("DarsadZarib")) Then NumDarsadZarib.Value = dv(0)("DarsadZarib")
                    If Not IsDBNull(dv(0)("Type")) Then cmbTypeHokm.SelectedValue = CStr(dv(0)("Type"))
                    If Not IsDBNull(dv(0)("Course")) Then CmbCourse.SelectedValue = CStr(dv(0)("Course"))
                    If Not IsDBNull(dv(0)("Course_Hokm")) Then CmbCourse_Hokm.SelectedValue = CStr(dv(0)("Course_Hokm"))
                    If Not IsDBNull(dv(0)("RotbeShoghli")) Then CmbRotbe.SelectedValue = CStr(dv(0)("RotbeShoghli"))
                    If Not IsDBNull(dv(0)("Rotbe_Hokm")) Then CmbRotbe_Hokm.SelectedValue = CStr(dv(0)("Rotbe_Hokm"))
                    If Not IsDBNull(dv(0)("GradeRotbe")) Then NumGeradeRotbe.Value = dv(0)("GradeRotbe")
                    If Not IsDBNull(dv(0)("GradeRotbe_Hokm")) Then NumGeradeRotbe_Hokm.Value = dv(0)("GradeRotbe_Hokm")
                    If Not IsDBNull(dv(0)("ID_TbPost")) Then CmbCodePost.SelectedValue = dv(0)("ID_TbPost")
                    If Not IsDBNull(dv(0)("CodePost_Calrorio")) Then cmbCodePostCalrorio.SelectedValue = dv(0)("CodePost_Calrorio")
                    If Not IsDBNull(dv(0)("Post")) Then CmbNamePost.Text = dv(0)("Post")
                    If Not IsDBNull(dv(0)("Tabaghe")) Then NumTabaghe.Value = CLng(dv(0)("Tabaghe"))
                    If Not IsDBNull(dv(0)("Tabaghe_Hokm")) Then NumTabaghe_Hokm.Value = CLng(dv(0)("Tabaghe_Hokm"))
                    If Not IsDBNull(dv(0)("Raste")) Then CmbRaste.SelectedValue = CStr(dv(0)("Raste"))
                    If Not IsDBNull(dv(0)("Raste_Hokm")) Then CmbRaste_Hokm.SelectedValue = CStr(dv(0)("Raste_Hokm"))
                    If Not IsDBNull(dv(0)("Post_Maghamat")) Then CmbPost_Maghamat.SelectedValue = CStr(dv(0)("Post_Maghamat"))
                    If Not IsDBNull(dv(0)("Post_Maghamat_Hokm")) Then CmbPost_Maghamat_Hokm.SelectedValue = CStr(dv(0)("Post_Maghamat_Hokm"))
                    ' The rank-type combos follow a three-way rule. A null selects the "0" item, a
                    ' non-numeric value such as text clears the selection to -1, and a number
                    ' selects its own value.
                    If IsDBNull(dv(0)("RotbeHerfei")) Then
                        CmbRotbeHerfei.SelectedValue = "0"
                    ElseIf Not IsNumeric(dv(0)("RotbeHerfei")) Then
                        CmbRotbeHerfei.SelectedIndex = -1
                    Else
                        CmbRotbeHerfei.SelectedValue = CStr(dv(0)("RotbeHerfei"))
                    End If
                    If IsDBNull(dv(0)("RotbeHerfei_Hokm")) Then
                        CmbRotbeHerfei_Hokm.SelectedValue = "0"
                    ElseIf Not IsNumeric(dv(0)("RotbeHerfei_Hokm")) Then
                        CmbRotbeHerfei_Hokm.SelectedIndex = -1
                    Else
                        CmbRotbeHerfei_Hokm.SelectedValue = CStr(dv(0)("RotbeHerfei_Hokm"))
                    End If
                    If IsDBNull(dv(0)("Rank")) Then
                        CmbRank.SelectedValue = "0"
                    ElseIf Not IsNumeric(dv(0)("Rank")) Then
                        CmbRank.SelectedIndex = -1
                    Else
                        CmbRank.SelectedValue = CStr(dv(0)("Rank"))
                    End If
                    If IsDBNull(dv(0)("Rank_Hokm")) Then
                        CmbRank_Hokm.SelectedValue = "0"
                    ElseIf Not IsNumeric(dv(0)("Rank_Hokm")) Then
                        CmbRank_Hokm.SelectedIndex = -1
                    Else
                        CmbRank_Hokm.SelectedValue = CStr(dv(0)("Rank_Hokm"))
                    End If
                    ' The GradeRotbe pair is written again here with a stricter rule than the
                    ' plain copy above. A null or non-numeric value now resets the control to 0
                    ' instead of leaving its old value.
                    If IsDBNull(dv(0)("GradeRotbe")) Then
                        NumGeradeRotbe.Value = 0
                    ElseIf Not IsNumeric(dv(0)("GradeRotbe")) Then
                        NumGeradeRotbe.Value = 0
                    Else
                        NumGeradeRotbe.Value = dv(0)("GradeRotbe")
                    End If
                    If IsDBNull(dv(0)("GradeRotbe_Hokm")) Then
                        NumGeradeRotbe_Hokm.Value = 0
                    ElseIf Not IsNumeric(dv(0)("GradeRotbe_Hokm")) Then
                        NumGeradeRotbe_Hokm.Value = 0
                    Else
                        NumGeradeRotbe_Hokm.Value = dv(0)("GradeRotbe_Hokm")
                    End If
                    ' emtiaz_ghbl collects the base-side scores and emtiaz_hokm the _Hokm-side
                    ' scores, each added after its uplift. Both totals later form the base used
                    ' for Vige.
                    Dim emtiaz_ghbl, emtiaz_hokm As Double
                    Dim k As Long
                    Dim Zarib_TadilM As Double = 0
                    Dim Malik_Emtiaz_Aelemandi, emtiaz_ghbl_Aelemandi, Malik_Emtiaz_Olad, emtiaz_ghbl_olad As Double
                    ' The previous decree's year is the first four characters of Dtstart, compared
                    ' with 1397 through late-bound conversion. For 1397 the fallback per-point
                    ' amount is the fixed 1797, and for other years it comes from Calc_Zarib for
                    ' that year.
                    If dv(0)("Dtstart").ToString.Substring(0, 4) = 1397 Then
                        If IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) * 1797 > IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) Then
                            If Math.Ceiling(IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) * IIf(IsDBNull(dv(0)("Score")), 0, dv(0)("Score"))) * 2 = IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) * 2 Then
                                Zarib_TadilM = 0.5
                            Else
                                If Math.Ceiling(IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) * CDbl(IIf(IsDBNull(dv(0)("Score")), 0, dv(0)("Score")) / 0.75)) = CLng(IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) / 0.75) Then
                                    Zarib_TadilM = 0.75
                                End If
                            End If
                            If Zarib_TadilM = 0 Then Zarib_TadilM = 1
                        ElseIf IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) = 0 Then
                            Zarib_TadilM = 1
                        Else
                            Zarib_TadilM = IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) / IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 1, dv(0)("Score_Shoghl_Hokm"))
                            Zarib_TadilM = Zarib_TadilM / IIf(IsDBNull(dv(0)("Score")), 1, dv(0)("Score"))
                        End If
                        If IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) <> 0 And IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) <> 0 Then
                            ' tadilHM is the previous decree's amount per Shoghl point, scaled by
                            ' the DarsadZarib percent and rounded to a whole number by CLng, e.g.
                            ' 3,000,000 / 1000 at 100 percent gives 3000.
                            tadilHM = CLng(dv(0)("Shoghl_Hokm") / dv(0)("Score_Shoghl_Hokm") * NumDarsadZarib.Value * 0.01)
                        Else
                            ' With no Shoghl score or no Shoghl amount on the previous decree (an
                            ' unpaid one keeps its score), the fixed 1797 is used as the per-point
                            ' amount for 1397 decrees.
                            tadilHM = 1797
                        End If
                    Else
                        If IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(dv(0)("Dtstart")), "1388", dv(0)("Dtstart")).ToString.Substring(0, 4), 0) > IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) Then
                            If Math.Ceiling(IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) * IIf(IsDBNull(dv(0)("Score")), 0, dv(0)("Score"))) * 2 = IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) * 2 Then
                                Zarib_TadilM = 0.5
                            Else
                                If Math.Ceiling(IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) * CDbl(IIf(IsDBNull(dv(0)("Score")), 0, dv(0)("Score")) / 0.75)) = CLng(IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) / 0.75) Then
                                    Zarib_TadilM = 0.75
                                End If
                            End If
                            If Zarib_TadilM = 0 Then Zarib_TadilM = 1
                        ElseIf IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) = 0 Then
                            Zarib_TadilM = 1
                        Else
                            Zarib_TadilM = IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) / IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 1, dv(0)("Score_Shoghl_Hokm"))
                            Zarib_TadilM = Zarib_TadilM / IIf(IsDBNull(dv(0)("Score")), 1, dv(0)("Score"))
                        End If
                        ' This follows the same per-point rule as the 1397 branch, except that
                        ' without a Shoghl amount or score the fallback is Calc_Zarib for the
                        ' previous decree's year. For example, 2,400,000 over 800 points at 110
                        ' percent gives 3300.
                        If IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) <> 0 And IIf(IsDBNull(dv(0)("Score_Shoghl_Hokm")), 0, dv(0)("Score_Shoghl_Hokm")) <> 0 Then
                            tadilHM = CLng(dv(0)("Shoghl_Hokm") / dv(0)("Score_Shoghl_Hokm") * NumDarsadZarib.Value * 0.01)
                        Else
                            tadilHM = ClsGlobal.Calc_Zarib(dv(0)("Dtstart").ToString.Substring(0, 4), 0)
                        End If
                    End If
                    ' The per-point amount is kept on the form-level info object as its _Score.
                    info._Score = tadilHM
                    emtiaz_ghbl = 0
                    emtiaz_hokm = 0
                    _Calc_Item = True
                    _Calc_Item = False
                    _Intialize_Maximum()

                    ' Both dates become yyyymmdd numbers so they can be compared as plain
                    ' integers. For example, 1398/11/15 gives 1398×10000 + 11×100 + 15 = 13981115.
                    ' A null Dtstart counts as 1388/01/01, which is 13880101.
                    MaxScore_Hokm_DtStart = IIf(IsDBNull(dv(0)("Dtstart")), "1388/01/01", dv(0)("Dtstart")).ToString.Substring(0, 4) * 10000
                    MaxScore_Hokm_DtStart = MaxScore_Hokm_DtStart + (IIf(IsDBNull(dv(0)("Dtstart")), "1388/01/01", dv(0)("Dtstart")).ToString.Substring(5, 2) * 100)
                    MaxScore_Hokm_DtStart = MaxScore_Hokm_DtStart + (IIf(IsDBNull(dv(0)("Dtstart")), "1388/01/01", dv(0)("Dtstart")).ToString.Substring(8, 2))
                    ' The typed date was checked to have length 10, so all three substrings exist.
                    ' Their text is converted to numbers implicitly.
                    DtStartM_Now_For_compare = TxtDtStart.Text.Substring(0, 4) * 10000
                    DtStartM_Now_For_compare = DtStartM_Now_For_compare + (TxtDtStart.Text.Substring(5, 2) * 100)
                    DtStartM_Now_For_compare = DtStartM_Now_For_compare + (TxtDtStart.Text.Substring(8, 2))

                    ' Every score item below follows this pattern. A nonzero stored score is taken
                    ' as it is; otherwise it is derived from the amount. When both columns are
                    ' null, the control keeps its previous value. Base-side scores divide by
                    ' NumDefaultZarib, while _Hokm-side scores divide by tadilHM.
                    If Not IsDBNull(dv(0)("Score_Shoghl")) AndAlso dv(0)("Score_Shoghl") <> 0 Then
                        NumEmtiazShoghl.Value = dv(0)("Score_Shoghl")
                    ElseIf Not IsDBNull(dv(0)("Shoghl")) Then
                        ' Without a stored score (a received decree keeps 0), the score comes from
                        ' the stored amount divided by the current default
                        ' coefficient, rounded to 3 decimals, e.g. 5,000,000 / 2500 gives 2000.
                        NumEmtiazShoghl.Value = Math.Round(dv(0)("Shoghl") / NumDefaultZarib.Value, 3)
                    End If

                    ' The uplift applies only when the typed date reaches 13981201 and the
                    ' previous decree started before it. For example, a previous 13980601 and a
                    ' typed 13990101 turn a score of 2000 into 3000. It scales whatever the
                    ' control holds, even when both columns were null.
                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazShoghl.Value *= 1.5
                    ' The score is added only after the uplift, so the total carries the scaled
                    ' value.
                    emtiaz_ghbl += NumEmtiazShoghl.Value

                    If Not IsDBNull(dv(0)("Score_Shoghl_Hokm")) AndAlso dv(0)("Score_Shoghl_Hokm") <> 0 Then
                        NumEmtiazShoghl_Hokm.Value = dv(0)("Score_Shoghl_Hokm")
                    ElseIf Not IsDBNull(dv(0)("Shoghl_Hokm")) Then
                        ' A _Hokm amount with no stored score is converted with tadilHM rather
                        ' than the default coefficient. For example, 3,000,000 / 3000 gives 1000.
                        NumEmtiazShoghl_Hokm.Value = Math.Round(dv(0)("Shoghl_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazShoghl_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazShoghl_Hokm.Value

                    ' The Shaghel, FogholadeSakhtiKar, FogholadeShoghl, FogholAdeNeshanhaiDolai,
                    ' FogholadeIsarGari and FogholadeModiriat pairs repeat the Shoghl steps
                    ' exactly. Each adds its base score to emtiaz_ghbl and its _Hokm score to
                    ' emtiaz_hokm.
                    If Not IsDBNull(dv(0)("Score_Shaghel")) AndAlso dv(0)("Score_Shaghel") <> 0 Then
                        NumEmtiazShaghel.Value = dv(0)("Score_Shaghel")
                    ElseIf Not IsDBNull(dv(0)("Shaghel")) Then
                        NumEmtiazShaghel.Value = Math.Round(dv(0)("Shaghel") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazShaghel.Value *= 1.5
                    emtiaz_ghbl += NumEmtiazShaghel.Value

                    If Not IsDBNull(dv(0)("Score_Shaghel_Hokm")) AndAlso dv(0)("Score_Shaghel_Hokm") <> 0 Then
                        NumEmtiazShaghel_Hokm.Value = dv(0)("Score_Shaghel_Hokm")
                    ElseIf Not IsDBNull(dv(0)("Shaghel_Hokm")) Then
                        NumEmtiazShaghel_Hokm.Value = Math.Round(dv(0)("Shaghel_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazShaghel_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazShaghel_Hokm.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeSakhtiKar")) AndAlso dv(0)("Score_FogholadeSakhtiKar") <> 0 Then
                        NumEmtiazFogholadeSakhtiKar.Value = dv(0)("Score_FogholadeSakhtiKar")
                    ElseIf Not IsDBNull(dv(0)("FogholadeSakhtiKar")) Then
                        NumEmtiazFogholadeSakhtiKar.Value = Math.Round(dv(0)("FogholadeSakhtiKar") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholadeSakhtiKar.Value *= 1.5
                    emtiaz_ghbl += NumEmtiazFogholadeSakhtiKar.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeSakhtiKar_Hokm")) AndAlso dv(0)("Score_FogholadeSakhtiKar_Hokm") <> 0 Then
                        NumEmtiazFogholadeSakhtiKar_Hokm.Value = dv(0)("Score_FogholadeSakhtiKar_Hokm")
                    ElseIf Not IsDBNull(dv(0)("FogholadeSakhtiKar_Hokm")) Then
                        NumEmtiazFogholadeSakhtiKar_Hokm.Value = Math.Round(dv(0)("FogholadeSakhtiKar_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholadeSakhtiKar_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazFogholadeSakhtiKar_Hokm.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeShoghl")) AndAlso dv(0)("Score_FogholadeShoghl") <> 0 Then
                        NumEmtiazFogholAdeShoghl.Value = dv(0)("Score_FogholadeShoghl")
                    ElseIf Not IsDBNull(dv(0)("FogholadeShoghl")) Then
                        NumEmtiazFogholAdeShoghl.Value = Math.Round(dv(0)("FogholadeShoghl") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholAdeShoghl.Value *= 1.5
                    emtiaz_ghbl += NumEmtiazFogholAdeShoghl.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeShoghl_Hokm")) AndAlso dv(0)("Score_FogholadeShoghl_Hokm") <> 0 Then
                        NumEmtiazFogholAdeShoghl_Hokm.Value = dv(0)("Score_FogholadeShoghl_Hokm")
                    ElseIf Not IsDBNull(dv(0)("FogholadeShoghl_Hokm")) Then
                        NumEmtiazFogholAdeShoghl_Hokm.Value = Math.Round(dv(0)("FogholadeShoghl_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholAdeShoghl_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazFogholAdeShoghl_Hokm.Value

                    ' Both KhGang scores are derived and uplifted like the others but are added to
                    ' neither emtiaz_ghbl nor emtiaz_hokm, so they stay out of the Vige base.
                    If Not IsDBNull(dv(0)("Score_KhGang")) AndAlso dv(0)("Score_KhGang") <> 0 Then
                        NumEmtiazKhGang.Value = dv(0)("Score_KhGang")
                    ElseIf Not IsDBNull(dv(0)("KhGang")) Then
                        NumEmtiazKhGang.Value = Math.Round(dv(0)("KhGang") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazKhGang.Value *= 1.5

                    If Not IsDBNull(dv(0)("Score_KhGang_Hokm")) AndAlso dv(0)("Score_KhGang_Hokm") <> 0 Then
                        NumEmtiazKhGang_Hokm.Value = dv(0)("Score_KhGang_Hokm")
                    ElseIf Not IsDBNull(dv(0)("KhGang_Hokm")) Then
                        NumEmtiazKhGang_Hokm.Value = Math.Round(dv(0)("KhGang_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazKhGang_Hokm.Value *= 1.5

                    If Not IsDBNull(dv(0)("Score_FogholAdeNeshanhaiDolai")) AndAlso dv(0)("Score_FogholAdeNeshanhaiDolai") <> 0 Then
                        NumEmtiazFogholAdeNeshanhaiDolai.Value = dv(0)("Score_FogholAdeNeshanhaiDolai")
                    ElseIf Not IsDBNull(dv(0)("FogholAdeNeshanhaiDolai")) Then
                        NumEmtiazFogholAdeNeshanhaiDolai.Value = Math.Round(dv(0)("FogholAdeNeshanhaiDolai") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholAdeNeshanhaiDolai.Value *= 1.5
                    emtiaz_ghbl += NumEmtiazFogholAdeNeshanhaiDolai.Value

                    If Not IsDBNull(dv(0)("Score_FogholAdeNeshanhaiDolai_Hokm")) AndAlso dv(0)("Score_FogholAdeNeshanhaiDolai_Hokm") <> 0 Then
                        NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value = dv(0)("Score_FogholAdeNeshanhaiDolai_Hokm")
                    ElseIf Not IsDBNull(dv(0)("FogholAdeNeshanhaiDolai_Hokm")) Then
                        NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value = Math.Round(dv(0)("FogholAdeNeshanhaiDolai_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value

                    ' These reduction values are copied as stored, with no rescaling or uplift.
                    If Not IsDBNull(dv(0)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")) Then NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = dv(0)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
                    If Not IsDBNull(dv(0)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")) Then NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = dv(0)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")

                    If Not IsDBNull(dv(0)("Score_FogholadeIsarGari")) AndAlso dv(0)("Score_FogholadeIsarGari") <> 0 Then
                        NumEmtiazFogholadeIsargari.Value = dv(0)("Score_FogholadeIsarGari")
                    ElseIf Not IsDBNull(dv(0)("FogholadeIsarGari")) Then
                        NumEmtiazFogholadeIsargari.Value = Math.Round(dv(0)("FogholadeIsarGari") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholadeIsargari.Value *= 1.5
                    emtiaz_ghbl += NumEmtiazFogholadeIsargari.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeIsarGari_Hokm")) AndAlso dv(0)("Score_FogholadeIsarGari_Hokm") <> 0 Then
                        NumEmtiazFogholadeIsargari_Hokm.Value = dv(0)("Score_FogholadeIsarGari_Hokm")
                    ElseIf Not IsDBNull(dv(0)("FogholadeIsarGari_Hokm")) Then
                        NumEmtiazFogholadeIsargari_Hokm.Value = Math.Round(dv(0)("FogholadeIsarGari_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholadeIsargari_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazFogholadeIsargari_Hokm.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeModiriat")) AndAlso dv(0)("Score_FogholadeModiriat") <> 0 Then
                        NumEmtiazFogholadeModiriat.Value = dv(0)("Score_FogholadeModiriat")
                    ElseIf Not IsDBNull(dv(0)("FogholadeModiriat")) Then
                        NumEmtiazFogholadeModiriat.Value = Math.Round(dv(0)("FogholadeModiriat") / NumDefaultZarib.Value, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholadeModiriat.Value *= 1.5
                    emtiaz_ghbl += NumEmtiazFogholadeModiriat.Value

                    If Not IsDBNull(dv(0)("Score_FogholadeModiriat_Hokm")) AndAlso dv(0)("Score_FogholadeModiriat_Hokm") <> 0 Then
                        NumEmtiazFogholadeModiriat_Hokm.Value = dv(0)("Score_FogholadeModiriat_Hokm")
                    ElseIf Not IsDBNull(dv(0)("FogholadeModiriat_Hokm")) Then
                        NumEmtiazFogholadeModiriat_Hokm.Value = Math.Round(dv(0)("FogholadeModiriat_Hokm") / tadilHM, 3)
                    End If

                    If DtStartM_Now_For_compare >= 13981201 And MaxScore_Hokm_DtStart < 13981201 Then NumEmtiazFogholadeModiriat_Hokm.Value *= 1.5
                    emtiaz_hokm += NumEmtiazFogholadeModiriat_Hokm.Value

                    ' The Tarmim and FogholadeHemayatGhazai scores are derived in the same way,
                    ' but they receive no uplift and enter neither total.
                    If Not IsDBNull(dv(0)("Score_Tarmim")) AndAlso dv(0)("Score_Tarmim") <> 0 Then
                        NumEmtiazTarmim.Value = dv(0)("Score_Tarmim")
                    ElseIf Not IsDBNull(dv(0)("Tarmim")) Then
                        NumEmtiazTarmim.Value = Math.Round(dv(0)("Tarmim") / NumDefaultZarib.Value, 3)
                    End If

                    If Not IsDBNull(dv(0)("Score_Tarmim_Hokm")) AndAlso dv(0)("Score_Tarmim_Hokm") <> 0 Then
                        NumEmtiazTarmim_Hokm.Value = dv(0)("Score_Tarmim_Hokm")
                    ElseIf Not IsDBNull(dv(0)("Tarmim_Hokm")) Then
                        NumEmtiazTarmim_Hokm.Value = Math.Round(dv(0)("Tarmim_Hokm") / tadilHM, 3)
                    End If
                    If Not IsDBNull(dv(0)("Score_FogholadeHemayatGhazai")) AndAlso dv(0)("Score_FogholadeHemayatGhazai") <> 0 Then
                        NumEmtiazFogholadeHemayatGhazai.Value = dv(0)("Score_FogholadeHemayatGhazai")
                    ElseIf Not IsDBNull(dv(0)("FogholadeHemayatGhazai")) Then
                        NumEmtiazFogholadeHemayatGhazai.Value = Math.Round(dv(0)("FogholadeHemayatGhazai") / NumDefaultZarib.Value, 3)
                    End If
                    If Not IsDBNull(dv(0)("Score_FogholadeHemayatGhazai_Hokm")) AndAlso dv(0)("Score_FogholadeHemayatGhazai_Hokm") <> 0 Then
                        NumEmtiazFogholadeHemayatGhazai_Hokm.Value = dv(0)("Score_FogholadeHemayatGhazai_Hokm")
                    ElseIf Not IsDBNull(dv(0)("FogholadeHemayatGhazai_Hokm")) Then
                        NumEmtiazFogholadeHemayatGhazai_Hokm.Value = Math.Round(dv(0)("FogholadeHemayatGhazai_Hokm") / tadilHM, 3)
                    End If
                    ' TafavotTatbigh and the FogholadeRotbeBandi items are copied as whole numbers
                    ' through CLng. They are not converted to scores.
                    If Not IsDBNull(dv(0)("TafavotTatbigh")) Then NumTafavotTatbigh.Value = CLng(dv(0)("TafavotTatbigh"))

                    If Not IsDBNull(dv(0)("TafavotTatbigh_Hokm")) Then NumTafavotTatbigh_Hokm.Value = CLng(dv(0)("TafavotTatbigh_Hokm"))

                    If Not IsDBNull(dv(0)("Score_FogholadeRotbeBandi")) Then NumEmtiazFogholadeRotbeBandi.Value = CLng(dv(0)("Score_FogholadeRotbeBandi"))

                    If Not IsDBNull(dv(0)("FogholadeRotbeBandi")) Then NumFogholadeRotbeBandi.Value = CLng(dv(0)("FogholadeRotbeBandi"))

                    If Not IsDBNull(dv(0)("FogholadeRotbeBandi_Hokm")) Then NumFogholadeRotbeBandi_Hokm.Value = CLng(dv(0)("FogholadeRotbeBandi_Hokm"))

                    ' The typed year picks the yearly column. Years after 1402 read the 1403
                    ' columns, while 1399 to 1402 each read their own. Before 1399 nothing is
                    ' written, so the yearly controls keep their values.
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1403")) And CDbl(TxtDtStart.Text.Substring(0, 4)) > 1402 Then NumTafavotTatbigh_Yearly.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1403"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm")) And CDbl(TxtDtStart.Text.Substring(0, 4)) > 1402 Then NumTafavotTatbigh_Yearly_Hokm.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm"))

                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1402")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1402 Then NumTafavotTatbigh_Yearly.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1402"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1402 Then NumTafavotTatbigh_Yearly_Hokm.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm"))

                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1401")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1401 Then NumTafavotTatbigh_Yearly.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1401"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1401 Then NumTafavotTatbigh_Yearly_Hokm.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1400")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1400 Then NumTafavotTatbigh_Yearly.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1400"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1400 Then NumTafavotTatbigh_Yearly_Hokm.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm"))

                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1399")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1399 Then NumTafavotTatbigh_Yearly.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1399"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm")) And CDbl(TxtDtStart.Text.Substring(0, 4)) = 1399 Then NumTafavotTatbigh_Yearly_Hokm.Value = CLng(dv(0)("TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_Maghamat")) Then numTafavotTatbigh_Maghamat.Value = CLng(dv(0)("TafavotTatbigh_Maghamat"))
                    If Not IsDBNull(dv(0)("TafavotTatbigh_Maghamat_Hokm")) Then NumTafavotTatbigh_Maghamat_Hokm.Value = CLng(dv(0)("TafavotTatbigh_Maghamat_Hokm"))
                    If Not IsDBNull(dv(0)("FogholadeIsarGari51")) Then NumIsargari51.Value = CLng(dv(0)("FogholadeIsarGari51"))
                    If Not IsDBNull(dv(0)("FogholadeIsarGari51_Hokm")) Then NumIsargari51_Hokm.Value = CLng(dv(0)("FogholadeIsarGari51_Hokm"))
                    If Not IsDBNull(dv(0)("MabeoTefavoteT2BandZM87Isaragran")) Then NumMabeoTefavoteT2BandZM87Isaragran.Value = CLng(dv(0)("MabeoTefavoteT2BandZM87Isaragran"))
                    If Not IsDBNull(dv(0)("MabeoTefavoteT2BandZM87Isaragran_Hokm")) Then _
                    NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value = CLng(dv(0)("MabeoTefavoteT2BandZM87Isaragran_Hokm"))
                    ' k is the sum of the previous _Hokm amounts for Shoghl, FogholadeModiriat,
                    ' Shaghel and TafavotTatbigh. A zero k is replaced by 1 in the divisions
                    ' below.
                    k = 0
                    k = k + IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm"))
                    k = k + IIf(IsDBNull(dv(0)("FogholadeModiriat_Hokm")), 0, dv(0)("FogholadeModiriat_Hokm"))
                    k = k + IIf(IsDBNull(dv(0)("Shaghel_Hokm")), 0, dv(0)("Shaghel_Hokm"))
                    k = k + IIf(IsDBNull(dv(0)("TafavotTatbigh_Hokm")), 0, dv(0)("TafavotTatbigh_Hokm"))
                    ' BadiAbohava and ToseaYafteh keep the same share of the base. Each is stored
                    ' amount / k times the new base, which is the Shoghl, FogholadeModiriat and
                    ' Shaghel _Hokm scores times tadilHM plus TafavotTatbigh_Hokm. For example,
                    ' 400,000 on a k of 4,000,000 is 0.1, and on a new base of 5,000,000 it gives
                    ' 500,000. Both the base and the _Hokm controls use this _Hokm-side base.
                    If Not IsDBNull(dv(0)("BadiAbohava")) Then NumBadiAboHava.Value = CLng(CDbl(dv(0)("BadiAbohava") / IIf(k = 0, 1, k)) * (NumEmtiazShoghl_Hokm.Value * tadilHM + NumEmtiazFogholadeModiriat_Hokm.Value * tadilHM + NumEmtiazShaghel_Hokm.Value * tadilHM + NumTafavotTatbigh_Hokm.Value))
                    If Not IsDBNull(dv(0)("BadiAbohava_Hokm")) Then NumBadiAboHava_Hokm.Value = CLng(CDbl(dv(0)("BadiAbohava_Hokm") / IIf(k = 0, 1, k)) * (NumEmtiazShoghl_Hokm.Value * tadilHM + NumEmtiazFogholadeModiriat_Hokm.Value * tadilHM + NumEmtiazShaghel_Hokm.Value * tadilHM + NumTafavotTatbigh_Hokm.Value))
                    If Not IsDBNull(dv(0)("ToseaYafteh")) Then NumTosea.Value = CLng(CDbl(dv(0)("ToseaYafteh") / IIf(k = 0, 1, k)) * (NumEmtiazShoghl_Hokm.Value * tadilHM + NumEmtiazFogholadeModiriat_Hokm.Value * tadilHM + NumEmtiazShaghel_Hokm.Value * tadilHM + NumTafavotTatbigh_Hokm.Value))
                    If Not IsDBNull(dv(0)("ToseaYafteh_Hokm")) Then NumTosea_Hokm.Value = CLng(CDbl(dv(0)("ToseaYafteh_Hokm") / IIf(k = 0, 1, k)) * (NumEmtiazShoghl_Hokm.Value * tadilHM + NumEmtiazFogholadeModiriat_Hokm.Value * tadilHM + NumEmtiazShaghel_Hokm.Value * tadilHM + NumTafavotTatbigh_Hokm.Value))
                    ' These Tadil and TafavotBandYe98 scores are copied first. For later years,
                    ' the Tadil block below may write the _Hokm ones again.
                    If Not IsDBNull(dv(0)("Score_Tadil")) Then NumEmtiazTadil.Value = dv(0)("Score_Tadil")
                    If Not IsDBNull(dv(0)("Score_Tadil_Hokm")) Then NumEmtiazTadil_Hokm.Value = dv(0)("Score_Tadil_Hokm")
                    If Not IsDBNull(dv(0)("Score_TafavotBandYe98")) Then NumEmtiazTafavotBandYe98.Value = dv(0)("Score_TafavotBandYe98")
                    If Not IsDBNull(dv(0)("Score_TafavotBandYe98_Hokm")) Then NumEmtiazTafavotBandYe98_Hokm.Value = dv(0)("Score_TafavotBandYe98_Hokm")
                    emtiaz_ghbl_Aelemandi = 0 : Malik_Emtiaz_Aelemandi = 0
                    emtiaz_ghbl_olad = 0 : Malik_Emtiaz_Olad = 0
                    ' The old and new point counts use the same ChildNo and differ only by the
                    ' date passed in. They feed the four re-pricings below.
                    emtiaz_ghbl_Aelemandi = ClsGlobal.Calc_Emtiaz_Aelemandi(dv(0)("Dtstart"), dv(0)("ChildNo"))
                    emtiaz_ghbl_olad = ClsGlobal.Calc_Emtiaz_Olad(dv(0)("Dtstart"), dv(0)("ChildNo"))
                    Malik_Emtiaz_Aelemandi = ClsGlobal.Calc_Emtiaz_Aelemandi(TxtDtStart.Text, dv(0)("ChildNo"))
                    Malik_Emtiaz_Olad = ClsGlobal.Calc_Emtiaz_Olad(TxtDtStart.Text, dv(0)("ChildNo"))
                    If Not IsDBNull(dv(0)("Aelemandi")) Then ' Aelemandi = (Aelemandi / emtiaz_Aelemandi / old zarib) * new zarib * Malik_Emtiaz_Aelemandi
                        ' The inner CLng rounds amount / old points / old coefficient to a whole
                        ' number before it is scaled. For example, 3,000,000 / 1000 / 3000 gives
                        ' 1, and 1 × 3300 × 1000 points gives 3,300,000. The score is that amount
                        ' over the new coefficient, 1000. Zero old points give 0.
                        NumAeleMandi.Value = CLng(CLng(IIf(emtiaz_ghbl_Aelemandi = 0, 0, dv(0)("Aelemandi") / emtiaz_ghbl_Aelemandi) / ClsGlobal.Calc_Zarib(dv(0)("Dtstart").ToString.Substring(0, 4), 0)) * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0) * Malik_Emtiaz_Aelemandi)
                        NumEmtiazAeleMandi.Value = Decimal.Divide(NumAeleMandi.Value, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                    End If
                    If Not IsDBNull(dv(0)("Aelemandi_Hokm")) Then ' Aelemandi_Hokm = (Aelemandi / emtiaz_Aelemandi / old zarib) * new zarib * Malik_Emtiaz_Aelemandi
                        NumAeleMandi_Hokm.Value = CLng(CLng(IIf(emtiaz_ghbl_Aelemandi = 0, 0, dv(0)("Aelemandi") / emtiaz_ghbl_Aelemandi) / ClsGlobal.Calc_Zarib(dv(0)("Dtstart").ToString.Substring(0, 4), 0)) * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0) * Malik_Emtiaz_Aelemandi)
                        NumEmtiazAeleMandi_Hokm.Value = Decimal.Divide(NumAeleMandi_Hokm.Value, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                    End If
                    If Not IsDBNull(dv(0)("Olad")) Then ' Olad = (Olad / emtiaz_olad / old zarib) * new zarib * Malik_Emtiaz_Olad
                        NumOlad.Value = CLng(CLng(IIf(emtiaz_ghbl_olad = 0, 0, dv(0)("Olad") / emtiaz_ghbl_olad) / ClsGlobal.Calc_Zarib(dv(0)("Dtstart").ToString.Substring(0, 4), 0)) * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0) * Malik_Emtiaz_Olad)
                        NumEmtiazOlad.Value = Decimal.Divide(NumOlad.Value, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                    End If
                    If Not IsDBNull(dv(0)("Olad_Hokm")) Then ' Olad_Hokm = (Olad / emtiaz_olad / old zarib) * new zarib * Malik_Emtiaz_Olad
                        NumOlad_Hokm.Value = CLng(CLng(IIf(emtiaz_ghbl_olad = 0, 0, dv(0)("Olad") / emtiaz_ghbl_olad) / ClsGlobal.Calc_Zarib(dv(0)("Dtstart").ToString.Substring(0, 4), 0)) * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0) * Malik_Emtiaz_Olad)
                        NumEmtiazOlad_Hokm.Value = Decimal.Divide(NumOlad_Hokm.Value, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))
                    End If
                    If IsDBNull(dv(0)("Dtstart").ToString.Substring(0, 4)) = False Then
                        ' With a typed year of 1397, an older previous decree skips the Tadil
                        ' copy, while a previous decree from 1397 or later copies Tadil as stored.
                        ' With later typed years, Tadil is recomputed through _Calc_Tadil. In
                        ' every case control reaches UpdateTadil.
                        If CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397 Then
                            If CDbl(dv(0)("Dtstart").ToString.Substring(0, 4)) < 1397 Then
                                GoTo UpdateTadil
                            Else
                                If Not IsDBNull(dv(0)("Tadil")) Then
                                    NumTadil.Value = dv(0)("Tadil")
                                    info._Tadil = NumTadil.Value
                                End If
                            End If
                        ElseIf CDbl(TxtDtStart.Text.Substring(0, 4)) > 1397 Then
                            If CDbl(dv(0)("Dtstart").ToString.Substring(0, 4)) = 1397 Then
                                If Not IsDBNull(dv(0)("Tadil")) Then
                                    ' _Calc_Tadil takes the row built by _Fill_Var_Row, with 1397
                                    ' as the year argument when the previous decree is from 1397
                                    ' and 0 otherwise. The new Tadil is the Value column of the
                                    ' first row it returns. It runs only when the stored Tadil is
                                    ' not null.
                                    NumTadil.Value = _Calc_Tadil(Nothing, False, _Fill_Var_Row(0, Nothing), 1397, False, False).Rows(0)("Value")
                                    info._Tadil = NumTadil.Value
                                End If
                            Else
                                If Not IsDBNull(dv(0)("Tadil")) Then
                                    NumTadil.Value = _Calc_Tadil(Nothing, False, _Fill_Var_Row(0, Nothing), 0, False, False).Rows(0)("Value")
                                    info._Tadil = NumTadil.Value
                                End If
                            End If
                            ' Only years after 1397 carry the _Hokm Tadil score and amount over,
                            ' mirroring each of them onto info.
                            If Not IsDBNull(dv(0)("Score_Tadil_Hokm")) Then
                                NumEmtiazTadil_Hokm.Value = dv(0)("Score_Tadil_Hokm")
                                info._Score_Tadil_Hokm = NumEmtiazTadil_Hokm.Value
                            End If
                            If Not IsDBNull(dv(0)("Tadil_Hokm")) Then
                                NumTadil_Hokm.Value = dv(0)("Tadil_Hokm")
                                info._Tadil_Hokm = NumTadil_Hokm.Value
                            End If
                        End If
' The label lies inside the block, so both the jump and the fall-through mark _Update_Tadil_Hokm
' as Yes.
UpdateTadil:            info._Update_Tadil_Hokm = ClsGlobal._Updated._Yes
                        ' TafavotBandYe98 is rescaled only when both the typed year and the
                        ' previous year are after 1397. The amount is divided by the old
                        ' coefficient, multiplied by the new one and rounded away from zero to a
                        ' whole number. The old coefficient comes from
                        ' _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98 under
                        ' the global flag, otherwise from the checkboxes (3048 or 3353 when NumSal
                        ' is above 1400), otherwise from Calc_Zarib of the row's Sal. For example,
                        ' 3,048,000 / 3048 × 3353 gives 3,353,000.
                        If CDbl(TxtDtStart.Text.Substring(0, 4)) > 1397 And CDbl(dv(0)("Dtstart").ToString.Substring(0, 4)) > 1397 Then
                            If Not IsDBNull(dv(0)("TafavotBandYe98")) Then
                                NumTafavotBandYe98.Value = Math.Round(dv(0)("TafavotBandYe98") / IIf(ClsGlobal._Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, _
                                ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(NumSal.Value), _
                                IIf(Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Checked = True And NumSal.Value > 1400, 3048, IIf(Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Checked = True And NumSal.Value > 1400, 3353, ClsGlobal.Calc_Zarib(IIf(IsDBNull(dv(0)("Sal")), "1388", dv(0)("Sal")), 0)))) * _
                                IIf(ClsGlobal._Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 = True And NumSal.Value > 1400, 3048, IIf(ClsGlobal._Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 = True And NumSal.Value > 1400, 3353, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0))), 0, System.MidpointRounding.AwayFromZero)
                                info._TafavotBandYe98 = NumTafavotBandYe98.Value
                            End If
                            If Not IsDBNull(dv(0)("Score_TafavotBandYe98_Hokm")) Then NumEmtiazTafavotBandYe98_Hokm.Value = dv(0)("Score_TafavotBandYe98_Hokm")
                            If Not IsDBNull(dv(0)("TafavotBandYe98_Hokm")) Then NumTafavotBandYe98_Hokm.Value = dv(0)("TafavotBandYe98_Hokm")
                        End If
                    End If
                    If Not IsDBNull(dv(0)("Score_Vige")) Then NumEmtiazFogholadeVige.Value = dv(0)("Score_Vige")
                    If Not IsDBNull(dv(0)("Vige_Hokm")) Then
                        ' The type compared is the combo's selected value, or 0 when nothing
                        ' usable is selected. Only the _Sayer_Nahadha_GhavaninPardakht_MKK type
                        ' takes the coefficient-ratio path.
                        If IIf(cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                            ' Base = CLng(emtiaz_hokm × the previous per-point Shoghl amount, or
                            ' tadilHM without a Shoghl amount or score) + Tadil_Hokm +
                            ' TafavotBandYe98_Hokm. A zero emtiaz_hokm makes the first term 1.
                            ' The percentage is Vige_Hokm / base rounded to 3 decimals, times
                            ' 100, e.g. 800,000 / 4,000,000 gives 20.
                            NumEmtiazFogholadeVige_Hokm.Value = Math.Round(dv(0)("Vige_Hokm") / (CLng(IIf(emtiaz_hokm = 0, 1, emtiaz_hokm * IIf(IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) <> 0 And NumEmtiazShoghl_Hokm.Value <> 0, CLng(IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value)), tadilHM))) + IIf(IsDBNull(dv(0)("Tadil_Hokm")), 0, dv(0)("Tadil_Hokm")) + IIf(IsDBNull(dv(0)("TafavotBandYe98_Hokm")), 0, dv(0)("TafavotBandYe98_Hokm"))), 3, System.MidpointRounding.AwayFromZero) * 100
                            ' Because the percentage was rounded to 3 decimals of the ratio, the
                            ' rebuilt amount can differ from the stored one. For example, 493,800
                            ' on 4,000,000 is 0.12345, which rounds to 12.3 percent, and that
                            ' yields 492,000.
                            NumFogholadeVige_Hokm.Value = CLng((CLng(IIf(emtiaz_hokm = 0, 1, emtiaz_hokm * IIf(IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) <> 0 And NumEmtiazShoghl_Hokm.Value <> 0, CLng(IIf(IsDBNull(dv(0)("Shoghl_Hokm")), 0, dv(0)("Shoghl_Hokm")) / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value)), tadilHM))) + IIf(IsDBNull(dv(0)("Tadil_Hokm")), 0, dv(0)("Tadil_Hokm")) + IIf(IsDBNull(dv(0)("TafavotBandYe98_Hokm")), 0, dv(0)("TafavotBandYe98_Hokm"))) * NumEmtiazFogholadeVige_Hokm.Value * 0.01)
                        Else
                            ' For this type the amount is simply moved between years. For example,
                            ' 500,000 / 3000 × 3300 gives 550,000.
                            NumFogholadeVige_Hokm.Value = CLng(CDbl(dv(0)("Vige_Hokm") / ClsGlobal.Calc_Zarib(dv(0)("Dtstart").ToString.Substring(0, 4), 0) * ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0)))
                        End If
                    End If
                    If Not IsDBNull(dv(0)("Vige")) Then
                        If IIf(cmbTypeHokm.SelectedIndex <> -1 And Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue), cmbTypeHokm.SelectedValue, 0) <> ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                            ' The base-side total becomes money by multiplying by NumDefaultZarib
                            ' under _Form580_Vige_Calc_By_LastZaribYear, or by tadilHM otherwise.
                            ' For typed years after 1397 it then gains Tadil and TafavotBandYe98,
                            ' taking the base or the _Hokm controls according to the same flag.
                            emtiaz_ghbl = emtiaz_ghbl * IIf(ClsGlobal._Form580_Vige_Calc_By_LastZaribYear, NumDefaultZarib.Value, tadilHM)
                            If Not IsDBNull(dv(0)("Dtstart")) Then
                                emtiaz_ghbl += CLng(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(ClsGlobal._Form580_Vige_Calc_By_LastZaribYear, NumTadil.Value, NumTadil_Hokm.Value), 0))
                                emtiaz_ghbl += CLng(IIf(TxtDtStart.Text.Substring(0, 4) > 1397, IIf(ClsGlobal._Form580_Vige_Calc_By_LastZaribYear, NumTafavotBandYe98.Value, NumTafavotBandYe98_Hokm.Value), 0))
                            End If
                            NumFogholadeVige.Value = CLng((dv(0)("Vige") / IIf(emtiaz_ghbl = 0, 1, emtiaz_ghbl)) * emtiaz_ghbl)
                        Else
                            ' Without the flag this reuses NumFogholadeVige_Hokm, so the _Hokm
                            ' block above must run first. If Vige_Hokm was null, the control's
                            ' earlier value is used.
                            NumFogholadeVige.Value = IIf(ClsGlobal._Form580_Vige_Calc_By_LastZaribYear, dv(0)("Vige"), NumFogholadeVige_Hokm.Value)
                        End If
                    End If

                    ' _Calc_Item becomes True only after every field has been written.
                    _Calc_Item = True
                End If
            Else
                _Calc_All()
            End If
        Else
            ' Any failed entry test disables the Shoghl and Tadil inputs and makes them read-only.
            ' This includes text changes made after a completed fill, while _Fill_Item stays True.
            NumShoghl.Enabled = False : NumShoghl.Enabled = False : NumShoghl.ReadOnly = True
            NumEmtiazShoghl.Enabled = False : NumEmtiazShoghl.ReadOnly = True
            NumTadil.Enabled = False : NumTadil.ReadOnly = True
        End If

    End Sub

End Class
