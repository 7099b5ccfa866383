' Computes a Long amount by choosing a multiplier from hard-coded tables and applying it to
' _Var_Hogh. The multiplier is found by nested Select Case blocks keyed first on _Var_Post and
' _Var_Sal, and for the three school posts also on _Var_Maghta and _Var_Daraje. The
' _karshenasMasolKarshenasi post skips the tables and derives its factor from _Calc_FogholAdeJazb.
' On every other path the multiplier times 100 goes back to the caller as text through the ByRef
' _var_sharh. Any key combination the tables do not list leaves the multiplier at 0, so the method
' returns 0 instead of failing, and it reads and writes only its parameters and locals.
Partial Public Class ClsGlobal
    ''' <summary>
    ''' _Var_Sal picks the table row, and _Var_Hogh is the base that the chosen multiplier scales.
    ''' _var_sharh is ByRef so the caller receives the multiplier as text. _Var_Sal is ByVal, so the
    ''' school-post remap further down changes only the local copy and never the caller's variable.
    ''' _Var_Goroh and _Var_Madrak_View affect the result only on the _karshenasMasolKarshenasi
    ''' path. _Var_roz is read only by the school-post remap, and _Var_Daraje only by the
    ''' school-post tables.
    ''' </summary>
    Public Shared Function _Calc_FogholAdeJazbModiran(ByVal _Var_Sal As Integer, ByVal _Var_Goroh As Integer, ByVal _Var_Hogh As Long, ByVal _Var_Madrak_View As _Madrak_View, ByVal _Var_Maghta As _Maghta, ByVal _Var_Mah As Integer, ByVal _Var_Post As _Post, ByVal _Var_Daraje As Integer, ByVal _Var_roz As Integer, ByRef _var_sharh As String) As Long
        ' Holds the multiplier applied to _Var_Hogh. It is a Double, so table entries such as 0.41
        ' are binary approximations, and the conversion to Long on return rounds the product back
        ' to whole units.
        Dim _var_darsad As Double
        ' Receives the converted form of _Var_Madrak_View. It is read only when the call is
        ' forwarded to _Calc_FogholAdeJazb.
        Dim _Var_Madrak As _Madrak

        ' The conversion runs before _Var_Post is inspected, so it happens on every call, even
        ' though only one branch reads its result.
        _Var_Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        ' Starting at 0 is the fallback for every lookup below. An unlisted _Var_Post, _Var_Sal,
        ' _Var_Maghta or _Var_Daraje leaves this value in place, so the method returns 0 and
        ' _var_sharh becomes "0" rather than an error being raised.
        _var_darsad = 0

        ' The first dispatch is on _Var_Post. The first five branches key the multiplier on
        ' _Var_Sal alone. _karshenasMasolKarshenasi returns at once through another calculation.
        ' The three school posts add _Var_Maghta and _Var_Daraje as further keys. A post not named
        ' in any Case falls through with the multiplier still 0.
        Select Case _Var_Post
            ' For _ReisSazman each _Var_Sal value maps to one multiplier, and runs of consecutive
            ' values share one. Example: _Var_Sal 1385 with _Var_Hogh 2,000,000 picks 1.08 and
            ' returns 2,160,000, and _var_sharh receives the text of 1.08 times 100. Values below
            ' 1374 or above 1387 match nothing and keep 0.
            Case _Post._ReisSazman
                Select Case _Var_Sal
                    Case 1374 : _var_darsad = 0.6
                    Case 1375, 1376, 1377, 1378, 1379, 1380 : _var_darsad = 0.8
                    Case 1381, 1382, 1383 : _var_darsad = 0.88
                    Case 1384, 1385, 1386 : _var_darsad = 1.08
                    Case 1387 : _var_darsad = 1.13

                End Select
            ' _MasolOrdogah has entries only for 1385, 1386 and 1387. Any other _Var_Sal returns 0
            ' for this post.
            Case _Post._MasolOrdogah
                Select Case _Var_Sal
                    Case 1385 : _var_darsad = 0.68
                    Case 1386, 1387 : _var_darsad = 0.72
                End Select

            ' _ModirKol covers 1374 to 1387 with its own values. For example, 1377 through 1380
            ' all give 0.7, so _Var_Hogh 1,500,000 yields 1,050,000 once the Double product is
            ' rounded to Long.
            Case _Post._ModirKol
                Select Case _Var_Sal
                    Case 1374 : _var_darsad = 0.35
                    Case 1375, 1376 : _var_darsad = 0.6
                    Case 1377, 1378, 1379, 1380 : _var_darsad = 0.7
                    Case 1381, 1382, 1383 : _var_darsad = 0.78
                    Case 1384, 1385, 1386 : _var_darsad = 0.98
                    Case 1387 : _var_darsad = 1.03
                End Select
            ' Because the two posts are listed in one Case, either value of _Var_Post reaches the
            ' same _Var_Sal lookup. Giving one of them different numbers means splitting this Case
            ' into two and copying the table.
            Case _Post._MoaavenModirKol, _Post._SarparastHastehGozinesh
                Select Case _Var_Sal
                    Case 1374 : _var_darsad = 0.3
                    Case 1375, 1376 : _var_darsad = 0.4
                    Case 1377, 1378 : _var_darsad = 0.6
                    Case 1379, 1380 : _var_darsad = 0.65
                    Case 1381, 1382, 1383 : _var_darsad = 0.73
                    Case 1384, 1385, 1386 : _var_darsad = 0.93
                    Case 1387 : _var_darsad = 0.98
                End Select
            ' _ReisEdarAmozeshVaParvaresh uses the same _Var_Sal grouping as the previous branch
            ' (1374, 1375–1376, 1377–1378, 1379–1380, 1381–1383, 1384–1386, 1387) but with its own
            ' values. For example, 1381 gives 0.68.
            Case _Post._ReisEdarAmozeshVaParvaresh
                Select Case _Var_Sal
                    Case 1374 : _var_darsad = 0.25
                    Case 1375, 1376 : _var_darsad = 0.3
                    Case 1377, 1378 : _var_darsad = 0.55
                    Case 1379, 1380 : _var_darsad = 0.6
                    Case 1381, 1382, 1383 : _var_darsad = 0.68
                    Case 1384, 1385, 1386 : _var_darsad = 0.88
                    Case 1387 : _var_darsad = 0.93
                End Select
            ' This post does not use the tables. It returns directly, so the assignment to
            ' _var_sharh at the end never runs for it, and the caller's _var_sharh keeps whatever
            ' value it had before the call.
            Case _Post._karshenasMasolKarshenasi
                ' The value from _Calc_FogholAdeJazb is increased by 5 and scaled by 0.01 before
                ' it multiplies _Var_Hogh. If it returned 20, the factor would be 0.25, and
                ' _Var_Hogh 1,000,000 would give 250,000. The forwarded arguments are _Var_Sal
                ' (still unmodified, since the remap below has not run), _Var_Goroh, 0, the
                ' converted _Var_Madrak, _Var_Maghta, _Var_Mah, the literal 21 and an empty
                ' string. _Var_Daraje and _Var_roz are not passed on.
                Return ((_Calc_FogholAdeJazb(_Var_Sal, _Var_Goroh, 0, _Var_Madrak, _Var_Maghta, _Var_Mah, 21, "") + 5) * 0.01) * _Var_Hogh
            ' The three school posts share the remap below. They then choose a table by
            ' _Var_Maghta, split again by _Var_Post, then by _Var_Sal and finally by _Var_Daraje.
            ' All four keys must match a listed Case with a non-zero entry for the result to be
            ' non-zero.
            Case _Post._ModirMadreseh, _Post._MoaavenMadreseh, _Post._Modir_Amozegar
                ' A _Var_Sal of 1382 is replaced by 1381 or 1383, because no school table below
                ' has a row of values for 1382. And binds tighter than Or, so the test is:
                ' _Var_Mah below 11, or _Var_Mah equal to 11 with _Var_roz below 22. Example:
                ' _Var_Mah 11 with _Var_roz 21 becomes 1381, and _Var_Mah 4 with any _Var_roz also
                ' becomes 1381.
                If _Var_Sal = 1382 And ((_Var_Mah < 11) Or _Var_Mah = 11 And _Var_roz < 22) Then
                    _Var_Sal = 1381
                ElseIf _Var_Sal = 1382 Then
                    _Var_Sal = 1383
                End If
                ' _Var_Maghta picks one of five table groups. The three Estesnaii values share one
                ' group, and TarBiatMoal and Pishdaneshgahi share another. Any other _Var_Maghta
                ' leaves the multiplier at 0.
                Select Case _Var_Maghta
                    ' In this group the 1376 rows list _Var_Daraje up to 10, while the later rows
                    ' stop at 9. A _Var_Daraje of 10 is therefore non-zero only when _Var_Sal is
                    ' 1376.
                    Case _Maghta.ebtedaii
                        ' The outer branch already limited _Var_Post to the three school posts.
                        ' This inner Select only separates _ModirMadreseh and _Modir_Amozegar,
                        ' which share one set of values, from _MoaavenMadreseh.
                        Select Case _Var_Post
                            Case _Post._ModirMadreseh, _Post._Modir_Amozegar
                                ' Only 1376 and 1379 to 1387 have rows here. 1374, 1375 and
                                ' anything above 1387 are not listed and keep 0.
                                Select Case _Var_Sal
                                    Case 1376
                                        ' Each _Var_Daraje from 1 to 10 adds 0.01, running from
                                        ' 0.41 to 0.5. For example, _Var_Daraje 3 gives 0.43, so
                                        ' _Var_Hogh 1,000,000 returns 430,000. A _Var_Daraje of 0
                                        ' or 11 matches nothing and returns 0.
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.41
                                            Case 2 : _var_darsad = 0.42
                                            Case 3 : _var_darsad = 0.43
                                            Case 4 : _var_darsad = 0.44
                                            Case 5 : _var_darsad = 0.45
                                            Case 6 : _var_darsad = 0.46
                                            Case 7 : _var_darsad = 0.47
                                            Case 8 : _var_darsad = 0.48
                                            Case 9 : _var_darsad = 0.49
                                            Case 10 : _var_darsad = 0.5
                                        End Select
                                    ' From this row on, the values move in steps rather than one
                                    ' per grade: grades 1–3 share 0.62, grade 4 is 0.64, grades
                                    ' 5–6 share 0.65, and grades 7–9 share 0.67. There is no entry
                                    ' for 10, so 10 returns 0 here.
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.62
                                            Case 2 : _var_darsad = 0.62
                                            Case 3 : _var_darsad = 0.62
                                            Case 4 : _var_darsad = 0.64
                                            Case 5 : _var_darsad = 0.65
                                            Case 6 : _var_darsad = 0.65
                                            Case 7 : _var_darsad = 0.67
                                            Case 8 : _var_darsad = 0.67
                                            Case 9 : _var_darsad = 0.67
                                        End Select
                                    ' The 1381 row keeps the same step pattern as 1379–1380, with
                                    ' each value raised by 0.15. A 1382 call whose _Var_Mah and
                                    ' _Var_roz fall before the cut-off lands in this row after the
                                    ' remap.
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.77
                                            Case 2 : _var_darsad = 0.77
                                            Case 3 : _var_darsad = 0.77
                                            Case 4 : _var_darsad = 0.79
                                            Case 5 : _var_darsad = 0.8
                                            Case 6 : _var_darsad = 0.8
                                            Case 7 : _var_darsad = 0.82
                                            Case 8 : _var_darsad = 0.82
                                            Case 9 : _var_darsad = 0.82
                                        End Select
                                    ' 1383 also receives the later-dated 1382 calls. The step
                                    ' pattern is unchanged, and each value is 0.03 above the 1381
                                    ' row; for example, _Var_Daraje 5 gives 0.83.
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.8
                                            Case 2 : _var_darsad = 0.8
                                            Case 3 : _var_darsad = 0.8
                                            Case 4 : _var_darsad = 0.82
                                            Case 5 : _var_darsad = 0.83
                                            Case 6 : _var_darsad = 0.83
                                            Case 7 : _var_darsad = 0.85
                                            Case 8 : _var_darsad = 0.85
                                            Case 9 : _var_darsad = 0.85
                                        End Select
                                    ' 1384 keeps the step pattern with each value 0.2 above 1383.
                                    ' Grade 7 gives 1.05, so the result exceeds _Var_Hogh: 800,000
                                    ' returns 840,000.
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1
                                            Case 2 : _var_darsad = 1
                                            Case 3 : _var_darsad = 1
                                            Case 4 : _var_darsad = 1.02
                                            Case 5 : _var_darsad = 1.03
                                            Case 6 : _var_darsad = 1.03
                                            Case 7 : _var_darsad = 1.05
                                            Case 8 : _var_darsad = 1.05
                                            Case 9 : _var_darsad = 1.05
                                        End Select
                                    ' Three _Var_Sal values share this row, each entry 0.1 above
                                    ' 1384. _Var_Daraje 5 with _Var_Hogh 12,345 gives 1.13 ×
                                    ' 12,345 = 13,949.85, which is returned as 13,950 because the
                                    ' conversion to Long rounds rather than truncates.
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.1
                                            Case 2 : _var_darsad = 1.1
                                            Case 3 : _var_darsad = 1.1
                                            Case 4 : _var_darsad = 1.12
                                            Case 5 : _var_darsad = 1.13
                                            Case 6 : _var_darsad = 1.13
                                            Case 7 : _var_darsad = 1.15
                                            Case 8 : _var_darsad = 1.15
                                            Case 9 : _var_darsad = 1.15
                                        End Select
                                    ' Listing these values with an empty body has the same outcome
                                    ' as not listing them: the multiplier stays 0.
                                    Case 1377, 1378, 1382

                                End Select

                            ' For _MoaavenMadreseh in this group, grades 1 to 3 are listed
                            ' explicitly with 0 in every row. Those grades therefore return 0,
                            ' just as an unlisted grade would.
                            Case _Post._MoaavenMadreseh
                                Select Case _Var_Sal
                                    ' The 1376 row rises by 0.01 per grade, from 0.4 at grade 4 to
                                    ' 0.46 at grade 10. It begins at grade 4, unlike the
                                    ' _ModirMadreseh row, which starts at grade 1.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0
                                            Case 2 : _var_darsad = 0
                                            Case 3 : _var_darsad = 0
                                            Case 4 : _var_darsad = 0.4
                                            Case 5 : _var_darsad = 0.41
                                            Case 6 : _var_darsad = 0.42
                                            Case 7 : _var_darsad = 0.43
                                            Case 8 : _var_darsad = 0.44
                                            Case 9 : _var_darsad = 0.45
                                            Case 10 : _var_darsad = 0.46
                                        End Select
                                    ' Grades 4–6 share one value and grades 7–9 another, 0.03
                                    ' higher. This two-step shape repeats in every later row of
                                    ' the block, and none of those rows lists grade 10.
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0
                                            Case 2 : _var_darsad = 0
                                            Case 3 : _var_darsad = 0
                                            Case 4 : _var_darsad = 0.56
                                            Case 5 : _var_darsad = 0.56
                                            Case 6 : _var_darsad = 0.56
                                            Case 7 : _var_darsad = 0.59
                                            Case 8 : _var_darsad = 0.59
                                            Case 9 : _var_darsad = 0.59
                                        End Select
                                    ' Both steps of the 1381 row sit 0.15 above the 1379–1380 row:
                                    ' 0.71 and 0.74 against 0.56 and 0.59.
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0
                                            Case 2 : _var_darsad = 0
                                            Case 3 : _var_darsad = 0
                                            Case 4 : _var_darsad = 0.71
                                            Case 5 : _var_darsad = 0.71
                                            Case 6 : _var_darsad = 0.71
                                            Case 7 : _var_darsad = 0.74
                                            Case 8 : _var_darsad = 0.74
                                            Case 9 : _var_darsad = 0.74
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0
                                            Case 2 : _var_darsad = 0
                                            Case 3 : _var_darsad = 0
                                            Case 4 : _var_darsad = 0.74
                                            Case 5 : _var_darsad = 0.74
                                            Case 6 : _var_darsad = 0.74
                                            Case 7 : _var_darsad = 0.77
                                            Case 8 : _var_darsad = 0.77
                                            Case 9 : _var_darsad = 0.77
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0
                                            Case 2 : _var_darsad = 0
                                            Case 3 : _var_darsad = 0
                                            Case 4 : _var_darsad = 0.94
                                            Case 5 : _var_darsad = 0.94
                                            Case 6 : _var_darsad = 0.94
                                            Case 7 : _var_darsad = 0.97
                                            Case 8 : _var_darsad = 0.97
                                            Case 9 : _var_darsad = 0.97
                                        End Select
                                    ' This row, reached by 1385, 1386 and 1387, ends the
                                    ' _MoaavenMadreseh block. Any other _Var_Sal, including 1377
                                    ' and 1378, falls out of the inner Select with 0, even though
                                    ' this block has no empty Case for them.
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0
                                            Case 2 : _var_darsad = 0
                                            Case 3 : _var_darsad = 0
                                            Case 4 : _var_darsad = 1.04
                                            Case 5 : _var_darsad = 1.04
                                            Case 6 : _var_darsad = 1.04
                                            Case 7 : _var_darsad = 1.07
                                            Case 8 : _var_darsad = 1.07
                                            Case 9 : _var_darsad = 1.07
                                        End Select
                                End Select
                        End Select
                    ' The rahnamii group uses the same post split and the same _Var_Sal rows as
                    ' the ebtedaii group, but its grade steps differ. After 1376, grades 1–2 share
                    ' one value and grades 3–9 share another.
                    Case _Maghta.rahnamii
                        Select Case _Var_Post
                            Case _Post._ModirMadreseh, _Post._Modir_Amozegar
                                Select Case _Var_Sal
                                    ' Grades 1 to 7 rise by 0.01 from 0.44. Grades 8 and 9 are
                                    ' listed with 0 and grade 10 is not listed, so all three
                                    ' return 0.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.44
                                            Case 2 : _var_darsad = 0.45
                                            Case 3 : _var_darsad = 0.46
                                            Case 4 : _var_darsad = 0.47
                                            Case 5 : _var_darsad = 0.48
                                            Case 6 : _var_darsad = 0.49
                                            Case 7 : _var_darsad = 0.5
                                            ' Grades 8 and 9 give 0 here, although the 1379–1380
                                            ' row gives them 0.68, so the result for those grades
                                            ' goes straight from 0 to 0.68 between rows.
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    ' Every row after 1376 in this block holds exactly two values,
                                    ' one for grades 1–2 and one for grades 3–9. For example,
                                    ' grade 9 in 1380 gives 0.68, so _Var_Hogh 500,000 returns
                                    ' 340,000.
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.65
                                            ' Grades 1 and 2 hold 0.65 while grade 3 holds 0.68.
                                            ' The grades are separate entries and are not derived
                                            ' from one another.
                                            Case 2 : _var_darsad = 0.65
                                            Case 3 : _var_darsad = 0.68
                                            Case 4 : _var_darsad = 0.68
                                            Case 5 : _var_darsad = 0.68
                                            Case 6 : _var_darsad = 0.68
                                            Case 7 : _var_darsad = 0.68
                                            Case 8 : _var_darsad = 0.68
                                            Case 9 : _var_darsad = 0.68
                                        End Select
                                    ' Early-dated 1382 calls are remapped to this row, as in the
                                    ' other groups. Its lower value, 0.79, sits 0.04 below its
                                    ' upper value, 0.83.
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.79
                                            Case 2 : _var_darsad = 0.79
                                            Case 3 : _var_darsad = 0.83
                                            Case 4 : _var_darsad = 0.83
                                            Case 5 : _var_darsad = 0.83
                                            Case 6 : _var_darsad = 0.83
                                            Case 7 : _var_darsad = 0.83
                                            Case 8 : _var_darsad = 0.83
                                            Case 9 : _var_darsad = 0.83
                                        End Select
                                    ' The two values of 1383 rise by different amounts from 1381:
                                    ' the lower by 0.03 to 0.82, the upper by 0.02 to 0.85.
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.82
                                            Case 2 : _var_darsad = 0.82
                                            Case 3 : _var_darsad = 0.85
                                            Case 4 : _var_darsad = 0.85
                                            Case 5 : _var_darsad = 0.85
                                            Case 6 : _var_darsad = 0.85
                                            Case 7 : _var_darsad = 0.85
                                            Case 8 : _var_darsad = 0.85
                                            Case 9 : _var_darsad = 0.85
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.02
                                            Case 2 : _var_darsad = 1.02
                                            Case 3 : _var_darsad = 1.05
                                            Case 4 : _var_darsad = 1.05
                                            Case 5 : _var_darsad = 1.05
                                            Case 6 : _var_darsad = 1.05
                                            Case 7 : _var_darsad = 1.05
                                            Case 8 : _var_darsad = 1.05
                                            Case 9 : _var_darsad = 1.05
                                        End Select
                                    ' For 1385 to 1387, grade 1 or 2 gives 1.12 and any grade from
                                    ' 3 to 9 gives 1.15. Multipliers above 1 first appear at 1384
                                    ' in this block.
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.12
                                            Case 2 : _var_darsad = 1.12
                                            Case 3 : _var_darsad = 1.15
                                            Case 4 : _var_darsad = 1.15
                                            Case 5 : _var_darsad = 1.15
                                            Case 6 : _var_darsad = 1.15
                                            Case 7 : _var_darsad = 1.15
                                            Case 8 : _var_darsad = 1.15
                                            Case 9 : _var_darsad = 1.15
                                        End Select
                                    ' These _Var_Sal values, like any unlisted ones, leave the
                                    ' multiplier at 0 for _ModirMadreseh and _Modir_Amozegar in
                                    ' this group.
                                    Case 1377, 1378, 1382

                                End Select
                            ' Unlike the ebtedaii group, _MoaavenMadreseh here has non-zero values
                            ' from grade 1 onward. Its rows after 1376 hold the same numbers as
                            ' the _MoaavenMadreseh rows of the Estesnaii group further down, so
                            ' changing one copy leaves the other unchanged.
                            Case _Post._MoaavenMadreseh
                                Select Case _Var_Sal
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.4
                                            Case 2 : _var_darsad = 0.41
                                            Case 3 : _var_darsad = 0.42
                                            Case 4 : _var_darsad = 0.43
                                            Case 5 : _var_darsad = 0.44
                                            Case 6 : _var_darsad = 0.45
                                            Case 7 : _var_darsad = 0.46
                                            ' Grades 8 and 9 are explicitly 0 here, matching the
                                            ' _ModirMadreseh 1376 row of this group.
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.56
                                            Case 2 : _var_darsad = 0.56
                                            Case 3 : _var_darsad = 0.59
                                            Case 4 : _var_darsad = 0.59
                                            Case 5 : _var_darsad = 0.59
                                            Case 6 : _var_darsad = 0.59
                                            Case 7 : _var_darsad = 0.59
                                            Case 8 : _var_darsad = 0.59
                                            Case 9 : _var_darsad = 0.59
                                        End Select
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.71
                                            Case 2 : _var_darsad = 0.71
                                            Case 3 : _var_darsad = 0.74
                                            Case 4 : _var_darsad = 0.74
                                            Case 5 : _var_darsad = 0.74
                                            Case 6 : _var_darsad = 0.74
                                            Case 7 : _var_darsad = 0.74
                                            Case 8 : _var_darsad = 0.74
                                            Case 9 : _var_darsad = 0.74
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.74
                                            Case 2 : _var_darsad = 0.74
                                            Case 3 : _var_darsad = 0.77
                                            Case 4 : _var_darsad = 0.77
                                            Case 5 : _var_darsad = 0.77
                                            Case 6 : _var_darsad = 0.77
                                            Case 7 : _var_darsad = 0.77
                                            Case 8 : _var_darsad = 0.77
                                            Case 9 : _var_darsad = 0.77
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.94
                                            Case 2 : _var_darsad = 0.94
                                            Case 3 : _var_darsad = 0.97
                                            Case 4 : _var_darsad = 0.97
                                            Case 5 : _var_darsad = 0.97
                                            Case 6 : _var_darsad = 0.97
                                            Case 7 : _var_darsad = 0.97
                                            Case 8 : _var_darsad = 0.97
                                            Case 9 : _var_darsad = 0.97
                                        End Select
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.04
                                            Case 2 : _var_darsad = 1.04
                                            Case 3 : _var_darsad = 1.07
                                            Case 4 : _var_darsad = 1.07
                                            Case 5 : _var_darsad = 1.07
                                            Case 6 : _var_darsad = 1.07
                                            Case 7 : _var_darsad = 1.07
                                            Case 8 : _var_darsad = 1.07
                                            Case 9 : _var_darsad = 1.07
                                        End Select
                                End Select
                        End Select
                    ' The motevasete group uses the same _Var_Sal rows as the groups above. Its
                    ' 1376 rows climb by 0.01 across all nine grades, and no row lists grade 10.
                    Case _Maghta.motevasete
                        Select Case _Var_Post
                            ' For these two posts, the rows after 1376 use three tiers instead of
                            ' two: grades 1–2, grade 3, and grades 4–9, with grade 3 0.01 below
                            ' the top tier.
                            Case _Post._ModirMadreseh, _Post._Modir_Amozegar
                                Select Case _Var_Sal
                                    ' The 1376 row rises by 0.01 per grade from 0.5 at grade 1 to
                                    ' 0.58 at grade 9.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.5
                                            Case 2 : _var_darsad = 0.51
                                            Case 3 : _var_darsad = 0.52
                                            Case 4 : _var_darsad = 0.53
                                            Case 5 : _var_darsad = 0.54
                                            Case 6 : _var_darsad = 0.55
                                            Case 7 : _var_darsad = 0.56
                                            Case 8 : _var_darsad = 0.57
                                            Case 9 : _var_darsad = 0.58
                                        End Select
                                    ' Grade 3 gives 0.66 while grades 4 to 9 give 0.67. For
                                    ' _Var_Hogh 3,000,000 that is 1,980,000 against 2,010,000.
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.62
                                            Case 2 : _var_darsad = 0.62
                                            Case 3 : _var_darsad = 0.66
                                            Case 4 : _var_darsad = 0.67
                                            Case 5 : _var_darsad = 0.67
                                            Case 6 : _var_darsad = 0.67
                                            Case 7 : _var_darsad = 0.67
                                            Case 8 : _var_darsad = 0.67
                                            Case 9 : _var_darsad = 0.67
                                        End Select
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.77
                                            Case 2 : _var_darsad = 0.77
                                            Case 3 : _var_darsad = 0.81
                                            Case 4 : _var_darsad = 0.82
                                            Case 5 : _var_darsad = 0.82
                                            Case 6 : _var_darsad = 0.82
                                            Case 7 : _var_darsad = 0.82
                                            Case 8 : _var_darsad = 0.82
                                            Case 9 : _var_darsad = 0.82
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.8
                                            Case 2 : _var_darsad = 0.8
                                            Case 3 : _var_darsad = 0.84
                                            Case 4 : _var_darsad = 0.85
                                            Case 5 : _var_darsad = 0.85
                                            Case 6 : _var_darsad = 0.85
                                            Case 7 : _var_darsad = 0.85
                                            Case 8 : _var_darsad = 0.85
                                            Case 9 : _var_darsad = 0.85
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1
                                            Case 2 : _var_darsad = 1
                                            Case 3 : _var_darsad = 1.04
                                            Case 4 : _var_darsad = 1.05
                                            Case 5 : _var_darsad = 1.05
                                            Case 6 : _var_darsad = 1.05
                                            Case 7 : _var_darsad = 1.05
                                            Case 8 : _var_darsad = 1.05
                                            Case 9 : _var_darsad = 1.05
                                        End Select
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.1
                                            Case 2 : _var_darsad = 1.1
                                            Case 3 : _var_darsad = 1.14
                                            Case 4 : _var_darsad = 1.15
                                            Case 5 : _var_darsad = 1.15
                                            Case 6 : _var_darsad = 1.15
                                            Case 7 : _var_darsad = 1.15
                                            Case 8 : _var_darsad = 1.15
                                            Case 9 : _var_darsad = 1.15
                                        End Select
                                    ' As in the other groups, these _Var_Sal values have no row
                                    ' and return 0.
                                    Case 1377, 1378, 1382

                                End Select
                            ' _MoaavenMadreseh rows in this group have a fourth tier. In every row
                            ' after 1376, grade 9 is 0.01 above grades 4 to 8.
                            Case _Post._MoaavenMadreseh
                                Select Case _Var_Sal
                                    ' The 1376 row rises by 0.01 per grade, from 0.46 to 0.54.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.46
                                            Case 2 : _var_darsad = 0.47
                                            Case 3 : _var_darsad = 0.48
                                            Case 4 : _var_darsad = 0.49
                                            Case 5 : _var_darsad = 0.5
                                            Case 6 : _var_darsad = 0.51
                                            Case 7 : _var_darsad = 0.52
                                            Case 8 : _var_darsad = 0.53
                                            Case 9 : _var_darsad = 0.54
                                        End Select
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.54
                                            Case 2 : _var_darsad = 0.54
                                            Case 3 : _var_darsad = 0.58
                                            Case 4 : _var_darsad = 0.59
                                            Case 5 : _var_darsad = 0.59
                                            Case 6 : _var_darsad = 0.59
                                            Case 7 : _var_darsad = 0.59
                                            Case 8 : _var_darsad = 0.59
                                            ' This grade-9 entry creates the fourth tier.
                                            ' _Var_Hogh 1,000,000 gives 600,000 here, against
                                            ' 590,000 for grades 4–8.
                                            Case 9 : _var_darsad = 0.6
                                        End Select
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.69
                                            Case 2 : _var_darsad = 0.69
                                            Case 3 : _var_darsad = 0.73
                                            Case 4 : _var_darsad = 0.74
                                            Case 5 : _var_darsad = 0.74
                                            Case 6 : _var_darsad = 0.74
                                            Case 7 : _var_darsad = 0.74
                                            Case 8 : _var_darsad = 0.74
                                            Case 9 : _var_darsad = 0.75
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.72
                                            Case 2 : _var_darsad = 0.72
                                            Case 3 : _var_darsad = 0.76
                                            Case 4 : _var_darsad = 0.77
                                            Case 5 : _var_darsad = 0.77
                                            Case 6 : _var_darsad = 0.77
                                            Case 7 : _var_darsad = 0.77
                                            Case 8 : _var_darsad = 0.77
                                            Case 9 : _var_darsad = 0.78
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.92
                                            Case 2 : _var_darsad = 0.92
                                            Case 3 : _var_darsad = 0.96
                                            Case 4 : _var_darsad = 0.97
                                            Case 5 : _var_darsad = 0.97
                                            Case 6 : _var_darsad = 0.97
                                            Case 7 : _var_darsad = 0.97
                                            Case 8 : _var_darsad = 0.97
                                            Case 9 : _var_darsad = 0.98
                                        End Select
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.02
                                            Case 2 : _var_darsad = 1.02
                                            Case 3 : _var_darsad = 1.06
                                            Case 4 : _var_darsad = 1.07
                                            Case 5 : _var_darsad = 1.07
                                            Case 6 : _var_darsad = 1.07
                                            Case 7 : _var_darsad = 1.07
                                            Case 8 : _var_darsad = 1.07
                                            Case 9 : _var_darsad = 1.08
                                        End Select
                                End Select
                        End Select
                    ' TarBiatMoal and Pishdaneshgahi share this group. Its rows rise grade by
                    ' grade through the lower grades instead of splitting into two or three tiers.
                    Case _Maghta.TarBiatMoal, _Maghta.Pishdaneshgahi
                        ' Only _ModirMadreseh and _MoaavenMadreseh are listed here.
                        ' _Modir_Amozegar reaches this Select but matches neither Case, so for
                        ' these two _Var_Maghta values it gets 0 for every _Var_Sal and
                        ' _Var_Daraje.
                        Select Case _Var_Post
                            Case _Post._ModirMadreseh
                                Select Case _Var_Sal
                                    ' The 1376 row gives 0.55 to 0.58 for grades 1 to 4 and then
                                    ' 0.6 for grade 5, a jump of 0.02. Grades 6 to 9 are 0.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.55
                                            Case 2 : _var_darsad = 0.56
                                            Case 3 : _var_darsad = 0.57
                                            Case 4 : _var_darsad = 0.58
                                            Case 5 : _var_darsad = 0.6
                                            ' In 1376, grades 6 to 9 return 0 for _ModirMadreseh,
                                            ' while from 1383 on they receive the top value of
                                            ' their row.
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    ' _ModirMadreseh has no 1379, 1380 or 1381 rows in this group,
                                    ' so 1383 is the next row after 1376. Here the value climbs
                                    ' 0.01 per grade to 0.85 at grade 6 and stays there through
                                    ' grade 9.
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.8
                                            Case 2 : _var_darsad = 0.81
                                            Case 3 : _var_darsad = 0.82
                                            Case 4 : _var_darsad = 0.83
                                            Case 5 : _var_darsad = 0.84
                                            Case 6 : _var_darsad = 0.85
                                            Case 7 : _var_darsad = 0.85
                                            Case 8 : _var_darsad = 0.85
                                            Case 9 : _var_darsad = 0.85
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1
                                            Case 2 : _var_darsad = 1.01
                                            Case 3 : _var_darsad = 1.02
                                            Case 4 : _var_darsad = 1.03
                                            Case 5 : _var_darsad = 1.04
                                            Case 6 : _var_darsad = 1.05
                                            Case 7 : _var_darsad = 1.05
                                            Case 8 : _var_darsad = 1.05
                                            Case 9 : _var_darsad = 1.05
                                        End Select
                                    ' This row rises by 0.01 up to grade 4 and then by 0.02 to
                                    ' 1.15 at grade 5, which grades 6 to 9 keep.
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.1
                                            Case 2 : _var_darsad = 1.11
                                            Case 3 : _var_darsad = 1.12
                                            Case 4 : _var_darsad = 1.13
                                            Case 5 : _var_darsad = 1.15
                                            Case 6 : _var_darsad = 1.15
                                            Case 7 : _var_darsad = 1.15
                                            Case 8 : _var_darsad = 1.15
                                            Case 9 : _var_darsad = 1.15
                                        End Select
                                    ' These six values return 0 for _ModirMadreseh here. Because
                                    ' 1381 is among them, an early-dated 1382 call remapped to
                                    ' 1381 returns 0, whereas a later-dated one remapped to 1383
                                    ' gets the 1383 row.
                                    Case 1377, 1378, 1379, 1380, 1381, 1382
                                End Select
                            ' For _MoaavenMadreseh, rows up to 1384 cover grades 1 to 5 only and
                            ' set grades 6 to 9 to 0. The 1385–1387 row instead carries 1.17
                            ' through grade 9.
                            Case _Post._MoaavenMadreseh
                                Select Case _Var_Sal
                                    ' In every row of this block the step from grade 4 to grade 5
                                    ' is 0.02, while each earlier step is 0.01. In 1376, for
                                    ' example, grade 4 gives 0.52 and grade 5 gives 0.54.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.49
                                            Case 2 : _var_darsad = 0.5
                                            Case 3 : _var_darsad = 0.51
                                            Case 4 : _var_darsad = 0.52
                                            Case 5 : _var_darsad = 0.54
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.54
                                            Case 2 : _var_darsad = 0.55
                                            Case 3 : _var_darsad = 0.56
                                            Case 4 : _var_darsad = 0.57
                                            Case 5 : _var_darsad = 0.59
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.69
                                            Case 2 : _var_darsad = 0.7
                                            Case 3 : _var_darsad = 0.71
                                            Case 4 : _var_darsad = 0.72
                                            Case 5 : _var_darsad = 0.74
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.72
                                            Case 2 : _var_darsad = 0.73
                                            Case 3 : _var_darsad = 0.74
                                            Case 4 : _var_darsad = 0.75
                                            Case 5 : _var_darsad = 0.77
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.92
                                            Case 2 : _var_darsad = 0.93
                                            Case 3 : _var_darsad = 0.94
                                            Case 4 : _var_darsad = 0.95
                                            Case 5 : _var_darsad = 0.97
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    ' 1385 to 1387 reach 1.17 at grade 5 and keep it for grades 6
                                    ' to 9. With _Var_Hogh 900,000 that returns 1,053,000.
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.12
                                            Case 2 : _var_darsad = 1.13
                                            Case 3 : _var_darsad = 1.14
                                            Case 4 : _var_darsad = 1.15
                                            Case 5 : _var_darsad = 1.17
                                            Case 6 : _var_darsad = 1.17
                                            Case 7 : _var_darsad = 1.17
                                            Case 8 : _var_darsad = 1.17
                                            Case 9 : _var_darsad = 1.17
                                        End Select
                                End Select
                        End Select
                    ' The three Estesnaii values share one group. From 1381 onward its rows hold
                    ' the same numbers as the rahnamii group for both post sets, so an edit to one
                    ' copy does not reach the other.
                    Case _Maghta.rahnamiiEstesnaii, _Maghta.motevaseteEstesnaii, _Maghta.ebtedaiEstesnaii
                        Select Case _Var_Post
                            ' The 1376 and 1379–1380 rows here differ from rahnamii: they stop at
                            ' grade 5 and set grades 6 to 9 to 0.
                            Case _Post._ModirMadreseh, _Post._Modir_Amozegar
                                Select Case _Var_Sal
                                    ' The 1376 row rises by 0.01 per grade from 0.46 to 0.5 over
                                    ' grades 1 to 5.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.46
                                            Case 2 : _var_darsad = 0.47
                                            Case 3 : _var_darsad = 0.48
                                            Case 4 : _var_darsad = 0.49
                                            Case 5 : _var_darsad = 0.5
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    ' Grades 1–2 give 0.65 and grades 3–5 give 0.68. Grades 6 to 9
                                    ' are listed with 0, unlike the rahnamii row, where they carry
                                    ' 0.68.
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.65
                                            Case 2 : _var_darsad = 0.65
                                            Case 3 : _var_darsad = 0.68
                                            Case 4 : _var_darsad = 0.68
                                            Case 5 : _var_darsad = 0.68
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    ' From 1381 on, the rows cover all nine grades again, with two
                                    ' tiers split between grades 2 and 3.
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.79
                                            Case 2 : _var_darsad = 0.79
                                            Case 3 : _var_darsad = 0.83
                                            Case 4 : _var_darsad = 0.83
                                            Case 5 : _var_darsad = 0.83
                                            Case 6 : _var_darsad = 0.83
                                            Case 7 : _var_darsad = 0.83
                                            Case 8 : _var_darsad = 0.83
                                            Case 9 : _var_darsad = 0.83
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.82
                                            Case 2 : _var_darsad = 0.82
                                            Case 3 : _var_darsad = 0.85
                                            Case 4 : _var_darsad = 0.85
                                            Case 5 : _var_darsad = 0.85
                                            Case 6 : _var_darsad = 0.85
                                            Case 7 : _var_darsad = 0.85
                                            Case 8 : _var_darsad = 0.85
                                            Case 9 : _var_darsad = 0.85
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.02
                                            Case 2 : _var_darsad = 1.02
                                            Case 3 : _var_darsad = 1.05
                                            Case 4 : _var_darsad = 1.05
                                            Case 5 : _var_darsad = 1.05
                                            Case 6 : _var_darsad = 1.05
                                            Case 7 : _var_darsad = 1.05
                                            Case 8 : _var_darsad = 1.05
                                            Case 9 : _var_darsad = 1.05
                                        End Select
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.12
                                            Case 2 : _var_darsad = 1.12
                                            Case 3 : _var_darsad = 1.15
                                            Case 4 : _var_darsad = 1.15
                                            Case 5 : _var_darsad = 1.15
                                            Case 6 : _var_darsad = 1.15
                                            Case 7 : _var_darsad = 1.15
                                            Case 8 : _var_darsad = 1.15
                                            Case 9 : _var_darsad = 1.15
                                        End Select
                                    ' As elsewhere, these _Var_Sal values are listed without a
                                    ' body and return 0.
                                    Case 1377, 1378, 1382
                                End Select

                            ' For _MoaavenMadreseh, only the 1376 row here limits itself to grades
                            ' 1 to 5. Every later row gives one value to grades 1–2 and a value
                            ' 0.03 higher to grades 3–9.
                            Case _Post._MoaavenMadreseh
                                Select Case _Var_Sal
                                    ' The 1376 row rises by 0.01 per grade from 0.42 to 0.46, and
                                    ' grades 6 to 9 are 0.
                                    Case 1376
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.42
                                            Case 2 : _var_darsad = 0.43
                                            Case 3 : _var_darsad = 0.44
                                            Case 4 : _var_darsad = 0.45
                                            Case 5 : _var_darsad = 0.46
                                            Case 6 : _var_darsad = 0
                                            Case 7 : _var_darsad = 0
                                            Case 8 : _var_darsad = 0
                                            Case 9 : _var_darsad = 0
                                        End Select
                                    Case 1379, 1380
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.56
                                            Case 2 : _var_darsad = 0.56
                                            Case 3 : _var_darsad = 0.59
                                            Case 4 : _var_darsad = 0.59
                                            Case 5 : _var_darsad = 0.59
                                            Case 6 : _var_darsad = 0.59
                                            Case 7 : _var_darsad = 0.59
                                            Case 8 : _var_darsad = 0.59
                                            Case 9 : _var_darsad = 0.59
                                        End Select
                                    Case 1381
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.71
                                            Case 2 : _var_darsad = 0.71
                                            Case 3 : _var_darsad = 0.74
                                            Case 4 : _var_darsad = 0.74
                                            Case 5 : _var_darsad = 0.74
                                            Case 6 : _var_darsad = 0.74
                                            Case 7 : _var_darsad = 0.74
                                            Case 8 : _var_darsad = 0.74
                                            Case 9 : _var_darsad = 0.74
                                        End Select
                                    Case 1383
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.74
                                            Case 2 : _var_darsad = 0.74
                                            Case 3 : _var_darsad = 0.77
                                            Case 4 : _var_darsad = 0.77
                                            Case 5 : _var_darsad = 0.77
                                            Case 6 : _var_darsad = 0.77
                                            Case 7 : _var_darsad = 0.77
                                            Case 8 : _var_darsad = 0.77
                                            Case 9 : _var_darsad = 0.77
                                        End Select
                                    Case 1384
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 0.94
                                            Case 2 : _var_darsad = 0.94
                                            Case 3 : _var_darsad = 0.97
                                            Case 4 : _var_darsad = 0.97
                                            Case 5 : _var_darsad = 0.97
                                            Case 6 : _var_darsad = 0.97
                                            Case 7 : _var_darsad = 0.97
                                            Case 8 : _var_darsad = 0.97
                                            Case 9 : _var_darsad = 0.97
                                        End Select
                                    ' In the last table row, 1385 to 1387 give 1.04 for grades 1–2
                                    ' and 1.07 for grades 3–9. For example, grade 4 with _Var_Hogh
                                    ' 700,000 returns 749,000.
                                    Case 1385, 1386, 1387
                                        Select Case _Var_Daraje
                                            Case 1 : _var_darsad = 1.04
                                            Case 2 : _var_darsad = 1.04
                                            Case 3 : _var_darsad = 1.07
                                            Case 4 : _var_darsad = 1.07
                                            Case 5 : _var_darsad = 1.07
                                            Case 6 : _var_darsad = 1.07
                                            Case 7 : _var_darsad = 1.07
                                            Case 8 : _var_darsad = 1.07
                                            Case 9 : _var_darsad = 1.07
                                        End Select
                                End Select
                        End Select

                End Select

        End Select

        ' Every path except _karshenasMasolKarshenasi reaches this line. The multiplier is scaled
        ' by 100 and converted to text with CStr, so a multiplier of 0.5 becomes "50" and the 0
        ' fallback becomes "0".
        _var_sharh = CStr(_var_darsad * 100)
        ' The Double product is narrowed to the Long return type by an implicit conversion, which
        ' compiles only with Option Strict Off. That conversion rounds to the nearest whole
        ' number, with halves going to the even neighbour. For example, 0.43 × 1,234,567 =
        ' 530,863.81 returns 530,864. A product outside the Long range would raise an
        ' OverflowException.
        Return (_var_darsad * _Var_Hogh)

    End Function


End Class
