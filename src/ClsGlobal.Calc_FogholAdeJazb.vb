' Looks up a rate for a post from fixed tables and turns it into an amount or a percentage. The
' rate starts at 0. One nested Select Case sets it, keyed on _Var_Post, then _Var_Sal, and for
' some posts also _Var_Goroh, the _Madrak value and _Var_Maghta. After that, two If blocks
' overwrite it for the listed _BarnamehNevis posts when Madrak exceeds 15, and a last block
' subtracts from it for edari teachers. The final rate is written as a percentage string into
' _var_sharh and returned either as a whole percentage or as the rate times _Var_Hogh.
Imports System.Data.SqlServerCe
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class ClsGlobal
#Region "Calc Value"
    ''' <summary>
    ''' Shared, so callers need no ClsGlobal instance. Any set of inputs that no branch matches
    ''' leaves the rate at 0, so the method returns 0 and sets _var_sharh to "0". _var_sharh is
    ''' overwritten on every call, whatever the caller passed in.
    ''' </summary>
    Public Shared Function _Calc_FogholAdeJazb(ByVal _Var_Sal As Integer, ByVal _Var_Goroh As Integer, ByVal _Var_Hogh As Long, _
       ByVal _Var_Madrak_View As _Madrak_View, ByVal _Var_Maghta As _Maghta, ByVal _Var_Mah As Integer, ByVal _Var_Post As ClsGlobal._Post, ByRef _var_sharh As String) As Long

        Dim Madrak As _Madrak
        ' The rate is held as a fraction of one, such as 0.85, until the return scales it.
        Dim Jadval As Double = 0 'jadval standard 

        ' The converted value is compared against plain numbers (6, 15 and 16) in the conditions
        ' below.
        Madrak = _Set_ValueMAdrak(_Var_Madrak_View)

        ' Exactly one Case group runs per post. Posts listed in no group keep 0 unless one of the
        ' If blocks after this Select sets a rate.
        Select Case _Var_Post
            Case ClsGlobal._Post._Amozegar, ClsGlobal._Post._ModirMadreseh, ClsGlobal._Post._MoaavenMadreseh, ClsGlobal._Post._Dabir _
               , ClsGlobal._Post._morabiTarbiati, ClsGlobal._Post._KomakSarparastShabaneRozi _
               , ClsGlobal._Post._AmozegarEstesnaii, ClsGlobal._Post._DabirEstesnaii
                Select Case _Var_Sal
                    Case 1385, 1386, 1387
                        Select Case _Var_Goroh
                            ' This parses as the range 1 To (9 And CInt(cond)). CInt(True) is -1,
                            ' so 9 And -1 = 9 and the range stays 1 To 9. CInt(False) is 0, giving
                            ' 1 To 0, which matches nothing. So with _Var_Goroh 5 and Madrak 14
                            ' this row matches and the next is skipped, while with Madrak 16 only
                            ' the next row matches.
                            Case 1 To 9 And CInt(Madrak < 16)
                                Jadval = 0.8
                            Case 1 To 9 And CInt(Madrak >= 16)
                                Jadval = 0.85
                            Case 10 To 11
                                Jadval = 0.85
                            ' The same gate on the upper bound: 20 And -1 = 20 and 20 And 0 = 0.
                            ' Exactly one of this row and the next can match, chosen by whether
                            ' _Var_Maghta is TarBiatMoal.
                            Case 12 To 20 And CInt(_Var_Maghta <> _Maghta.TarBiatMoal)
                                Jadval = 0.95
                            Case 12 To 20 And CInt(_Var_Maghta = _Maghta.TarBiatMoal)
                                Jadval = 1
                        End Select
                    Case 1384
                        Select Case _Var_Goroh
                            ' For this value and for 1381, the split within groups 1 to 9 is at 6
                            ' rather than 16: Madrak 6 gives 0.7 and Madrak 7 gives 0.75.
                            Case 1 To 9 And CInt(Madrak <= 6)
                                Jadval = 0.7
                            Case 1 To 9 And CInt(Madrak > 6)
                                Jadval = 0.75
                            Case 10 To 11
                                Jadval = 0.75
                            Case 12 To 20 And CInt(_Var_Maghta <> _Maghta.TarBiatMoal)
                                Jadval = 0.85
                            Case 12 To 20 And CInt(_Var_Maghta = _Maghta.TarBiatMoal)
                                Jadval = 0.9
                        End Select
                    Case 1382, 1383
                        Select Case _Var_Goroh
                            Case 1 To 9 And CInt(Madrak < 16)
                                Jadval = 0.5
                            Case 1 To 9 And CInt(Madrak >= 16)
                                Jadval = 0.55
                            Case 10 To 11
                                Jadval = 0.55
                            Case 12 To 20 And CInt(_Var_Maghta <> _Maghta.TarBiatMoal)
                                Jadval = 0.65
                            Case 12 To 20 And CInt(_Var_Maghta = _Maghta.TarBiatMoal)
                                Jadval = 0.7
                        End Select
                    Case 1380
                        Select Case _Var_Goroh
                            Case 1 To 9 And CInt(Madrak < 16)
                                Jadval = 0.35
                            Case 1 To 9 And CInt(Madrak >= 16)
                                Jadval = 0.4
                            Case 10 To 11
                                Jadval = 0.4
                            Case 12 To 20 And CInt(_Var_Maghta <> _Maghta.TarBiatMoal)
                                Jadval = 0.5
                            Case 12 To 20 And CInt(_Var_Maghta = _Maghta.TarBiatMoal)
                                Jadval = 0.55
                        End Select
                    Case 1381
                        Select Case _Var_Goroh
                            Case 1 To 9 And CInt(Madrak <= 6)
                                Jadval = 0.5
                            Case 1 To 9 And CInt(Madrak > 6)
                                Jadval = 0.55
                            Case 10 To 11
                                Jadval = 0.55
                            Case 12 To 20 And CInt(_Var_Maghta <> _Maghta.TarBiatMoal)
                                Jadval = 0.65
                            Case 12 To 20 And CInt(_Var_Maghta = _Maghta.TarBiatMoal)
                                Jadval = 0.7
                        End Select
                    Case 1375, 1376
                        Select Case _Var_Goroh
                            ' Only one gated row covers groups 1 to 9 here. With Madrak 16 or
                            ' lower no row matches and the rate stays 0. Groups 12 to 20 get 0.15
                            ' whatever _Var_Maghta is.
                            Case 1 To 9 And CInt(Madrak > 16)
                                Jadval = 0.05
                            Case 10 To 11
                                Jadval = 0.05
                            Case 12 To 20
                                Jadval = 0.15
                        End Select
                    Case 1377, 1378, 1379
                        Select Case _Var_Goroh
                            Case 1 To 9 And CInt(Madrak < 16)
                                Jadval = 0.35
                            Case 1 To 9 And CInt(Madrak >= 16)
                                Jadval = 0.4
                            Case 10 To 11
                                Jadval = 0.4
                            Case 12 To 20 And CInt(_Var_Maghta <> _Maghta.TarBiatMoal)
                                Jadval = 0.5
                            Case 12 To 20 And CInt(_Var_Maghta = _Maghta.TarBiatMoal)
                                Jadval = 0.55
                        End Select
                End Select

            Case ClsGlobal._Post._MamorHerasat, ClsGlobal._Post._MasolGozinesh, ClsGlobal._Post._Misarel, ClsGlobal._Post._Hesabdar _
               , ClsGlobal._Post._Motarjem, ClsGlobal._Post._Honarmand, ClsGlobal._Post._BarnamehNevisKarbordi _
               , ClsGlobal._Post._MasolChap _
               , ClsGlobal._Post._Ketabdar, ClsGlobal._Post._MorabiBehdashtMadares, ClsGlobal._Post._MorabiOmorHonari

                ' Unless _Var_Goroh is above 9 or Madrak is above 15, these posts keep 0 for every
                ' _Var_Sal. For example, group 8 with Madrak 15 gets 0, while group 8 with Madrak
                ' 16 and 1387 gets 0.83.
                If (_Var_Goroh > 9) Or (Madrak > 15) Then
                    Select Case _Var_Sal
                        Case 1387
                            Jadval = 0.83
                        Case 1384, 1385, 1386
                            Jadval = 0.78
                        Case 1381, 1382, 1383
                            Jadval = 0.58
                        Case 1379, 1380
                            Jadval = 0.5
                        Case 1377, 1378
                            Jadval = 0.5
                        Case 1375, 1376
                            ' Only within 1375 and 1376 do the last three posts of this group get
                            ' a different rate: 0.25 instead of 0.3.
                            If _Var_Post = ClsGlobal._Post._Ketabdar _
                           Or _Var_Post = ClsGlobal._Post._MorabiBehdashtMadares _
                           Or _Var_Post = ClsGlobal._Post._MorabiOmorHonari Then
                                Jadval = 0.25
                            Else
                                Jadval = 0.3
                            End If
                    End Select
                End If

            Case ClsGlobal._Post._MotesadiOmorDaftariMadares, ClsGlobal._Post._MasolOmorDaftariVaEmtehanatMadares
                ' These two posts have no group or Madrak condition. A _Var_Sal outside the listed
                ' values, such as 1379 or 1376, leaves 0.
                Select Case _Var_Sal
                    Case 1387
                        Jadval = 0.78
                    Case 1384, 1385, 1386
                        Jadval = 0.73
                    Case 1381, 1382, 1383
                        Jadval = 0.53
                    Case 1380
                        Jadval = 0.35
                    Case 1377, 1378
                        Jadval = 0.35
                End Select

            Case ClsGlobal._Post._karshenas
                ' Only 1381, 1382 and 1385 to 1387 give a rate for _karshenas. Other values,
                ' including 1383 and 1384, leave 0.
                Select Case _Var_Sal
                    Case 1385, 1386, 1387
                        Jadval = 0.83
                    Case 1381, 1382
                        Jadval = 0.48
                End Select

            Case ClsGlobal._Post._KomakKarshenas, ClsGlobal._Post._MotesadOmorDaftariSabat, ClsGlobal._Post._MashinNevis _
               , ClsGlobal._Post._Baigan, ClsGlobal._Post._Khedmatgozar, ClsGlobal._Post._Bahgban, ClsGlobal._Post._Seraiedar
                ' Any _Var_Sal below 1379 leaves these posts at 0.
                Select Case _Var_Sal
                    Case 1387
                        Jadval = 0.68
                    Case 1384, 1385, 1386
                        Jadval = 0.63
                    Case 1381, 1382, 1383
                        Jadval = 0.43
                    Case 1379, 1380
                        Jadval = 0.35
                End Select

            Case ClsGlobal._Post._Bazresi, ClsGlobal._Post._HesabResi, ClsGlobal._Post._MadadEjtema, ClsGlobal._Post._TahlilGarSyatem, ClsGlobal._Post._BarnamehNevisSystem _
               , ClsGlobal._Post._karshenasMasol, ClsGlobal._Post._ModirOmorMali, ClsGlobal._Post._ModirOmorAmozesh, ClsGlobal._Post._ReisEdareh, ClsGlobal._Post._ReisGhesmat, ClsGlobal._Post._ReisGoroh _
               , ClsGlobal._Post._moavenEdareh
                Select Case _Var_Sal
                    Case 1387
                        Jadval = 0.88
                    Case 1384, 1385, 1386
                        Jadval = 0.83
                    Case 1381, 1382, 1383
                        Jadval = 0.63
                    Case 1379, 1380
                        Jadval = 0.55
                    Case 1377, 1378
                        Jadval = 0.55
                    Case 1375, 1376
                        Jadval = 0.35
                End Select

            Case ClsGlobal._Post._KarshenasHerasat
                ' These numbers are the same as in the following Case block. The two are kept as
                ' separate Case blocks, so a change to one does not carry over to the other.
                Select Case _Var_Sal
                    Case 1387
                        Jadval = 0.72
                    Case 1384, 1385, 1386
                        Jadval = 0.88
                    Case 1381, 1382, 1383
                        Jadval = 0.68
                    Case 1379, 1380
                        Jadval = 0.6
                    Case 1377, 1378
                        Jadval = 0.6
                    Case 1375, 1376
                        Jadval = 0.4
                End Select

            Case ClsGlobal._Post._ReisEdarehBazresi, ClsGlobal._Post._ReisGhesmatBazresi, ClsGlobal._Post._ReisGorohBazresi _
               , ClsGlobal._Post._KarshenasMasolBazresi _
               , ClsGlobal._Post._KarshenasMasolHesabresi _
               , ClsGlobal._Post._KarshenasMasolHerasat _
               , ClsGlobal._Post._KarshenasMasolGozinesh _
               , ClsGlobal._Post._KarshenasMasolMadadkarEjtemaei, ClsGlobal._Post._KarshenasMasolTahlilgarSystem _
               , ClsGlobal._Post._MotesadianPosthaisazmaniMashmol12 _
               , ClsGlobal._Post._ReisEdarehHesabresi, ClsGlobal._Post._ReisGhesmatHesabresi, ClsGlobal._Post._ReisGorohHesabresi _
               , ClsGlobal._Post._ReisEdarehHerasat _
               , ClsGlobal._Post._ReisGhesmatHerasat _
               , ClsGlobal._Post._ReisGorohHerasat _
               , ClsGlobal._Post._ReisEdarehGozinesh _
               , ClsGlobal._Post._ReisGhesmatGozinesh _
               , ClsGlobal._Post._ReisGorohGozinesh _
               , ClsGlobal._Post._ReisEdarehMadadkariEjtemaei _
               , ClsGlobal._Post._ReisGhesmatMadadkariEjtemaei _
               , ClsGlobal._Post._ReisGorohMadadkariEjtemaei _
               , ClsGlobal._Post._ReisEdarehTahlilSystem _
               , ClsGlobal._Post._ReisGhesmatTahlilSystem _
               , ClsGlobal._Post._ReisGorohTahlilSystem
                Select Case _Var_Sal
                    Case 1387
                        Jadval = 0.72
                    Case 1384, 1385, 1386
                        Jadval = 0.88
                    Case 1381, 1382, 1383
                        Jadval = 0.68
                    Case 1379, 1380
                        Jadval = 0.6
                    Case 1377, 1378
                        Jadval = 0.6
                    Case 1375, 1376
                        Jadval = 0.4
                End Select

        End Select

        ' Runs after the main Select and overwrites whatever it chose. _BarnamehNevisKarbordi is
        ' also listed in the earlier group with _MamorHerasat. So with Madrak 16 and 1387, the
        ' 0.83 set there becomes 0.88 here. A _Var_Sal not listed in this block keeps the earlier
        ' value.
        If _Var_Post = _Post._BarnamehNevisKarbordi And Madrak > 15 Then

            Select Case _Var_Sal
                Case 1387
                    Jadval = 0.88
                Case 1384, 1385, 1386
                    Jadval = 0.83
                Case 1381, 1382, 1383
                    Jadval = 0.63
                Case 1379, 1380
                    Jadval = 0.55
                Case 1377, 1378
                    Jadval = 0.55
                Case 1375, 1376
                    Jadval = 0.35
            End Select

        End If

        ' These four posts appear in no Case of the main Select, so this block is their only
        ' source of a rate. With Madrak 15 or lower, or a _Var_Sal not listed, they get 0. The
        ' inner parentheses group the Or chain, so the And Madrak > 15 condition applies to all
        ' four posts rather than only the last.
        If ((_Var_Post = _Post._KarshenasMasolBarnamehnevisSystem Or _Var_Post = _Post._ReisEdarehBarnameNevisi _
           Or _Var_Post = _Post._ReisGhesmatBarnameNevisi Or _Var_Post = _Post._ReisGorohBarnameNevisi)) _
           And Madrak > 15 Then

            Select Case _Var_Sal
                Case 1384, 1385, 1386
                    Jadval = 0.88
                Case 1381, 1382, 1383
                    Jadval = 0.68
                Case 1379, 1380
                    Jadval = 0.6
                Case 1377, 1378
                    Jadval = 0.6
                Case 1387
                    Jadval = 0.93
                Case 1375, 1376
                    Jadval = 0.4
            End Select

        End If

        ' This runs after the tables and subtracts from whatever rate they chose, for
        ' office-section teachers with a table rate only. For example, 1385 with a 0.95 table rate gives 0.95 - 0.17
        ' = 0.78. Keep it below the tables, or the table would overwrite the reduction.
        If _Var_Maghta = _Maghta.edari And (_Var_Post = _Post._Amozegar Or _Var_Post = _Post._Dabir Or _Var_Post = _Post._DabirTarbiatBadani) And Jadval > 0 Then
            ' For example, an edari _Amozegar in group 15 with 1384 falls in the non-TarBiatMoal
            ' row, so the table gives 0.85 and this step leaves 0.78. A _Var_Sal not listed here
            ' is not reduced.
            Select Case _Var_Sal
                Case 1384
                    Jadval -= 0.07
                Case 1385, 1386, 1387
                    Jadval -= 0.17
            End Select
        End If

        ' Built from the final rate, after both overrides and the reduction, so it matches the
        ' rate the return uses.
        _var_sharh = CStr(Jadval * 100)
        ' A _Var_Hogh of 0 makes the method return the rate itself as a whole percentage, so 0.85
        ' returns 85. Otherwise the rate scales the amount, so 0.85 with _Var_Hogh 12000000
        ' returns 10200000. CLng rounds a value exactly halfway between two integers to the even
        ' one.
        If _Var_Hogh = 0 Then
            Return (CLng(Jadval * 100))
        Else
            Return CLng(Jadval * _Var_Hogh)
        End If

    End Function

#End Region

End Class
