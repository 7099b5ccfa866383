' Works out, for one DataRow of ruling data, the top-up amount that lifts a set of pay components
' up to the ceiling returned by ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12, and returns the
' candidate amounts as rows of a ValueTable. Control first passes a chain of gates: date format,
' ruling Type, form Shoghl, start year and a display flag. Only then are two running totals built,
' either from scores times a yearly factor or from the stored _Hokm amounts, and compared with the
' ceiling. A second candidate can then be built from the columns without the _Hokm suffix. Many
' ClsGlobal switches pick the rounding, year and routing of each component, so the same row can
' give different results under different settings. The finished table is scaled for two reduced
' Types and then collapsed when its Values match the amount already stored on the row.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each row this method adds has Darsad 0 and TypeError 1. Value is either the gap between the
    ''' Type-scaled ceiling and the two totals, or, unless the No_Subract flag is on, that gap times
    ''' the first total's share of both totals. A row is added only when no row already in the table
    ''' carries the same Value. An exception inside the Try is shown with MsgBox and then dropped,
    ''' so the caller still gets a table, holding whatever rows were added before the failure.
    ''' </summary>
    Public Shared Function _Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_DtEjra As String, _Var_Row As DataRow) As DataTable
        ' Every row comes from Tbl.NewRow, so the Darsad, Value, Msg and TypeError columns written
        ' below must exist in ValueTable. DV is reused for each duplicate check and is pointed
        ' back at Tbl before each filter.
        Dim Tbl As New ValueTable
        Dim DV As New DataView
        ' This first row is the one the stored-_Hokm-amount pass fills in and adds at the end of
        ' the main branch. Every other path replaces it with a fresh NewRow before writing to it.
        Dim row As DataRow = Tbl.NewRow
        ' A null Dtstart is replaced by "1388/01/01", which is 10 characters long. So only a
        ' non-null Dtstart of some other length skips to the fallback row at the bottom. Every
        ' later Substring(0, 4), (5, 2) and (8, 2) assumes the yyyy/mm/dd layout, and this length
        ' test keeps those slices in range.
        If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Length = 10 Then


            ' A non-numeric date slice, a missing column in the row, or a failed numeric
            ' conversion anywhere below lands in the Catch. The rows added up to that point stay
            ' in the returned table.
            Try


                ' DtStart feeds the test for the second half of 1401 and the factor lookups inside
                ' it. The other steps re-read the Dtstart column with the same null default
                ' instead.
                Dim DtStart As String = IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))


                If Not IsNothing(_Var_Row) Then

                    ' Result2 is the rounded subtotal that the Vige score is taken as a percentage
                    ' of in the score-based pass.
                    Dim Result2 As Int64
                    Dim ListMsg As List(Of String) = New List(Of String)

                    ' _Var_Zarib is the factor that ClsGlobal.Calc_Zarib gives for the row's Sal
                    ' year, or for 0 when Sal is null. The score-based paths multiply scores by
                    ' it, and the rescaling steps divide amounts between it and the factor of the
                    ' Dtstart year. It is held as Int32.
                    Dim _Var_Zarib As Int32 = ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)
                    ' Here a null Type becomes 0, while the factor tests and the final scaling
                    ' read a null Type as _Shaghel.
                    Dim _Var_TypeHokm As ClsGlobal._TypeHokm_Bazneshastehi580 = IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type"))
                    ' The factor starts at 1 and drops to 0.5 or 0.75 for the two reduced Types.
                    ' Every ceiling comparison below multiplies by it, and the same two Types have
                    ' all their final Values multiplied again by 0.5 or 0.75 after the table is
                    ' built.
                    Dim TafavotTatbigh_J_1_B_Alef_T_12 As Double = 1

                    If IIf(IsDBNull(_Var_Row("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then
                        TafavotTatbigh_J_1_B_Alef_T_12 = 0.5
                    ElseIf IIf(IsDBNull(_Var_Row("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full Then
                        TafavotTatbigh_J_1_B_Alef_T_12 = 0.75
                    End If

                    ' For these four Types, nothing is computed: the result column on the caller's
                    ' DataRow is set to 0 in place. No table row is added, so the end-of-method
                    ' check finds an empty table and adds the "حکم " row with Value 0.
                    If _Var_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No Or _Var_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Or _Var_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi Or _Var_TypeHokm = ClsGlobal._TypeHokm_Bazneshastehi580._AmadehBekhedmat Then
                        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12") = 0
                        ' The four-character year slice is compared with a number, so VB converts
                        ' it and the test is numeric. Example: "1403" > 1402 clears the _1403
                        ' column; 1402 and 1401 clear their own columns; a 1400 start date clears
                        ' only the base column.
                        If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).Substring(0, 4) > 1402 Then
                            _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1403") = 0
                        ElseIf IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).Substring(0, 4) = 1402 Then
                            _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1402") = 0
                        ElseIf IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).Substring(0, 4) = 1401 Then
                            _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1401") = 0
                        End If
                    ElseIf IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) = 0 Then
                        row = Tbl.NewRow
                        row("Darsad") = 0
                        row("Value") = 0
                        row("Msg") = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & " بر حسب مبالغ فرم 580"
                        row("TypeError") = 1
                        DV.Table = Tbl
                        ' The filter counts rows already holding this Value. The table is still
                        ' empty here, so the row is always added.
                        DV.RowFilter = "Value=" & row("Value")
                        If DV.Count = 0 Then Tbl.Rows.Add(row)
                    ElseIf IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).Substring(0, 4) >= 1401 And IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) <> 0 And ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then


                        ' sum1 and sum2 are the first and second totals of the optional
                        ' form-column pass. The two accumulators below play the same roles for the
                        ' ruling pass.
                        Dim sum1 As Double = 0
                        Dim sum2 As Double = 0
                        ' Components added to this first total both reduce the gap and set the
                        ' share used when the gap is prorated. Components added to the Maghamat
                        ' total below only reduce the gap.
                        Dim _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai As Double = 0
                        Dim _Var_TafavotTatbigh_Maghamat As Double = 0

                        ' When this switch is on, the ruling components are rebuilt from their
                        ' scores at the Sal factor, each with its own rounding. Otherwise the
                        ' stored _Hokm amounts are summed as they are.
                        If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib = True Then


                            ' Each rounding setting is checked in turn, and any setting other than
                            ' Ceiling or Floor falls through to Math.Round away from zero. Example
                            ' with a score of 250.5 and a factor of 3 (product 751.5): Ceiling
                            ' gives 752, Floor gives 751, and the fall-through gives 752.
                            If ClsGlobal._Form580_Shoghl_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * _Var_Zarib)
                            ElseIf ClsGlobal._Form580_Shoghl_RoundType = ClsGlobal._TypeRound._Floor Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * _Var_Zarib)
                            Else
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * _Var_Zarib, 0, MidpointRounding.AwayFromZero)
                            End If

                            ' FogholadeModiriat follows its own rounding setting, not the Shoghl
                            ' one.
                            If ClsGlobal._Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_FogholadeModiriat_Hokm")), 0, _Var_Row("Score_FogholadeModiriat_Hokm")) * _Var_Zarib)
                            ElseIf ClsGlobal._Form580_FogholAdeModiriat_RoundType = ClsGlobal._TypeRound._Floor Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Floor(IIf(IsDBNull(_Var_Row("Score_FogholadeModiriat_Hokm")), 0, _Var_Row("Score_FogholadeModiriat_Hokm")) * _Var_Zarib)
                            Else
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Round(IIf(IsDBNull(_Var_Row("Score_FogholadeModiriat_Hokm")), 0, _Var_Row("Score_FogholadeModiriat_Hokm")) * _Var_Zarib, 0, MidpointRounding.AwayFromZero)
                            End If


                            ' The Shaghel rounding setting also governs the IsarGari and Vige
                            ' components further down.
                            If ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * _Var_Zarib)
                            ElseIf ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Floor Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * _Var_Zarib)
                            Else
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Round(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * _Var_Zarib, 0, MidpointRounding.AwayFromZero)
                            End If

                            ' These three components go through CLng, which rounds halves to the
                            ' even neighbour (12.5 becomes 12, 13.5 becomes 14). No rounding
                            ' setting applies to them.
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeSakhtiKar_Hokm")), 0, _Var_Row("Score_FogholadeSakhtiKar_Hokm")) * _Var_Zarib)
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl_Hokm")), 0, _Var_Row("Score_FogholadeShoghl_Hokm")) * _Var_Zarib)
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_FogholAdeNeshanhaiDolai_Hokm")), 0, _Var_Row("Score_FogholAdeNeshanhaiDolai_Hokm")) * _Var_Zarib)


                            If ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_FogholadeIsarGari_Hokm")), 0, _Var_Row("Score_FogholadeIsarGari_Hokm")) * _Var_Zarib)
                            ElseIf ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Floor Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Floor(IIf(IsDBNull(_Var_Row("Score_FogholadeIsarGari_Hokm")), 0, _Var_Row("Score_FogholadeIsarGari_Hokm")) * _Var_Zarib)
                            Else
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Round(IIf(IsDBNull(_Var_Row("Score_FogholadeIsarGari_Hokm")), 0, _Var_Row("Score_FogholadeIsarGari_Hokm")) * _Var_Zarib, 0, MidpointRounding.AwayFromZero)
                            End If


                            ' The Tadil factor year is chosen as follows. With the
                            ' Score_Defined_In_Hokm switch on, the year comes from
                            ' ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98.
                            ' Otherwise, a zero Score_Tadil_Hokm with Sal after 1401 and Score97
                            ' off gives 1401 for a 1402 start and 1400 for any other start.
                            ' Otherwise, the LastZaribYear switch picks 1401, 1400 or Sal. Without
                            ' that switch, the whole Dtstart string is passed. IIf evaluates every
                            ' operand, so all these calls run whichever branch is chosen.
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Max_Score_Tadil_Hokm")), 0, _Var_Row("Max_Score_Tadil_Hokm")) * ClsGlobal.Calc_Zarib(IIf(ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm, ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal"))), IIf(IIf(IsDBNull(_Var_Row("Score_Tadil_Hokm")), 0, _Var_Row("Score_Tadil_Hokm")) = 0 And ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_By_Score97 = False And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).substring(0, 4) = 1402, 1401, 1400), IIf(ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, IIf(ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 = True And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1401, IIf(ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 = True And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1400, IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")))), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))))), 0))
                            ' The BandYe98 factor year follows the same pattern as Tadil. The
                            ' difference is that its ForAfter1401 and ForAfter1400 switches apply
                            ' directly, with no LastZaribYear switch in front. Example:
                            ' Score_TafavotBandYe98_Hokm non-zero, Sal 1403 and ForAfter1401 on
                            ' gives 1401.
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Max_Score_TafavotBandYe98_Hokm")), 0, _Var_Row("Max_Score_TafavotBandYe98_Hokm")) * ClsGlobal.Calc_Zarib(IIf(ClsGlobal._Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm, ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal"))), IIf(IIf(IsDBNull(_Var_Row("Score_TafavotBandYe98_Hokm")), 0, _Var_Row("Score_TafavotBandYe98_Hokm")) = 0 And ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_By_Score97 = False And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) = 1402, 1401, 1400), IIf(ClsGlobal._Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 = True And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1401, IIf(ClsGlobal._Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 = True And IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")) > 1401, 1400, IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")))))), 0))
                            ' Result2 captures the subtotal before KhGang is added, rounded half
                            ' to even, as the base for the Vige percentage.
                            Result2 = Math.Round(_Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai)
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_KhGang_Hokm")), 0, _Var_Row("Score_KhGang_Hokm")) * _Var_Zarib)

                            ' KhGang is counted in the Vige base only with this switch. Example: a
                            ' subtotal of 8,000,000 plus a KhGang of 400,000 makes the base
                            ' 8,400,000 instead of 8,000,000.
                            If ClsGlobal._Form580_Vige_By_KhGang Then
                                Result2 = Math.Round(_Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai)
                            End If

                            ' Tarmim goes to the first total only when its switch is on and the
                            ' start date is on or after _Form580_Tarmim_From_Date. In every other
                            ' case it goes to the second total.
                            If ClsGlobal._Form580_Tarmim Then
                                ' The date is packed as yyyymmdd by numeric conversion of the
                                ' slices. Example: "1401/08/15" gives 1401*10000 + 8*100 + 15 =
                                ' 14010815.
                                If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= ClsGlobal._Form580_Tarmim_From_Date Then
                                    ' The window includes 14010701 and excludes 14020101. A start
                                    ' of 1401/12/29 (14011229) falls inside it, while 1402/01/01
                                    ' falls outside and takes the plain first-total branch.
                                    If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= 14010701 And IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) < 14020101 Then
                                        ' Inside the window, Tarmim is counted only when this
                                        ' switch is set. If it is not set, Tarmim is left out of
                                        ' both totals.
                                        If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim = True Then

                                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim_Hokm")), 0, _Var_Row("Score_Tarmim_Hokm")) * _Var_Zarib)
                                        End If
                                    Else
                                        _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim_Hokm")), 0, _Var_Row("Score_Tarmim_Hokm")) * _Var_Zarib)
                                    End If
                                Else
                                    ' A start date before the From date sends Tarmim to the second
                                    ' total, where it lowers the gap without weighing in the
                                    ' share.
                                    _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim_Hokm")), 0, _Var_Row("Score_Tarmim_Hokm")) * _Var_Zarib)
                                End If
                            Else
                                _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim_Hokm")), 0, _Var_Row("Score_Tarmim_Hokm")) * _Var_Zarib)
                            End If

                            ' Vige is a percentage of Result2, rounded by the Shaghel setting.
                            ' Example: a score of 20 with Result2 at 5,000,000 adds 1,000,000.
                            If ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Ceiling Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Vige_Hokm")), 0, _Var_Row("Score_Vige_Hokm")) * 0.01 * Result2)
                            ElseIf ClsGlobal._Form580_Shaghel_RoundType = ClsGlobal._TypeRound._Floor Then
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Floor(IIf(IsDBNull(_Var_Row("Score_Vige_Hokm")), 0, _Var_Row("Score_Vige_Hokm")) * 0.01 * Result2)
                            Else
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += Math.Round(IIf(IsDBNull(_Var_Row("Score_Vige_Hokm")), 0, _Var_Row("Score_Vige_Hokm")) * 0.01 * Result2, 0, MidpointRounding.AwayFromZero)
                            End If



                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeTakhassosi_Hokm")), 0, _Var_Row("Score_FogholadeTakhassosi_Hokm")) * _Var_Zarib)
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeKhas_Hokm")), 0, _Var_Row("Score_FogholadeKhas_Hokm")) * _Var_Zarib)

                            ' From here, stored amounts are added without rescaling.
                            ' TafavotTatbigh_Hokm and HadeaghlDaryafti go to the first total, and
                            ' TafavotTatbigh_Maghamat_Hokm goes to the second.
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))
                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat_Hokm")), 0, _Var_Row("TafavotTatbigh_Maghamat_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("HadeaghlDaryafti")), 0, _Var_Row("HadeaghlDaryafti"))

                            ' The row's FogholadeIsarGari51_Hokm amount only triggers this step.
                            ' What is added is a rounded quarter of _Calc_Hadeaghal_Hoghogh for
                            ' the Sal year, for example 2,000,000 when that call returns
                            ' 8,000,000. The Delete switch sends it to the second total instead of
                            ' the first.
                            If IIf(IsDBNull(_Var_Row("FogholadeIsarGari51_Hokm")), 0, _Var_Row("FogholadeIsarGari51_Hokm")) <> 0 Then
                                If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                                    _Var_TafavotTatbigh_Maghamat += CLng(Math.Round(ClsGlobal._Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * 0.25))
                                Else
                                    _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += CLng(Math.Round(ClsGlobal._Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * 0.25))
                                End If

                            End If

                            ' And binds tighter than Or, so the test reads (month > 7 And month >=
                            ' 1) Or (month = 7 And month >= 2). That reduces to: year 1401 with
                            ' month 07 or later. The month slice is compared numerically, so "08"
                            ' passes, "07" passes and "06" fails.
                            If DtStart.Substring(0, 4) = 1401 And (DtStart.Substring(5, 2) > 7 And DtStart.Substring(5, 2) >= 1 Or DtStart.Substring(5, 2) = 7 And DtStart.Substring(5, 2) >= 2) Then
                                If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 Then
                                    ' A fixed score of 1215 times the Sal factor is used whenever
                                    ' Aelemandi_Hokm is non-zero, whatever its size. A zero amount
                                    ' adds nothing.
                                    _Var_TafavotTatbigh_Maghamat += IIf(IIf(IsDBNull(_Var_Row("Aelemandi_Hokm")), 0, _Var_Row("Aelemandi_Hokm")) = 0, 0, 1215) * _Var_Zarib
                                    ' The two 315 terms cancel, leaving Olad_Hokm times the Sal
                                    ' factor divided by twice the start-year factor. With equal
                                    ' factors, an Olad_Hokm of 900,000 adds 450,000.
                                    _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Olad_Hokm")), 0, _Var_Row("Olad_Hokm")) / (315 * 2 * ClsGlobal.Calc_Zarib(DtStart.Substring(0, 4), 0)) * 315 * _Var_Zarib
                                Else
                                    _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("Score_Aelemandi_Hokm")), 0, _Var_Row("Score_Aelemandi_Hokm")) * _Var_Zarib)
                                    _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("Score_Olad_Hokm")), 0, _Var_Row("Score_Olad_Hokm")) * _Var_Zarib)
                                End If
                            Else
                                _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("Score_Aelemandi_Hokm")), 0, _Var_Row("Score_Aelemandi_Hokm")) * _Var_Zarib)
                                _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("Score_Olad_Hokm")), 0, _Var_Row("Score_Olad_Hokm")) * _Var_Zarib)
                            End If


                            ' This step keeps BadiAbohava at the same ratio to its base while the
                            ' Shoghl, FogholadeModiriat and Shaghel parts are rescaled from the
                            ' start-year factor to the Sal factor. TafavotTatbigh_Hokm is left as
                            ' it is. Example: 1,000,000 over a base of 10,000,000, all Shoghl,
                            ' rescaled from factor 2,000 to 2,500, gives 1,250,000. Shoghl_Hokm is
                            ' non-zero on this path.
                            _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))) _
                                                                               * (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) _
                                                                               * _Var_Zarib + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) _
                                                                               * _Var_Zarib + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) _
                                                                               * _Var_Zarib + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))))


                            ' ToseaYafteh is rescaled with the same base ratio as BadiAbohava.
                            _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))) _
                                                            * (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) _
                                                                  * _Var_Zarib + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) _
                                                                  * _Var_Zarib + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) _
                                                                  * _Var_Zarib + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))))


                            ' The Sal90 and Kalanshahr amounts go to the second total exactly as
                            ' stored.
                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90_Hokm")), 0, _Var_Row("TafavotTatbighSal90_Hokm"))
                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr_Hokm")), 0, _Var_Row("TafavotTatbighKalanshahr_Hokm"))

                            ' HemayatGhazai is moved from the start-year factor to the Sal factor.
                            ' Example: 600,000 with a factor of 2,000 and a Sal factor of 2,500
                            ' gives 750,000.
                            _Var_TafavotTatbigh_Maghamat += CLng(IIf(IsDBNull(_Var_Row("FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("FogholadeHemayatGhazai_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) * _Var_Zarib)

                            ' When this switch is on, Value is the whole gap. When it is off, the
                            ' gap is scaled by the first total's share of both totals.
                            If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor Then

                                ' The ceiling here is looked up by Sal. Value is written only when
                                ' the ceiling is strictly greater than both totals combined.
                                ' Example: a ceiling of 10,000,000 against totals of 6,000,000 and
                                ' 2,000,000 gives 2,000,000.
                                If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai + _Var_TafavotTatbigh_Maghamat Then
                                    row("Value") = (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai - _Var_TafavotTatbigh_Maghamat)
                                End If

                            Else


                                If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai + _Var_TafavotTatbigh_Maghamat Then
                                    ' Same numbers prorated: 6,000,000 / 8,000,000 * 2,000,000 =
                                    ' 1,500,000. If both totals were 0, the share would be 0/0,
                                    ' CLng cannot convert the result, and the error reaches the
                                    ' Catch.
                                    row("Value") = CLng(_Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai / (_Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai + _Var_TafavotTatbigh_Maghamat) * (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai - _Var_TafavotTatbigh_Maghamat))
                                End If

                            End If

                        Else


                            ' This path sums the stored _Hokm amounts with no score lookup,
                            ' rounding or factor change.
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm"))

                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("Vige_Hokm")), 0, _Var_Row("Vige_Hokm"))

                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("Tadil_Hokm")), 0, _Var_Row("Tadil_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("TafavotBandYe98_Hokm")), 0, _Var_Row("TafavotBandYe98_Hokm"))

                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeSakhtiKar_Hokm")), 0, _Var_Row("FogholadeSakhtiKar_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeShoghl_Hokm")), 0, _Var_Row("FogholadeShoghl_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholAdeNeshanhaiDolai_Hokm")), 0, _Var_Row("FogholAdeNeshanhaiDolai_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("KhGang_Hokm")), 0, _Var_Row("KhGang_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeIsarGari_Hokm")), 0, _Var_Row("FogholadeIsarGari_Hokm"))

                            ' Tarmim_Hokm is routed by the same date rules as in the score pass.
                            If ClsGlobal._Form580_Tarmim Then
                                If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= ClsGlobal._Form580_Tarmim_From_Date Then
                                    If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= 14010701 And IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) < 14020101 Then
                                        If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim = True Then
                                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("Tarmim_Hokm")), 0, _Var_Row("Tarmim_Hokm"))
                                        End If
                                    Else
                                        _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("Tarmim_Hokm")), 0, _Var_Row("Tarmim_Hokm"))
                                    End If
                                Else
                                    _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Tarmim_Hokm")), 0, _Var_Row("Tarmim_Hokm"))

                                End If
                            Else
                                _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Tarmim_Hokm")), 0, _Var_Row("Tarmim_Hokm"))
                            End If
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeTakhassosi_Hokm")), 0, _Var_Row("FogholadeTakhassosi_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeKhas_Hokm")), 0, _Var_Row("FogholadeKhas_Hokm"))

                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))
                            ' On this path TafavotTatbigh_Maghamat_Hokm counts in the first total,
                            ' whereas the score pass adds it to the second. HadeaghlDaryafti_Hokm
                            ' is read here, not HadeaghlDaryafti.
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat_Hokm")), 0, _Var_Row("TafavotTatbigh_Maghamat_Hokm"))
                            _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("HadeaghlDaryafti_Hokm")), 0, _Var_Row("HadeaghlDaryafti_Hokm"))

                            ' The stored FogholadeIsarGari51_Hokm amount itself is routed here,
                            ' not a quarter of the minimum.
                            If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                                _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51_Hokm")), 0, _Var_Row("FogholadeIsarGari51_Hokm"))

                            Else
                                _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51_Hokm")), 0, _Var_Row("FogholadeIsarGari51_Hokm"))

                            End If

                            If DtStart.Substring(0, 4) = 1401 And (DtStart.Substring(5, 2) > 7 And DtStart.Substring(5, 2) >= 1 Or DtStart.Substring(5, 2) = 7 And DtStart.Substring(5, 2) >= 2) Then
                                If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 Then
                                    ' The literal 3353 stands where the score pass uses the Sal
                                    ' factor. The Aelemandi part is therefore 1215 * 3353 whenever
                                    ' Aelemandi_Hokm is non-zero.
                                    _Var_TafavotTatbigh_Maghamat += IIf(IIf(IsDBNull(_Var_Row("Aelemandi_Hokm")), 0, _Var_Row("Aelemandi_Hokm")) = 0, 0, 1215) * 3353
                                    ' After the 315 terms cancel, this is Olad_Hokm * 3353 divided
                                    ' by twice the start-year factor.
                                    _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Olad_Hokm")), 0, _Var_Row("Olad_Hokm")) / (315 * 2 * ClsGlobal.Calc_Zarib(DtStart.Substring(0, 4), 0)) * 315 * 3353
                                Else
                                    _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Aelemandi_Hokm")), 0, _Var_Row("Aelemandi_Hokm"))
                                    _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Olad_Hokm")), 0, _Var_Row("Olad_Hokm"))
                                End If
                            Else
                                _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Aelemandi_Hokm")), 0, _Var_Row("Aelemandi_Hokm"))
                                _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("Olad_Hokm")), 0, _Var_Row("Olad_Hokm"))

                            End If
                            ' BadiAbohava, ToseaYafteh, Sal90, Kalanshahr and HemayatGhazai all go
                            ' to the second total unchanged on this path.
                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm"))
                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm"))


                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90_Hokm")), 0, _Var_Row("TafavotTatbighSal90_Hokm"))
                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr_Hokm")), 0, _Var_Row("TafavotTatbighKalanshahr_Hokm"))

                            _Var_TafavotTatbigh_Maghamat += IIf(IsDBNull(_Var_Row("FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("FogholadeHemayatGhazai_Hokm"))

                            If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor Then


                                ' The ceiling here is looked up by the start-year slice instead of
                                ' Sal. As in the score pass, Value is written only when the
                                ' ceiling exceeds both totals.
                                If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai + _Var_TafavotTatbigh_Maghamat Then
                                    row("Value") = (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai - _Var_TafavotTatbigh_Maghamat)
                                End If

                            Else


                                If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai + _Var_TafavotTatbigh_Maghamat Then
                                    row("Value") = CLng(_Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai / (_Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai + _Var_TafavotTatbigh_Maghamat) * (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - _Var_FogholadeSakhtKar_Shoghl_FogholAdenDolai - _Var_TafavotTatbigh_Maghamat))
                                End If

                            End If

                        End If

                        ' The first-created row is finished here with the suffix ending in حکم. No
                        ' other row exists yet on this path, so the duplicate check always lets it
                        ' in.
                        row("Darsad") = 0
                        row("Msg") = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & " بر حسب مبالغ حکم"
                        row("TypeError") = 1
                        DV.Table = Tbl
                        DV.RowFilter = "Value=" & row("Value")
                        If DV.Count = 0 Then Tbl.Rows.Add(row)


                        ' When this switch is on, a second candidate is built from the form
                        ' columns on a fresh row. It is kept only if its Value differs from the
                        ' ruling candidate's Value.
                        If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc Then


                            row = Tbl.NewRow


                            row("TypeError") = 1

                            ' In this branch the form amounts are summed as stored. The other
                            ' branch divides the same amounts by the Sal factor, so they are
                            ' handled as Sal-factor amounts.
                            If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib Then
                                sum1 += IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl"))
                                sum1 += IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat"))

                                sum1 += IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel"))
                                sum1 += IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran"))
                                sum1 += IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige"))
                                sum1 += IIf(IsDBNull(_Var_Row("Tadil")), 0, _Var_Row("Tadil"))
                                sum1 += IIf(IsDBNull(_Var_Row("TafavotBandYe98")), 0, _Var_Row("TafavotBandYe98"))

                                sum1 += IIf(IsDBNull(_Var_Row("FogholadeSakhtiKar")), 0, _Var_Row("FogholadeSakhtiKar"))
                                sum1 += IIf(IsDBNull(_Var_Row("FogholadeShoghl")), 0, _Var_Row("FogholadeShoghl"))
                                sum1 += IIf(IsDBNull(_Var_Row("FogholAdeNeshanhaiDolai")), 0, _Var_Row("FogholAdeNeshanhaiDolai"))
                                sum1 += IIf(IsDBNull(_Var_Row("KhGang")), 0, _Var_Row("KhGang"))
                                sum1 += IIf(IsDBNull(_Var_Row("FogholadeIsarGari")), 0, _Var_Row("FogholadeIsarGari"))
                                sum1 += IIf(IsDBNull(_Var_Row("HadeaghlDaryafti")), 0, _Var_Row("HadeaghlDaryafti"))

                                ' Tarmim is split between sum1 and sum2 by the same date window
                                ' and switches as in the ruling passes.
                                If ClsGlobal._Form580_Tarmim Then
                                    If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= ClsGlobal._Form580_Tarmim_From_Date Then
                                        If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= 14010701 And IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) < 14020101 Then
                                            If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim = True Then
                                                sum1 += IIf(IsDBNull(_Var_Row("Tarmim")), 0, _Var_Row("Tarmim"))
                                            End If
                                        Else
                                            sum1 += IIf(IsDBNull(_Var_Row("Tarmim")), 0, _Var_Row("Tarmim"))
                                        End If
                                    Else
                                        sum2 += IIf(IsDBNull(_Var_Row("Tarmim")), 0, _Var_Row("Tarmim"))

                                    End If
                                Else
                                    sum2 += IIf(IsDBNull(_Var_Row("Tarmim")), 0, _Var_Row("Tarmim"))
                                End If

                                sum1 += IIf(IsDBNull(_Var_Row("FogholadeTakhassosi")), 0, _Var_Row("FogholadeTakhassosi"))
                                sum1 += IIf(IsDBNull(_Var_Row("FogholadeKhas")), 0, _Var_Row("FogholadeKhas"))
                                sum1 += IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))
                                sum1 += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat")), 0, _Var_Row("TafavotTatbigh_Maghamat"))
                                ' The Delete switch moves the form FogholadeIsarGari51 amount from
                                ' sum1 to sum2.
                                If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                                    sum2 += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51")), 0, _Var_Row("FogholadeIsarGari51"))

                                Else
                                    sum1 += IIf(IsDBNull(_Var_Row("FogholadeIsarGari51")), 0, _Var_Row("FogholadeIsarGari51"))

                                End If

                                If DtStart.Substring(0, 4) = 1401 And (DtStart.Substring(5, 2) > 7 And DtStart.Substring(5, 2) >= 1 Or DtStart.Substring(5, 2) = 7 And DtStart.Substring(5, 2) >= 2) Then
                                    If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 Then
                                        ' In the second half of 1401, this uses the same fixed
                                        ' 1215 score and Olad halving as the score pass, at the
                                        ' Sal factor.
                                        sum2 += IIf(IIf(IsDBNull(_Var_Row("Aelemandi")), 0, _Var_Row("Aelemandi")) = 0, 0, 1215) * _Var_Zarib
                                        sum2 += IIf(IsDBNull(_Var_Row("Olad")), 0, _Var_Row("Olad")) / (315 * 2 * ClsGlobal.Calc_Zarib(DtStart.Substring(0, 4), 0)) * 315 * _Var_Zarib
                                    Else
                                        sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Aelemandi")), 0, _Var_Row("Score_Aelemandi")) * _Var_Zarib)
                                        sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Olad")), 0, _Var_Row("Score_Olad")) * _Var_Zarib)
                                    End If
                                Else
                                    sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Aelemandi")), 0, _Var_Row("Score_Aelemandi")) * _Var_Zarib)
                                    sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Olad")), 0, _Var_Row("Score_Olad")) * _Var_Zarib)
                                End If
                                ' BadiAbohava_Hokm is scaled by the ratio of the form base to the
                                ' ruling base. Example: 1,000,000 with a ruling base of 10,000,000
                                ' and a form base of 12,000,000 gives 1,200,000.
                                sum2 += CLng(IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))) _
                                                            * (IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) + IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))

                                sum2 += CLng(IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))) _
                                                            * (IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) + IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))

                                sum2 += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90")), 0, _Var_Row("TafavotTatbighSal90"))
                                sum2 += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr")), 0, _Var_Row("TafavotTatbighKalanshahr"))


                                ' HemayatGhazai comes from the ruling amount rescaled to the Sal
                                ' factor, as in the score pass, not from a form column.
                                sum2 += CLng(IIf(IsDBNull(_Var_Row("FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("FogholadeHemayatGhazai_Hokm")) / ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0) * _Var_Zarib)

                                If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor Then

                                    ' As in the ruling passes, Value is written only when the Sal
                                    ' ceiling exceeds sum1 + sum2.
                                    If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > sum1 + sum2 Then
                                        row("Value") = (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - sum1 - sum2)
                                    End If

                                Else


                                    If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > sum1 + sum2 Then
                                        ' This is the prorated form of the same gap, weighted by
                                        ' sum1's share. It uses the same arithmetic as the ruling
                                        ' pass.
                                        row("Value") = CLng(sum1 / (sum1 + sum2) * (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - sum1 - sum2))
                                    End If

                                End If

                            Else
                                ' Without the Last_Zarib switch, form scores are valued at the
                                ' factor for the Dtstart year, not the Sal factor.
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_Shoghl")), 0, _Var_Row("Score_Shoghl")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeModiriat")), 0, _Var_Row("Score_FogholadeModiriat")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_Shaghel")), 0, _Var_Row("Score_Shaghel")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("MabeoTefavoteT2BandZM87Isaragran")), 0, _Var_Row("MabeoTefavoteT2BandZM87Isaragran")))
                                ' With this switch, Vige is converted from the Sal factor to the
                                ' start-year factor. Example: 1,000,000 / 2,500 * 2,000 = 800,000.
                                If ClsGlobal._Form580_Vige_Calc_By_LastZaribYear Then
                                    sum1 += CLng(IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                Else
                                    sum1 += IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige"))
                                End If

                                ' For Tadil and BandYe98, a 1402 start uses 1401, any later start
                                ' uses 1400, and a start in 1401 or earlier uses its own year.
                                ' Example: 1403 gives 1400.
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_Tadil")), 0, _Var_Row("Score_Tadil")) * ClsGlobal.Calc_Zarib(IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) > 1401, IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) = 1402, 1401, 1400), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_TafavotBandYe98")), 0, _Var_Row("Score_TafavotBandYe98")) * ClsGlobal.Calc_Zarib(IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) > 1401, IIf(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) = 1402, 1401, 1400), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeSakhtiKar")), 0, _Var_Row("Score_FogholadeSakhtiKar")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl")), 0, _Var_Row("Score_FogholadeShoghl")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholAdeNeshanhaiDolai")), 0, _Var_Row("Score_FogholAdeNeshanhaiDolai")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_KhGang")), 0, _Var_Row("Score_KhGang")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeIsarGari")), 0, _Var_Row("Score_FogholadeIsarGari")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))

                                If ClsGlobal._Form580_Tarmim Then
                                    If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= ClsGlobal._Form580_Tarmim_From_Date Then
                                        If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) >= 14010701 And IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) < 14020101 Then
                                            If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim = True Then
                                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim")), 0, _Var_Row("Score_Tarmim")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                            End If
                                        Else
                                            sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim")), 0, _Var_Row("Score_Tarmim")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                        End If
                                    Else
                                        sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim")), 0, _Var_Row("Score_Tarmim")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                    End If
                                Else
                                    sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Tarmim")), 0, _Var_Row("Score_Tarmim")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                End If
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeTakhassosi")), 0, _Var_Row("Score_FogholadeTakhassosi")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeKhas")), 0, _Var_Row("Score_FogholadeKhas")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                sum1 += IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))
                                sum1 += IIf(IsDBNull(_Var_Row("TafavotTatbigh_Maghamat")), 0, _Var_Row("TafavotTatbigh_Maghamat"))
                                ' This pass reads the ruling column HadeaghlDaryafti_Hokm even
                                ' though it works from form columns.
                                sum1 += IIf(IsDBNull(_Var_Row("HadeaghlDaryafti_Hokm")), 0, _Var_Row("HadeaghlDaryafti_Hokm"))

                                ' If the Delete switch is on, a quarter of the minimum looked up
                                ' with the full Dtstart string goes to sum2. Otherwise, a quarter
                                ' of the form's own amount goes to sum1, for example 1,000,000
                                ' from 4,000,000.
                                If IIf(IsDBNull(_Var_Row("FogholadeIsarGari51")), 0, _Var_Row("FogholadeIsarGari51")) <> 0 Then
                                    If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                                        sum2 += CLng(Math.Round(ClsGlobal._Calc_Hadeaghal_Hoghogh(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) * 0.25))
                                    Else
                                        sum1 += CLng(IIf(IsDBNull(_Var_Row("FogholadeIsarGari51")), 0, _Var_Row("FogholadeIsarGari51")) * 0.25)
                                    End If
                                End If

                                If DtStart.Substring(0, 4) = 1401 And (DtStart.Substring(5, 2) > 7 And DtStart.Substring(5, 2) >= 1 Or DtStart.Substring(5, 2) = 7 And DtStart.Substring(5, 2) >= 2) Then

                                    If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 Then
                                        ' The fixed 1215 score is valued at the start-year factor
                                        ' here.
                                        sum2 += IIf(IIf(IsDBNull(_Var_Row("Aelemandi")), 0, _Var_Row("Aelemandi")) = 0, 0, 1215) * ClsGlobal.Calc_Zarib(DtStart.Substring(0, 4), 0)
                                        ' With the start-year factor in both numerator and
                                        ' denominator, this is exactly half of Olad. Example:
                                        ' 900,000 gives 450,000.
                                        sum2 += IIf(IsDBNull(_Var_Row("Olad")), 0, _Var_Row("Olad")) / (315 * 2 * ClsGlobal.Calc_Zarib(DtStart.Substring(0, 4), 0)) * 315 * ClsGlobal.Calc_Zarib(DtStart.Substring(0, 4), 0)
                                    Else
                                        sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Aelemandi")), 0, _Var_Row("Score_Aelemandi")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                        sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Olad")), 0, _Var_Row("Score_Olad")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                    End If

                                Else

                                    sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Aelemandi")), 0, _Var_Row("Score_Aelemandi")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))
                                    sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_Olad")), 0, _Var_Row("Score_Olad")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))

                                End If
                                ' The form base is moved from the Sal factor to the start-year
                                ' factor, part by part, each part rounded by CLng.
                                ' BadiAbohava_Hokm then follows that base's ratio to the ruling
                                ' base.
                                sum2 += CLng(IIf(IsDBNull(_Var_Row("BadiAbohava_Hokm")), 0, _Var_Row("BadiAbohava_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))) _
                                                   * (CLng(IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) _
                                                      + CLng(IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) _
                                                      + CLng(IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) _
                                                      + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))


                                sum2 += CLng(IIf(IsDBNull(_Var_Row("ToseaYafteh_Hokm")), 0, _Var_Row("ToseaYafteh_Hokm")) / (IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) + IIf(IsDBNull(_Var_Row("FogholadeModiriat_Hokm")), 0, _Var_Row("FogholadeModiriat_Hokm")) + IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) + IIf(IsDBNull(_Var_Row("TafavotTatbigh_Hokm")), 0, _Var_Row("TafavotTatbigh_Hokm"))) _
                                           * (CLng(IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) _
                                              + CLng(IIf(IsDBNull(_Var_Row("FogholadeModiriat")), 0, _Var_Row("FogholadeModiriat")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) _
                                              + CLng(IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) / _Var_Zarib * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0)) _
                                              + IIf(IsDBNull(_Var_Row("TafavotTatbigh")), 0, _Var_Row("TafavotTatbigh"))))

                                sum2 += IIf(IsDBNull(_Var_Row("TafavotTatbighSal90")), 0, _Var_Row("TafavotTatbighSal90"))
                                sum2 += IIf(IsDBNull(_Var_Row("TafavotTatbighKalanshahr")), 0, _Var_Row("TafavotTatbighKalanshahr"))

                                ' Here HemayatGhazai comes from its ruling score at the start-year
                                ' factor.
                                sum2 += CLng(IIf(IsDBNull(_Var_Row("Score_FogholadeHemayatGhazai_Hokm")), 0, _Var_Row("Score_FogholadeHemayatGhazai_Hokm")) * ClsGlobal.Calc_Zarib(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4), 0))

                                If ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor Then

                                    ' The ceiling here is looked up with the full Dtstart string.
                                    ' Unlike the other three comparisons, this branch writes 0
                                    ' explicitly when the ceiling does not exceed the totals.
                                    If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > sum1 + sum2 Then
                                        row("Value") = (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - sum1 - sum2)
                                    Else
                                        row("Value") = 0
                                    End If
                                Else


                                    If CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) > sum1 + sum2 Then
                                        row("Value") = CLng(sum1 / (sum1 + sum2) * (CLng(ClsGlobal._Calc_TafavotTatbigh_J_1_B_Alef_T_12(IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), ClsGlobal._Taahol._None, True) * TafavotTatbigh_J_1_B_Alef_T_12) - sum1 - sum2))
                                    Else
                                        row("Value") = 0
                                    End If
                                End If
                            End If


                            ' The form candidate gets the suffix containing فرم 580. Example: if
                            ' both candidates come to 0, only the ruling row stays.
                            row("Darsad") = 0
                            row("Msg") = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & " بر حسب مبالغ فرم 580"
                            row("TypeError") = 1
                            DV.Table = Tbl
                            DV.RowFilter = "Value=" & row("Value")
                            If DV.Count = 0 Then Tbl.Rows.Add(row)

                        End If

                    Else
                        ' Rows before 1401, rows with a zero Shoghl_Hokm, and runs with the Show
                        ' switch off all get this Value 0 row.
                        row = Tbl.NewRow
                        row("Darsad") = 0
                        row("Msg") = "حکم "
                        row("Value") = 0
                        row("TypeError") = 1
                        DV.Table = Tbl
                        DV.RowFilter = "Value=" & row("Value")
                        If DV.Count = 0 Then Tbl.Rows.Add(row)

                    End If

                    ' Every Value is scaled again, on top of the factor already applied to the
                    ' ceiling. CLng rounds halves to even, so 1,500,001 * 0.5 = 750,000.5 becomes
                    ' 750,000. A null Type counts as _Shaghel and is left unscaled.
                    If IIf(IsDBNull(_Var_Row("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then
                        For i As Integer = 0 To Tbl.Rows.Count - 1
                            Tbl.Rows(i)("Value") = CLng(Tbl.Rows(i)("Value") * 0.5)
                        Next
                    ElseIf IIf(IsDBNull(_Var_Row("Type")), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = ClsGlobal._TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full Then
                        For i As Integer = 0 To Tbl.Rows.Count - 1
                            Tbl.Rows(i)("Value") = CLng(Tbl.Rows(i)("Value") * 0.75)
                        Next
                    End If
                    Dim dv2 As New DataView()
                    dv2.Table = Tbl
                    ' This filter keeps rows whose Value differs from the result already stored on
                    ' the row, with 0 standing in for null.
                    dv2.RowFilter = "Value<>" & IIf(IsDBNull(_Var_Row("TafavotTatbigh_J_1_B_Alef_T_12")), 0, _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12"))
                    ' No differing row means either an empty table or every Value equal to the
                    ' stored result.
                    If dv2.Count = 0 Then
                        If Tbl.Rows.Count <> 0 Then
                            ' The end of a VB For is evaluated once, and deleting a row that was
                            ' only Added removes it at once. So each pass drops the current last
                            ' row. Example: 3 rows means two passes, leaving only row 0.
                            For k As Integer = 1 To Tbl.Rows.Count - 1
                                Tbl.Rows(Tbl.Rows.Count - 1).Delete()
                            Next

                            ' The surviving row gets the plain label and year, without a source
                            ' suffix.
                            Tbl.Rows(0)("Msg") = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)

                        Else
                            ' An empty table, for example after the four-Type branch, gets the
                            ' "حکم " Value 0 row.
                            row = Tbl.NewRow
                            row("Darsad") = 0
                            row("Msg") = "حکم "
                            row("Value") = 0
                            row("TypeError") = 1
                            DV.Table = Tbl
                            DV.RowFilter = "Value=" & row("Value")
                            If DV.Count = 0 Then Tbl.Rows.Add(row)
                        End If
                    ElseIf dv2.Count = 1 And Tbl.Rows.Count = 1 Then
                        Tbl.Rows(0)("Msg") = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4)

                    End If

                End If


            Catch ex As Exception
                ' The message shows the label, the start year and the exception text. The error is
                ' not passed on to the caller.
                MsgBox("خطا در محاسبه تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) & vbCrLf & ex.Message)
            End Try

        Else

            ' A Dtstart that is not 10 characters long gets only the "حکم " Value 0 row, and no
            ' calculation runs.
            row = Tbl.NewRow
            row("Darsad") = 0
            row("Msg") = "حکم "
            row("Value") = 0
            row("TypeError") = 1
            DV.Table = Tbl
            DV.RowFilter = "Value=" & row("Value")
            If DV.Count = 0 Then Tbl.Rows.Add(row)

        End If

        ' Every path reaches this return, including the one through the Catch.
        Return Tbl

    End Function

End Class
