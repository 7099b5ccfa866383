' Computes individual pay components for staff from calendar year, month, day, post, school level,
' grade and salary, each as a standalone shared function that returns a Long amount or a Double
' factor. Several functions are table lookups built from nested Select Case blocks, and inputs
' that match no branch generally yield 0. Some functions also write a text explanation or a
' percentage back through ByRef arguments. The university-equivalence path chains three functions:
' _Calc_Hamtarazi calls _Calc_HoghoghMabnaDaneshgah for a base amount and
' _Calc_FogholadeShoghDaneshgah for a multiplier, then pays the gap to a given salary. With Option
' Strict Off, Double results and numeric descriptions convert implicitly to Long and String, so
' fractional amounts are rounded to the nearest whole number (ties to even).
Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe
Imports System
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.SqlClient


Partial Public Class ClsGlobal

    ''' <summary>
    ''' Looks up a whole-number amount keyed by school level (_var_maghta), post, year and Daraje,
    ''' and also hands the same number back as text through _var_sharh. ModirMadreseh and
    ''' MoaavenMadreseh have tables at every level, and _Modir_Amozegar shares the ModirMadreseh
    ''' table only at ebtedaii. Any other post, a year outside 1370–1381 and 1383–1387, or a Daraje
    ''' outside 1–10 leaves the result at 0.
    ''' </summary>
    Public Shared Function _Calc_HaghMasoliat(ByVal _var_sal As Integer, ByVal _var_Daraje As Integer,
                                              ByVal _var_Post As _Post, ByVal _var_maghta As _Maghta,
                                              ByVal _var_mah As Integer, ByVal _var_Roz As Integer,
                                              ByRef _var_sharh As String) As Long


        ' Year 1382 is split at month 11, day 22, so no table needs its own 1382 rows. Earlier
        ' dates use the 1370–1381 tables and later dates use the 1383 tables. VB's And binds
        ' tighter than Or, so the test reads as month < 11, or month = 11 with day < 22. For
        ' example, 1382/11/21 becomes 1381, while 1382/11/22 and 1382/12/01 become 1383.
        If _var_sal = 1382 And (_var_mah < 11 Or _var_mah = 11 And _var_Roz < 22) Then
            _var_sal = 1381
        ElseIf _var_sal = 1382 Then
            _var_sal = 1383
        End If

        ' Starting at 0 means any combination with no matching Case at any nesting level returns
        ' 0.
        Dim _var_maghtoe As Integer = 0

        Select Case _var_maghta
            Case _Maghta.ebtedaii
                Select Case _var_Post
                    ' Both post values read the same rows here. In the earlier years every Daraje
                    ' from 1 to 10 gets 15.
                    Case _Post._ModirMadreseh, _Post._Modir_Amozegar
                        Select Case _var_sal
                            Case 1370 To 1381

                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 15
                                    Case 2
                                        _var_maghtoe = 15
                                    Case 3
                                        _var_maghtoe = 15
                                    Case 4
                                        _var_maghtoe = 15
                                    Case 5
                                        _var_maghtoe = 15
                                    Case 6
                                        _var_maghtoe = 15
                                    Case 7
                                        _var_maghtoe = 15
                                    Case 8
                                        _var_maghtoe = 15
                                    Case 9
                                        _var_maghtoe = 15
                                    Case 10
                                        _var_maghtoe = 15
                                End Select

                            ' In the later years Daraje 1–3 give 18 and Daraje 4–9 give 20. These
                            ' later rows stop at Daraje 9, so a Daraje of 10 leaves 0.
                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 18
                                    Case 2
                                        _var_maghtoe = 18
                                    Case 3
                                        _var_maghtoe = 18
                                    Case 4
                                        _var_maghtoe = 20
                                    Case 5
                                        _var_maghtoe = 20
                                    Case 6
                                        _var_maghtoe = 20
                                    Case 7
                                        _var_maghtoe = 20
                                    Case 8
                                        _var_maghtoe = 20
                                    Case 9
                                        _var_maghtoe = 20
                                End Select

                        End Select
                    ' For this post at ebtedaii, Daraje 1–3 are listed explicitly as 0 in both
                    ' periods. Only Daraje 4 and up earn an amount: 10 in the earlier years and 18
                    ' in the later years.
                    Case _Post._MoaavenMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 0
                                    Case 2
                                        _var_maghtoe = 0
                                    Case 3
                                        _var_maghtoe = 0
                                    Case 4
                                        _var_maghtoe = 10
                                    Case 5
                                        _var_maghtoe = 10
                                    Case 6
                                        _var_maghtoe = 10
                                    Case 7
                                        _var_maghtoe = 10
                                    Case 8
                                        _var_maghtoe = 10
                                    Case 9
                                        _var_maghtoe = 10
                                    Case 10
                                        _var_maghtoe = 10
                                End Select


                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 0
                                    Case 2
                                        _var_maghtoe = 0
                                    Case 3
                                        _var_maghtoe = 0
                                    Case 4
                                        _var_maghtoe = 18
                                    Case 5
                                        _var_maghtoe = 18
                                    Case 6
                                        _var_maghtoe = 18
                                    Case 7
                                        _var_maghtoe = 18
                                    Case 8
                                        _var_maghtoe = 18
                                    Case 9
                                        _var_maghtoe = 18
                                End Select
                        End Select
                End Select
            ' At rahnamii only the two school posts below are matched. Daraje 8 and above are
            ' listed as 0 in the manager tables.
            Case _Maghta.rahnamii
                Select Case _var_Post
                    Case _Post._ModirMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 15
                                    Case 2
                                        _var_maghtoe = 15
                                    Case 3
                                        _var_maghtoe = 15
                                    Case 4
                                        _var_maghtoe = 15
                                    Case 5
                                        _var_maghtoe = 15
                                    Case 6
                                        _var_maghtoe = 15
                                    Case 7
                                        _var_maghtoe = 15
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                    Case 10
                                        _var_maghtoe = 0
                                End Select

                            ' In these rows Daraje 1–2 give 18, Daraje 3–7 give 20, and Daraje
                            ' 8–10 give 0.
                            Case 1383, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 18
                                    Case 2
                                        _var_maghtoe = 18
                                    Case 3
                                        _var_maghtoe = 20
                                    Case 4
                                        _var_maghtoe = 20
                                    Case 5
                                        _var_maghtoe = 20
                                    Case 6
                                        _var_maghtoe = 20
                                    Case 7
                                        _var_maghtoe = 20
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                    Case 10
                                        _var_maghtoe = 0
                                End Select
                        End Select

                    ' The assistant at rahnamii gets a flat 12 for Daraje 1–7 in the earlier
                    ' years. In the later years it gets 16 for Daraje 1–3, 18 for 4–6 and 0 from
                    ' Daraje 7 up.
                    Case _Post._MoaavenMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 12
                                    Case 2
                                        _var_maghtoe = 12
                                    Case 3
                                        _var_maghtoe = 12
                                    Case 4
                                        _var_maghtoe = 12
                                    Case 5
                                        _var_maghtoe = 12
                                    Case 6
                                        _var_maghtoe = 12
                                    Case 7
                                        _var_maghtoe = 12
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                End Select


                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 16
                                    Case 2
                                        _var_maghtoe = 16
                                    Case 3
                                        _var_maghtoe = 16
                                    Case 4
                                        _var_maghtoe = 18
                                    Case 5
                                        _var_maghtoe = 18
                                    Case 6
                                        _var_maghtoe = 18
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                End Select
                        End Select
                End Select

            ' The motevasete manager rows follow the ebtedaii pattern for the earlier years (15
            ' for every Daraje). In the later years the step to 20 comes at Daraje 3 instead of
            ' Daraje 4.
            Case _Maghta.motevasete
                Select Case _var_Post
                    Case _Post._ModirMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 15
                                    Case 2
                                        _var_maghtoe = 15
                                    Case 3
                                        _var_maghtoe = 15
                                    Case 4
                                        _var_maghtoe = 15
                                    Case 5
                                        _var_maghtoe = 15
                                    Case 6
                                        _var_maghtoe = 15
                                    Case 7
                                        _var_maghtoe = 15
                                    Case 8
                                        _var_maghtoe = 15
                                    Case 9
                                        _var_maghtoe = 15
                                    Case 10
                                        _var_maghtoe = 15
                                End Select

                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 18
                                    Case 2
                                        _var_maghtoe = 18
                                    Case 3
                                        _var_maghtoe = 20
                                    Case 4
                                        _var_maghtoe = 20
                                    Case 5
                                        _var_maghtoe = 20
                                    Case 6
                                        _var_maghtoe = 20
                                    Case 7
                                        _var_maghtoe = 20
                                    Case 8
                                        _var_maghtoe = 20
                                    Case 9
                                        _var_maghtoe = 20
                                End Select
                        End Select

                    ' The assistant at motevasete gets 12 for every Daraje in the earlier years.
                    ' In the later years it gets 16 for Daraje 1–2 and 18 for Daraje 3–9.
                    Case _Post._MoaavenMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 12
                                    Case 2
                                        _var_maghtoe = 12
                                    Case 3
                                        _var_maghtoe = 12
                                    Case 4
                                        _var_maghtoe = 12
                                    Case 5
                                        _var_maghtoe = 12
                                    Case 6
                                        _var_maghtoe = 12
                                    Case 7
                                        _var_maghtoe = 12
                                    Case 8
                                        _var_maghtoe = 12
                                    Case 9
                                        _var_maghtoe = 12
                                    Case 10
                                        _var_maghtoe = 12
                                End Select


                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 16
                                    Case 2
                                        _var_maghtoe = 16
                                    Case 3
                                        _var_maghtoe = 18
                                    Case 4
                                        _var_maghtoe = 18
                                    Case 5
                                        _var_maghtoe = 18
                                    Case 6
                                        _var_maghtoe = 18
                                    Case 7
                                        _var_maghtoe = 18
                                    Case 8
                                        _var_maghtoe = 18
                                    Case 9
                                        _var_maghtoe = 18
                                End Select
                        End Select
                End Select
            ' TarBiatMoal and Pishdaneshgahi share one table. Only Daraje 1–5 receive an amount
            ' and Daraje 6 and above are listed as 0. The manager gets 18 then 20, and the
            ' assistant gets 15 then 18.
            Case _Maghta.TarBiatMoal, _Maghta.Pishdaneshgahi
                Select Case _var_Post
                    Case _Post._ModirMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 18
                                    Case 2
                                        _var_maghtoe = 18
                                    Case 3
                                        _var_maghtoe = 18
                                    Case 4
                                        _var_maghtoe = 18
                                    Case 5
                                        _var_maghtoe = 18
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                    Case 10
                                        _var_maghtoe = 0
                                End Select

                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 20
                                    Case 2
                                        _var_maghtoe = 20
                                    Case 3
                                        _var_maghtoe = 20
                                    Case 4
                                        _var_maghtoe = 20
                                    Case 5
                                        _var_maghtoe = 20
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                End Select
                        End Select
                    Case _Post._MoaavenMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 15
                                    Case 2
                                        _var_maghtoe = 15
                                    Case 3
                                        _var_maghtoe = 15
                                    Case 4
                                        _var_maghtoe = 15
                                    Case 5
                                        _var_maghtoe = 15
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                    Case 10
                                        _var_maghtoe = 0
                                End Select

                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 18
                                    Case 2
                                        _var_maghtoe = 18
                                    Case 3
                                        _var_maghtoe = 18
                                    Case 4
                                        _var_maghtoe = 18
                                    Case 5
                                        _var_maghtoe = 18
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                End Select
                        End Select
                End Select
            ' The three Estesnaii levels share one table with the same cutoff at Daraje 5. The
            ' manager gets 15 in the earlier years and 20 in the later years; the assistant gets
            ' 12 and then 18.
            Case _Maghta.ebtedaiEstesnaii, _Maghta.rahnamiiEstesnaii, _Maghta.motevaseteEstesnaii
                Select Case _var_Post
                    Case _Post._ModirMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 15
                                    Case 2
                                        _var_maghtoe = 15
                                    Case 3
                                        _var_maghtoe = 15
                                    Case 4
                                        _var_maghtoe = 15
                                    Case 5
                                        _var_maghtoe = 15
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                    Case 10
                                        _var_maghtoe = 0
                                End Select

                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 20
                                    Case 2
                                        _var_maghtoe = 20
                                    Case 3
                                        _var_maghtoe = 20
                                    Case 4
                                        _var_maghtoe = 20
                                    Case 5
                                        _var_maghtoe = 20
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                End Select
                        End Select
                    Case _Post._MoaavenMadreseh
                        Select Case _var_sal
                            Case 1370 To 1381
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 12
                                    Case 2
                                        _var_maghtoe = 12
                                    Case 3
                                        _var_maghtoe = 12
                                    Case 4
                                        _var_maghtoe = 12
                                    Case 5
                                        _var_maghtoe = 12
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                    Case 10
                                        _var_maghtoe = 0
                                End Select

                            Case 1383, 1384, 1385, 1386, 1387
                                Select Case _var_Daraje
                                    Case 1
                                        _var_maghtoe = 18
                                    Case 2
                                        _var_maghtoe = 18
                                    Case 3
                                        _var_maghtoe = 18
                                    Case 4
                                        _var_maghtoe = 18
                                    Case 5
                                        _var_maghtoe = 18
                                    Case 6
                                        _var_maghtoe = 0
                                    Case 7
                                        _var_maghtoe = 0
                                    Case 8
                                        _var_maghtoe = 0
                                    Case 9
                                        _var_maghtoe = 0
                                End Select
                        End Select

                End Select

        End Select
        ' Under Option Strict Off the Integer converts to its decimal text, so the caller's string
        ' becomes for example "18". This replaces whatever the string held before, and it also
        ' happens when the result is 0.
        _var_sharh = _var_maghtoe
        Return _var_maghtoe
    End Function

    ''' <summary>
    ''' Computes an amount whose source depends on the year. For 1386 it comes from a salary
    ''' bracket, optionally halved. For 1387 it is a multiple of the passed _Var_Maghtoe, and salary
    ''' is ignored. Every year before 1386 or after 1387 returns 0. _var_Sharh is replaced only in
    ''' 1386 and appended to only in 1387, so in other years the caller's text comes back untouched.
    ''' </summary>
    Public Shared Function _Calc_TarmimFogholadeJazb(ByVal _Var_Sal As Integer, ByVal _Var_hoghogh As Long,
                                                 ByVal _Var_Maghta As _Maghta, ByVal _Var_Rasteh As _Rasteh,
                                                 ByVal _var_Post As _Post,
                                                 ByVal _Var_Maghtoe As Long, ByRef _var_Sharh As String) As Long
        Dim _var_tarmimfoghaladejazb As Long = 0
        ' This post exits before _var_Sharh is touched, so the caller's description is kept and 0
        ' is returned for every year.
        If _var_Post = _Post._DaneshjoieMotaahedKhedmat Then Return 0
        ' For years before 1386 the amount is 0. For years after 1387, neither this chain nor the
        ' Select below assigns anything, so the variable also stays 0.
        If _Var_Sal < 1386 Then
            _var_tarmimfoghaladejazb = 0
        ElseIf _Var_Sal = 1386 Then
            ' The brackets are 300,000 wide, with the lower bound included and the upper bound
            ' excluded. The amount drops by 54,480 per bracket, from 544,800 (ten steps) down to
            ' 0. For example, a salary of 3,450,000, or exactly 3,300,000, lands in the
            ' 3,300,000–3,600,000 bracket and gets 435,840.
            If _Var_hoghogh < 3000000 Then
                _var_Sharh = "حقوق کم تر از 3000000"
                _var_tarmimfoghaladejazb = 544800
            ElseIf 3000000 <= _Var_hoghogh And _Var_hoghogh < 3300000 Then
                _var_Sharh = "حقوق بین 3000000 و 3300000"
                _var_tarmimfoghaladejazb = 490320
            ElseIf 3300000 <= _Var_hoghogh And _Var_hoghogh < 3600000 Then
                _var_Sharh = "حقوق بین 3300000 و 3600000"
                _var_tarmimfoghaladejazb = 435840
            ElseIf 3600000 <= _Var_hoghogh And _Var_hoghogh < 3900000 Then
                _var_Sharh = "حقوق بین 3600000 و 3900000"
                _var_tarmimfoghaladejazb = 381360
            ElseIf 3900000 <= _Var_hoghogh And _Var_hoghogh < 4200000 Then
                _var_Sharh = "حقوق بین 3900000 و 4200000"
                _var_tarmimfoghaladejazb = 326880
            ElseIf 4200000 <= _Var_hoghogh And _Var_hoghogh < 4500000 Then
                _var_Sharh = "حقوق بین 4200000 و 4500000"
                _var_tarmimfoghaladejazb = 272400
            ElseIf 4500000 <= _Var_hoghogh And _Var_hoghogh < 4800000 Then
                _var_Sharh = "حقوق بین 4500000 و 4800000"
                _var_tarmimfoghaladejazb = 217920
            ElseIf 4800000 <= _Var_hoghogh And _Var_hoghogh < 5100000 Then
                _var_Sharh = "حقوق بین 4800000 و 5100000"
                _var_tarmimfoghaladejazb = 163440
            ElseIf 5100000 <= _Var_hoghogh And _Var_hoghogh < 5400000 Then
                _var_Sharh = "حقوق بین 5100000 و 5400000"
                _var_tarmimfoghaladejazb = 108960
            ElseIf 5400000 <= _Var_hoghogh And _Var_hoghogh < 5700000 Then
                _var_Sharh = "حقوق بین 5400000 و 5700000"
                _var_tarmimfoghaladejazb = 54480
            Else
                ' A salary of 5,700,000 or more still receives a bracket label, but the amount is
                ' 0.
                _var_Sharh = "حقوق بیش تر از 5700000"
                _var_tarmimfoghaladejazb = 0
            End If
        End If
        Select Case _Var_Sal
            Case 1386
                ' Halving applies only when both the level and the Rasteh are edari. The `/`
                ' operator yields a Double that is stored back into the Long. Every bracket amount
                ' is even, so the result is exact; for example, 435,840 becomes 217,920.
                If _Var_Maghta = _Maghta.edari And _Var_Rasteh = _Rasteh.edari Then
                    _var_tarmimfoghaladejazb = _var_tarmimfoghaladejazb / 2
                End If
            Case 1387
                ' The 1386 branch did not run for this year, so this suffix is appended to
                ' whatever _var_Sharh held on entry. If the caller passed an empty string, only
                ' the suffix remains.
                _var_Sharh = _var_Sharh & "با احتساب ضریب سال قبل"
                ' The factor is 1.5 for an edari Rasteh and 1.25 otherwise. The Double product
                ' converts to Long with ties rounded to even. For example, _Var_Maghtoe of 18
                ' gives 27 or 22.5 → 22, and 10 gives 15 or 12.5 → 12.
                If _Var_Rasteh = _Rasteh.edari Then
                    _var_tarmimfoghaladejazb = _Var_Maghtoe * 1.5
                Else
                    _var_tarmimfoghaladejazb = _Var_Maghtoe * 1.25
                End If
        End Select
        Return _var_tarmimfoghaladejazb
    End Function

    ''' <summary>
    ''' Returns a percentage of _Var_Hoghogh chosen by year, and writes that percentage to
    ''' _var_Darsad_Vige. From 1399 on it also writes the percentage as text to _var_sharh. When no
    ''' branch returns, the result is 0 and _var_Darsad_Vige keeps the value the caller passed in.
    ''' _calc_Darsad_By_max only has an effect in the 1399 and later branches.
    ''' </summary>
    Public Shared Function _Calc_FogholAdeVizheh(ByVal _Var_Sal As Integer, ByVal _Var_mah As Integer, ByVal _Var_Hoghogh As Long,
                                                 ByVal _var_Rotbe As _Rotbe, ByVal _var_RotbeHerfei As _RotbeHerfei,
                                                 ByVal _Garade As Integer,
                                                 ByVal _Var_Course As _Course,
                                                 ByRef _var_Darsad_Vige As Double, ByVal _Form580_Vige_Calc_1400_By_Zarib_1399 As Boolean,
                                                 ByRef _var_sharh As String, ByRef _calc_Darsad_By_max As Boolean) As Long
        ' When the flag is set, years 1400 and later are computed with the 1399 table; earlier
        ' years are unaffected. The year is passed ByVal, so the caller's variable does not
        ' change.
        If _Form580_Vige_Calc_1400_By_Zarib_1399 And _Var_Sal >= 1400 Then
            _Var_Sal = 1399
        End If


        Select Case _Var_Sal
            Case 1383 To 1387
                ' Only these three Rotbe values pay in 1383–1387; any other Rotbe drops through to
                ' the final Return 0. Each product converts to Long with rounding to nearest; for
                ' example, 3,000,001 × 0.35 = 1,050,000.35 becomes 1,050,000.
                Select Case _var_Rotbe
                    Case _Rotbe.Arshad
                        _var_Darsad_Vige = 20
                        Return _Var_Hoghogh * 0.2
                    Case _Rotbe.Khobreh
                        _var_Darsad_Vige = 35
                        Return _Var_Hoghogh * 0.35
                    Case _Rotbe.Aali
                        _var_Darsad_Vige = 50
                        Return _Var_Hoghogh * 0.5
                End Select
            Case 1394
                ' In 1394 only month 12 pays. Every other month of that year falls through to 0.
                If _Var_mah = 12 Then
                    _var_Darsad_Vige = 28
                    Return _Var_Hoghogh * 0.28
                End If
            Case 1397 To 1398
                ' Because And binds tighter than Or, the bracketed part means 1397 after month 6,
                ' or any month of 1398, and the course must also be _Motavaseteh. So 1397 month 6
                ' gives 0 and month 7 pays. A salary of 10,000,000 gives 1,750,000. Math.Round
                ' without a mode rounds halves to even.
                If (_Var_Sal = 1397 And _Var_mah > 6 Or _Var_Sal = 1398) And _Var_Course = _Course._Motavaseteh Then
                    _var_Darsad_Vige = 17.5
                    Return Math.Round(17.5 * 0.01 * _Var_Hoghogh)
                End If

            Case 1399
                ' Each Garade from 0 to 5 sets a base percentage, and the _Ebtedai course adds one
                ' point through IIf. IIf returns Object, so with Option Strict Off the addition is
                ' resolved at run time. For example, Garade 3 with _Ebtedai gives 15, and a salary
                ' of 20,000,000 then yields 3,000,000. A Garade outside 0–5 leaves the caller's
                ' percentage in place unless the max flag overrides it.
                Select Case _Garade
                    Case 0
                        _var_Darsad_Vige = 0
                    Case 1
                        _var_Darsad_Vige = 9 + IIf(_Var_Course = _Course._Ebtedai, 1, 0)
                    Case 2
                        _var_Darsad_Vige = 11 + IIf(_Var_Course = _Course._Ebtedai, 1, 0)
                    Case 3
                        _var_Darsad_Vige = 14 + IIf(_Var_Course = _Course._Ebtedai, 1, 0)
                    Case 4
                        _var_Darsad_Vige = 17 + IIf(_Var_Course = _Course._Ebtedai, 1, 0)
                    Case 5
                        _var_Darsad_Vige = 20 + IIf(_Var_Course = _Course._Ebtedai, 1, 0)
                End Select
                ' The max flag replaces whatever the Garade produced with 21. This equals the top
                ' Garade plus the _Ebtedai point.
                If _calc_Darsad_By_max Then _var_Darsad_Vige = 21
                ' The percentage is written as its decimal text, for example "15", replacing the
                ' caller's description.
                _var_sharh = _var_Darsad_Vige
                Return _var_Darsad_Vige * 0.01 * _Var_Hoghogh
            Case 1400 To 1500
                ' From 1400 to 1500 there is no course bonus, and Garade 0 still earns 12. The max
                ' flag sets 27, the same as Garade 5. For example, Garade 2 on 10,000,000 returns
                ' 1,900,000.
                Select Case _Garade
                    Case 0
                        _var_Darsad_Vige = 12
                    Case 1
                        _var_Darsad_Vige = 18
                    Case 2
                        _var_Darsad_Vige = 19
                    Case 3
                        _var_Darsad_Vige = 24
                    Case 4
                        _var_Darsad_Vige = 26
                    Case 5
                        _var_Darsad_Vige = 27
                End Select
                If _calc_Darsad_By_max Then
                    _var_Darsad_Vige = 27
                End If
                _var_sharh = _var_Darsad_Vige
                Return _var_Darsad_Vige * 0.01 * _Var_Hoghogh
        End Select

        ' This return is reached when no branch returned: a year outside every Case, 1383–1387
        ' with an unlisted Rotbe, 1394 outside month 12, or 1397–1398 when the month or course
        ' test fails.
        Return 0
    End Function

    ''' <summary>
    ''' Builds a point count from a base value per Radif plus 5 points per Paye step. The point
    ''' count is then scaled by the year factor from Calc_Zarib_Daneshgah. For example, OstadYar
    ''' with Paye 3 gives 125 + 15 = 140 points. A Radif not listed keeps 0 points, so the result is
    ''' 0 whatever the factor.
    ''' </summary>
    Public Shared Function _Calc_HoghoghMabnaDaneshgah(ByVal _var_sal As Integer, ByVal _Paye As Integer, ByVal _Radif As _RadifHamtarazi) As Long
        Dim _var_Hoghoghmaba As Long = 0
        Select Case _Radif
            Case _RadifHamtarazi.MorabiAmozeshYar
                _var_Hoghoghmaba = 90 + _Paye * 5
            Case _RadifHamtarazi.morabi
                _var_Hoghoghmaba = 100 + _Paye * 5
            Case _RadifHamtarazi.OstadYar
                _var_Hoghoghmaba = 125 + _Paye * 5
            Case _RadifHamtarazi.DaneshYar
                _var_Hoghoghmaba = 145 + _Paye * 5
            Case _RadifHamtarazi.Ostad
                _var_Hoghoghmaba = 170 + _Paye * 5
        End Select

        ' Only this factor depends on the year, since the point count ignores _var_sal. The
        ' product is converted to Long on return.
        Return _var_Hoghoghmaba * Calc_Zarib_Daneshgah(_var_sal)
    End Function

    ''' <summary>
    ''' Returns a multiplier per Radif, not an amount, and the later period (after 1388) uses larger
    ''' multipliers. Dates before 1383/11/12 get 0. For example, OstadYar gets 0 on 1383/11/11, 5.6
    ''' on 1383/11/12, and 9 in 1389.
    ''' </summary>
    Public Shared Function _Calc_Fogholade_Vige_Daneshgah(ByVal _var_sal As Integer, ByVal _var_Mah As Integer, ByVal _var_Roz As Integer,
                                                  ByVal _Radif As _RadifHamtarazi) As Double
        ' From month 11, day 12 of 1383 through 1388, a fixed factor is returned per Radif. Years
        ' 1384 to 1388 qualify for any month and day.
        If (_var_sal > 1383 And _var_sal <= 1388) Or (_var_sal = 1383 And (_var_Mah > 11 Or (_var_Mah = 11 And _var_Roz >= 12))) Then
            Select Case _Radif
                Case _RadifHamtarazi.MorabiAmozeshYar
                    Return 3.6
                Case _RadifHamtarazi.morabi
                    Return 4
                Case _RadifHamtarazi.OstadYar
                    Return 5.6
                Case _RadifHamtarazi.DaneshYar
                    Return 5.2
                Case _RadifHamtarazi.Ostad
                    Return 4.8
            End Select
            ' Inside the window an unlisted Radif returns 0 at once. The later-period check could
            ' not match anyway, because the year is at most 1388 here.
            Return 0
        End If
        If _var_sal > 1388 Then
            Select Case _Radif
                Case _RadifHamtarazi.MorabiAmozeshYar
                    Return 6.5
                Case _RadifHamtarazi.morabi
                    Return 6.5
                Case _RadifHamtarazi.OstadYar
                    Return 9
                Case _RadifHamtarazi.DaneshYar
                    Return 8.5
                Case _RadifHamtarazi.Ostad
                    Return 7.7
            End Select
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Returns a multiplier per year and Radif. Years 1374 and 1375 share one set of values and
    ''' 1376 has its own. In those three years MorabiAmozeshYar and Ostad have no entry and fall
    ''' through to 0.
    ''' </summary>
    Public Shared Function _Calc_FogholadeShoghDaneshgah(ByVal _var_sal As Integer, ByVal _Radif As _RadifHamtarazi) As Double
        Dim _var_fogholades As Long = 0
        Select Case _var_sal
            Case 1374, 1375
                Select Case _Radif
                    Case _RadifHamtarazi.morabi
                        Return 1.5
                    Case _RadifHamtarazi.OstadYar
                        Return 1.85
                    Case _RadifHamtarazi.DaneshYar
                        Return 2.6

                End Select
            Case 1376
                Select Case _Radif
                    Case _RadifHamtarazi.morabi
                        Return 1.8
                    Case _RadifHamtarazi.OstadYar
                        Return 2.25
                    Case _RadifHamtarazi.DaneshYar
                        Return 2.87

                End Select
            ' Case Else covers every year before 1374 and after 1376. For example, both 1370 and
            ' 1390 give morabi 2.1 and Ostad 2.98.
            Case Else
                Select Case _Radif
                    Case _RadifHamtarazi.MorabiAmozeshYar
                        Return 1.77
                    Case _RadifHamtarazi.morabi
                        Return 2.1
                    Case _RadifHamtarazi.OstadYar
                        Return 2.6
                    Case _RadifHamtarazi.DaneshYar
                        Return 2.87
                    Case _RadifHamtarazi.Ostad
                        Return 2.98

                End Select
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Pays the shortfall between 80% of a university-equivalent amount and _Hoghogh. The
    ''' equivalent amount is the base from _Calc_HoghoghMabnaDaneshgah plus that base times the
    ''' _Calc_FogholadeShoghDaneshgah multiplier. It applies only when the degree reaches
    ''' Karshenasi_Arshad, and otherwise returns 0.
    ''' </summary>
    Public Shared Function _Calc_Hamtarazi(ByVal _var_sal As Integer, ByVal _Radif As _RadifHamtarazi,
                                           ByVal _Paye As _RadifHamtarazi, ByVal _Var_Goroh As Integer,
                                           ByVal _Var_Mah As Integer, ByVal _Var_Roz As Integer,
                                           ByVal _Var_Madrak_View As _Madrak_View,
                                           ByVal _Var_Maghta As _Maghta, ByVal _Hoghogh As Long) As Long
        Dim _Madrak As _Madrak
        _Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        ' This compares the enums' numeric values, so any _Madrak member whose value is at or
        ' above Karshenasi_Arshad qualifies.
        If _Madrak >= _Madrak.Karshenasi_Arshad Then
            Dim _Hoghoghmaba As Long
            Dim _fogholadeshog As Long
            ' _Paye is typed _RadifHamtarazi here but fills the Integer step parameter; Option
            ' Strict Off converts the enum to its underlying number.
            _Hoghoghmaba = _Calc_HoghoghMabnaDaneshgah(_var_sal, _Paye, _Radif)
            ' The Double product is stored in a Long, so it is rounded to the nearest whole number
            ' before the sum below is formed.
            _fogholadeshog = _Hoghoghmaba * _Calc_FogholadeShoghDaneshgah(_var_sal, _Radif)

            ' Example: a base of 1,000,000 with a morabi multiplier of 2.1 gives 2,100,000, and
            ' the sum of 3,100,000 × 0.8 is 2,480,000. A salary of 2,000,000 then returns 480,000,
            ' while a salary of 2,480,000 or more returns 0. Math.Floor drops any fraction left by
            ' the 0.8 factor.
            If Math.Floor((_Hoghoghmaba + _fogholadeshog) * 0.8) > _Hoghogh Then
                Return Math.Floor((_Hoghoghmaba + _fogholadeshog) * 0.8 - _Hoghogh)
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Pays 20% of the _Calc_Mabna value for group 8 in the given year, with a fixed description.
    ''' At the three Estesnaii levels only _AmozegarEstesnaii is paid; other posts there get 0 and
    ''' keep the caller's _var_sharh. Every other level pays whatever the post.
    ''' </summary>
    Public Shared Function _Calc_KomakHazineMaskan(ByVal _var_sal As Integer, ByVal _var_Mah As Integer, ByVal _var_Roz As Integer,
                                                   ByVal _Var_Post As _Post, ByVal _Var_Maghta As _Maghta, ByRef _var_sharh As String) As Long

        Dim _Hoghogh As Long = 0
        Select Case _Var_Maghta
            Case _Maghta.ebtedaiEstesnaii, _Maghta.rahnamiiEstesnaii, _Maghta.motevaseteEstesnaii
                Select Case _Var_Post
                    Case _Post._AmozegarEstesnaii
                        ' The Double product converts to Long with rounding to nearest, ties to
                        ' even.
                        _Hoghogh = _Calc_Mabna(8, _var_sal) * 0.2
                        _var_sharh = "20 درصد حقوق مبنا گروه هشت سال حکم"
                End Select
            Case Else
                _Hoghogh = _Calc_Mabna(8, _var_sal) * 0.2
                _var_sharh = "20 درصد حقوق مبنا گروه هشت سال حکم"
        End Select
        Return _Hoghogh
    End Function

End Class
