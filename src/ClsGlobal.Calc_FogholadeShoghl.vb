' Shared pay functions that turn a year, a group, a degree, a post and a category into an amount.
' Most pick a rate from year-keyed tables and scale it by a base. Before 1388 the base is usually
' _Calc_Mabna, which is the group's points times Calc_Zarib for the year. From 1388 the rate is
' often multiplied by Calc_Zarib alone. Years or inputs outside the tables leave the rate at 0, or
' fall through with no Return, so the function gives 0. Several functions also write a short
' description into a ByRef text argument for the caller to show.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Math
Partial Public Class ClsGlobal
#Region "ÍÞæÞ"

    '---------------------------------------------
    Public Shared Function _calc_FogholadeShoghl(ByVal _Var_Sal As Long, _
                                                ByVal _Var_Mah As Integer, _
                                                ByVal _Var_Roz As Integer, _
                                                ByVal _Var_Madrak_View As _Madrak_View, _
                                                ByVal _Var_Maghta As _Maghta, _
                                                ByVal _Var_Goroh As Integer, _
                                                ByVal _var_Post As _Post, _
                                                ByVal _var_Rasteh As _Rasteh, _
                                                ByVal _is_FogholadeModiriat As Integer, _
                                                ByVal _Var_Faraiand As _Faraiand, _
                                                ByRef _Var_Sharh As String) As Long
        ' Picks a rate from the degree, the year and, in some years, the section, post or
        ' category, then scales it by a base. A year from 1357 to 1369 is handled by calling this
        ' function again as 1370. The rate starts at 0, so any combination no table lists produces
        ' 0.
        Dim _Darsad_FogholadeShoghl As Double = 0
        Dim _SaleEbteda As Double = 0
        Dim _Var_Madrak As _Madrak
        ' The tables below branch on _Madrak, so the view value passed in is first converted by
        ' _Set_ValueMAdrak.
        _Var_Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        '------
        If _Var_Sal = 1373 And _Var_Mah >= 10 Then
            ' Late-1373 dates are split in two. The Select below still reads 1373 from
            ' _SaleEbteda, so the 1370–1373 rates apply. The base further down uses _Var_Sal, now
            ' 1374. For example, 1373 month 10 gives the 1373 rate times the 1374 base.
            _Var_Sal = 1374
            _SaleEbteda = 1373
        End If
        '-------
        Select Case IIf(_SaleEbteda = 0, _Var_Sal, _SaleEbteda)
            ' Each table groups the degrees into five bands, with Bisavad, paiane_Ebtedai and Sicl
            ' sharing the lowest rate. A degree value that no Case lists keeps the rate at 0.
            Case 1370, 1371, 1372, 1373
                Select Case _Var_Madrak
                    Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                        _Darsad_FogholadeShoghl = 0.5
                    Case _Madrak.Diplom
                        _Darsad_FogholadeShoghl = 0.55
                    Case _Madrak.FoghDiplom
                        _Darsad_FogholadeShoghl = 0.6
                    Case _Madrak.Licans
                        _Darsad_FogholadeShoghl = 0.9
                    Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                        _Darsad_FogholadeShoghl = 1
                End Select


            Case 1374
                Select Case _Var_Madrak
                    Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                        _Darsad_FogholadeShoghl = 0.55
                    Case _Madrak.Diplom
                        _Darsad_FogholadeShoghl = 0.6
                    Case _Madrak.FoghDiplom
                        _Darsad_FogholadeShoghl = 0.7
                    Case _Madrak.Licans
                        _Darsad_FogholadeShoghl = 1.05
                    Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                        _Darsad_FogholadeShoghl = 1.15
                End Select


            Case 1375
                Select Case _Var_Madrak
                    Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                        _Darsad_FogholadeShoghl = 0.75
                    Case _Madrak.Diplom
                        _Darsad_FogholadeShoghl = 0.8
                    Case _Madrak.FoghDiplom
                        _Darsad_FogholadeShoghl = 0.85
                    Case _Madrak.Licans
                        _Darsad_FogholadeShoghl = 1.15
                    Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                        _Darsad_FogholadeShoghl = 1.25
                End Select


            Case 1376
                Select Case _Var_Madrak
                    Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                        _Darsad_FogholadeShoghl = 1
                    Case _Madrak.Diplom
                        _Darsad_FogholadeShoghl = 1.05
                    Case _Madrak.FoghDiplom
                        _Darsad_FogholadeShoghl = 1.1
                    Case _Madrak.Licans
                        _Darsad_FogholadeShoghl = 1.4
                    Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                        _Darsad_FogholadeShoghl = 1.5
                End Select


            Case 1377, 1378
                Select Case _Var_Madrak
                    Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                        _Darsad_FogholadeShoghl = 1.1
                    Case _Madrak.Diplom
                        _Darsad_FogholadeShoghl = 1.2
                    Case _Madrak.FoghDiplom
                        _Darsad_FogholadeShoghl = 1.3
                    Case _Madrak.Licans
                        _Darsad_FogholadeShoghl = 1.4
                    Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                        _Darsad_FogholadeShoghl = 1.5
                End Select

                '#----------
            Case 1379
                '#ÇÌÑÇÆí ìÇÍÍå ÇÕáÇÍí ÏÑ ÓáæÇÊ 88  
                If _Var_Mah > 11 Or _Var_Mah = 11 And _Var_Roz >= 12 Then
                    ' VB evaluates And before Or, so this branch covers month 12, and month 11
                    ' from day 12 onward. In that window only _Maghta.ebtedaii gets the higher
                    ' table; for example, month 11 day 12 with Licans gives 1.6 instead of 1.4.
                    If _Var_Maghta = _Maghta.ebtedaii Then
                        Select Case _Var_Madrak
                            Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                                _Darsad_FogholadeShoghl = 1.3
                            Case _Madrak.Diplom
                                _Darsad_FogholadeShoghl = 1.4
                            Case _Madrak.FoghDiplom
                                _Darsad_FogholadeShoghl = 1.5
                            Case _Madrak.Licans
                                _Darsad_FogholadeShoghl = 1.6
                            Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                                _Darsad_FogholadeShoghl = 1.7
                        End Select


                    Else
                        Select Case _Var_Madrak
                            Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                                _Darsad_FogholadeShoghl = 1.1
                            Case _Madrak.Diplom
                                _Darsad_FogholadeShoghl = 1.2
                            Case _Madrak.FoghDiplom
                                _Darsad_FogholadeShoghl = 1.3
                            Case _Madrak.Licans
                                _Darsad_FogholadeShoghl = 1.4
                            Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                                _Darsad_FogholadeShoghl = 1.5
                        End Select
                    End If
                Else
                    ' Dates in 1379 before month 11 day 12 use the same rates as 1377 and 1378,
                    ' whatever the section.
                    Select Case _Var_Madrak
                        Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                            _Darsad_FogholadeShoghl = 1.1
                        Case _Madrak.Diplom
                            _Darsad_FogholadeShoghl = 1.2
                        Case _Madrak.FoghDiplom
                            _Darsad_FogholadeShoghl = 1.3
                        Case _Madrak.Licans
                            _Darsad_FogholadeShoghl = 1.4
                        Case _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos
                            _Darsad_FogholadeShoghl = 1.5
                    End Select
                End If
                '----------
            Case 1380 To 1387
                ' From 1380 both primary sections use the higher table, and doctorate gets its own
                ' top rate, which Foghe_Takhasos shares. A degree not listed leaves the rate at 0.
                If _Var_Maghta = _Maghta.ebtedaii Or _Var_Maghta = _Maghta.ebtedaiEstesnaii Then
                    Select Case _Var_Madrak
                        Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                            _Darsad_FogholadeShoghl = 1.3
                        Case _Madrak.Diplom
                            _Darsad_FogholadeShoghl = 1.4
                        Case _Madrak.FoghDiplom
                            _Darsad_FogholadeShoghl = 1.5
                        Case _Madrak.Licans
                            _Darsad_FogholadeShoghl = 1.6
                        Case _Madrak.FoghLicans
                            _Darsad_FogholadeShoghl = 1.7
                        Case _Madrak.Doktora, _Madrak.Foghe_Takhasos
                            _Darsad_FogholadeShoghl = 1.8
                    End Select
                Else
                    Select Case _Var_Madrak
                        Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                            _Darsad_FogholadeShoghl = 1.1
                        Case _Madrak.Diplom
                            _Darsad_FogholadeShoghl = 1.2
                        Case _Madrak.FoghDiplom
                            _Darsad_FogholadeShoghl = 1.3
                        Case _Madrak.Licans
                            _Darsad_FogholadeShoghl = 1.4
                        Case _Madrak.FoghLicans
                            _Darsad_FogholadeShoghl = 1.5
                        Case _Madrak.Doktora, _Madrak.Foghe_Takhasos
                            _Darsad_FogholadeShoghl = 1.6
                    End Select
                End If


            ' From 1392 the rates are fixed amounts rather than fractions, and they are multiplied
            ' by Calc_Zarib at the end. The date test reads as month above 3, or month 3 after day
            ' 26. Any earlier 1392 date keeps the rate at 0 and returns 0.
            Case 1392
                '#ÇÍßÇã ÇÛÇãÊùÈÑí ÓÇá 86 ÔÑåíÑ æ ìÑæÇä 
                If _Var_Mah > 3 Or _Var_Roz > 26 And _Var_Mah = 3 Then
                    Select Case _Var_Maghta
                        Case _Maghta.edari
                            ' An Integer compared with False matches only 0, so 0 selects the
                            ' lower amount and any other value selects the higher one.
                            If _is_FogholadeModiriat = False Then
                                _Darsad_FogholadeShoghl = 1000
                            Else
                                _Darsad_FogholadeShoghl = 1500
                            End If
                        Case Else
                            ' Outside the edari section, the post _ModirMadreseh takes priority
                            ' over the category. Categories other than edari, Khadamat and
                            ' Farhangi leave the rate at 0.
                            Select Case _var_Post
                                Case _Post._ModirMadreseh
                                    _Darsad_FogholadeShoghl = 1200
                                Case Else
                                    Select Case _var_Rasteh
                                        Case _Rasteh.edari, _Rasteh.Khadamat
                                            _Darsad_FogholadeShoghl = 500
                                        Case _Rasteh.Farhangi
                                            _Darsad_FogholadeShoghl = 800
                                    End Select
                            End Select
                    End Select
                End If

            ' 1393 has no day cutoff. In the edari section, month 1 keeps the 1392 amounts and
            ' month 2 onward uses the higher pair. The other sections repeat the 1392 rules.
            Case 1393
                '#ÇÍßÇã ÇÛÇãÊùÈÑí ÓÇá 86 ÔÑåíÑ æ ìÑæÇä æ ÒÊæÏ ÊÇÑíÎ1393
                Select Case _Var_Maghta
                    Case _Maghta.edari
                        If _Var_Mah = 1 Then
                            If _is_FogholadeModiriat = False Then
                                _Darsad_FogholadeShoghl = 1000
                            Else
                                _Darsad_FogholadeShoghl = 1500
                            End If
                        Else
                            If _is_FogholadeModiriat = False Then
                                _Darsad_FogholadeShoghl = 1500
                            Else
                                _Darsad_FogholadeShoghl = 2000
                            End If
                        End If
                    Case Else
                        Select Case _var_Post
                            Case _Post._ModirMadreseh
                                _Darsad_FogholadeShoghl = 1200
                            Case Else
                                Select Case _var_Rasteh
                                    Case _Rasteh.edari, _Rasteh.Khadamat
                                        _Darsad_FogholadeShoghl = 500
                                    Case _Rasteh.Farhangi
                                        _Darsad_FogholadeShoghl = 800
                                End Select
                        End Select
                End Select


            ' The recursive result is returned directly, so the deduction and base below run only
            ' inside that call, with year 1370. The call passes 0 for _is_FogholadeModiriat.
            Case 1357 To 1369
                Return _calc_FogholadeShoghl(1370, _Var_Mah, _Var_Roz, CType(_Var_Madrak, _Madrak_View), _Var_Maghta, _Var_Goroh, _var_Post, _var_Rasteh, 0, _Var_Faraiand, _Var_Sharh)
        End Select
        ' Administrative staff in the administrative category, whose post is none of the teacher
        ' or trainer posts listed, get 0.05 off the rate. Year 1392 and a rate of 0 are left out of this deduction.
        If _Var_Sal <> 1392 And _Darsad_FogholadeShoghl > 0 Then
            If _Var_Maghta = _Maghta.edari And _var_Rasteh = _Rasteh.edari And _
        _var_Post <> _Post._Amozegar And _var_Post <> _Post._Dabir And _
        _var_Post <> _Post._DabirTarbiatBadani And _var_Post <> _Post._morabiTarbiati And _
        _var_Post <> _Post._DabirEstesnaii And _var_Post <> _Post._AmozegarEstesnaii Then
                _Darsad_FogholadeShoghl = _Darsad_FogholadeShoghl - 0.05
            End If
        End If
        ' A year below 1357 matches no Case and skips both branches here. The function then
        ' returns its default, 0.
        If _Var_Sal >= 1370 Then
            If _Var_Sal < 1388 Then
                ' Before 1388 the rate is multiplied by the group base for the year. For example,
                ' Licans in 1376 with group 5 gives 1.4 × 620 × Calc_Zarib(1376). Assigning the
                ' Double product to the Long result rounds it to the nearest whole number, with
                ' halves going to the even neighbour.
                _calc_FogholadeShoghl = _Darsad_FogholadeShoghl * _Calc_Mabna(_Var_Goroh, _Var_Sal)
            Else
                ' From 1388 the base is only the year factor. Years 1388 to 1391, and years above
                ' 1393, match no Case, keep the rate at 0 and return 0.
                _calc_FogholadeShoghl = _Darsad_FogholadeShoghl * Calc_Zarib(CStr(IIf(_SaleEbteda = 0, _Var_Sal, _SaleEbteda)), 0)
            End If
        End If
    End Function

    '----------
    '-----------------------
    Public Shared Function _Calc_FogholAdeEstesnaii(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer, _
                                          ByVal _Var_Post As _Post, ByVal _Var_Hogh As Long _
                                          , ByRef _var_Sharh As String) As Long
        ' Returns a share of _Var_Hogh: 20% for 1370 to 1379 and 30% for 1380 to 1387. The
        ' percentage is written to _var_Sharh as text. Any other year returns 0 and leaves
        ' _var_Sharh as the caller passed it.
        Dim _Var_FogholAdeEstesnaii As Integer
        _Var_FogholAdeEstesnaii = 0
        Select Case _Var_Sal
            Case 1370, 1371, 1372, 1373, 1374, 1375, 1376, 1377, 1378, 1379
                ' The product is stored in an Integer, so a fraction is rounded to the nearest
                ' whole number, with halves going to the even neighbour. For example, _Var_Hogh
                ' 12345 gives exactly 2469 here, and 0.3 × 12345 = 3703.5 becomes 3704 in the
                ' later branch.
                _Var_FogholAdeEstesnaii = 0.2 * _Var_Hogh
                _var_Sharh = CStr(20)
            Case 1380 To 1387
                _Var_FogholAdeEstesnaii = 0.3 * _Var_Hogh
                _var_Sharh = CStr(30)
        End Select
        Return _Var_FogholAdeEstesnaii

    End Function

    ' ''----------- function misareli ---------------
    Public Shared Function _Calc_Eslahi_109(ByVal _Var_Goroh As Integer, ByVal _Var_DtEjra As String) As Long
        ' Gives a fixed amount per group times the year factor of the execution date. Groups 1 and
        ' 2 share the lowest amount, and a group outside 1 to 20 yields 0.
        Dim _Var_Eslahi_109 As Integer = 0
        Select Case _Var_Goroh
            Case 1, 2
                _Var_Eslahi_109 = 4000
            Case 3 To 20
                ' Each group above 2 adds 500. For example, group 5 gives 4000 + 3 × 500 = 5500,
                ' and group 20 gives 13000.
                _Var_Eslahi_109 = 4000 + ((_Var_Goroh - 2) * 500)
            Case Else
                _Var_Eslahi_109 = 0
        End Select
        ' The date text is passed to Calc_Zarib unchanged, so the caller's format has to be one
        ' that Calc_Zarib accepts.
        Return _Var_Eslahi_109 * Calc_Zarib(_Var_DtEjra, 0)
    End Function

    ' ''----------- function misareli ---------------
    Public Shared Function _Set_Score_Mabna(ByVal _Var_Goroh As Integer) As Long
        ' Points rise by 50 from group 1 to 3, by 60 up to group 7 and by 70 up to group 20. Any
        ' other group matches no Case and returns the default 0. These points are the same numbers
        ' _Calc_Mabna uses, so a change to one table must also be made in the other.
        Select Case _Var_Goroh
            Case 1
                Return 400
            Case 2
                Return 450
            Case 3
                Return 500
            Case 4
                Return 560
            Case 5
                Return 620
            Case 6
                Return 680
            Case 7
                Return 740
            Case 8
                Return 810
            Case 9
                Return 880
            Case 10
                Return 950
            Case 11
                Return 1020
            Case 12
                Return 1090
            Case 13
                Return 1160
            Case 14
                Return 1230
            Case 15
                Return 1300
            Case 16
                Return 1370
            Case 17
                Return 1440
            Case 18
                Return 1510
            Case 19
                Return 1580
            Case 20
                Return 1650

        End Select


    End Function

    ' ''----------- function misareli ---------------
    Public Shared Function _Calc_Mabna(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer) As Long
        ' The base used by most functions here is the group's points times Calc_Zarib for the
        ' year. For example, group 3 gives 500 × Calc_Zarib(year). A group outside 1 to 20 returns
        ' 0, and so does every amount built on it.
        Select Case _Var_Goroh
            Case 1
                Return 400 * Calc_Zarib(_Var_Sal, 0)
            Case 2
                Return 450 * Calc_Zarib(_Var_Sal, 0)
            Case 3
                Return 500 * Calc_Zarib(_Var_Sal, 0)
            Case 4
                Return 560 * Calc_Zarib(_Var_Sal, 0)
            Case 5
                Return 620 * Calc_Zarib(_Var_Sal, 0)
            Case 6
                Return 680 * Calc_Zarib(_Var_Sal, 0)
            Case 7
                Return 740 * Calc_Zarib(_Var_Sal, 0)
            Case 8
                Return 810 * Calc_Zarib(_Var_Sal, 0)
            Case 9
                Return 880 * Calc_Zarib(_Var_Sal, 0)
            Case 10
                Return 950 * Calc_Zarib(_Var_Sal, 0)
            Case 11
                Return 1020 * Calc_Zarib(_Var_Sal, 0)
            Case 12
                Return 1090 * Calc_Zarib(_Var_Sal, 0)
            Case 13
                Return 1160 * Calc_Zarib(_Var_Sal, 0)
            Case 14
                Return 1230 * Calc_Zarib(_Var_Sal, 0)
            Case 15
                Return 1300 * Calc_Zarib(_Var_Sal, 0)
            Case 16
                Return 1370 * Calc_Zarib(_Var_Sal, 0)
            Case 17
                Return 1440 * Calc_Zarib(_Var_Sal, 0)
            Case 18
                Return 1510 * Calc_Zarib(_Var_Sal, 0)
            Case 19
                Return 1580 * Calc_Zarib(_Var_Sal, 0)
            Case 20
                Return 1650 * Calc_Zarib(_Var_Sal, 0)

        End Select
    End Function

    ' ''----------- function faragheti ---------------
    Public Shared Function _Calc_FogholadeBarjestegi(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer) As Long
        ' Takes a percentage of the group base. The percentage comes from
        ' _Darsad_FogholadeBarjestegi, which is held outside this method, and the 0.01 factor
        ' turns it into a fraction.
        Return _Calc_Mabna(_Var_Goroh, _Var_Sal) * _Darsad_FogholadeBarjestegi * 0.01
    End Function
    '-------------------------------
    Public Shared Function _Calc_JazbManteghMahrom(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer, _
                                        ByVal _Var_Madrak_View As _Madrak_View, ByVal _Var_mahromiat As Integer) As Long
        ' Gives a percentage of the base only for 1384 to 1387, and only for _Var_mahromiat 5 to
        ' 9. Every other year or level falls through with no Return and gives 0.
        Dim _Var_Madrak As _Madrak
        Dim _Darsad_JazbManteghMahrom As Double = 0
        _Var_Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        Select Case _Var_Sal
            Case 1384 To 1387
                Select Case _Var_mahromiat
                    Case 9
                        ' The degree is compared by its numeric _Madrak value. Below 14 takes the
                        ' lowest percentage, 14 and 15 the middle one, and above 15 the highest.
                        ' For example, level 9 with value 15 gives 30%.
                        If _Var_Madrak < 14 Then
                            _Darsad_JazbManteghMahrom = 25
                        ElseIf _Var_Madrak <= 15 Then
                            _Darsad_JazbManteghMahrom = 30
                        Else
                            _Darsad_JazbManteghMahrom = 40
                        End If
                    Case 8
                        If _Var_Madrak < 14 Then
                            _Darsad_JazbManteghMahrom = 20
                        ElseIf _Var_Madrak <= 15 Then
                            _Darsad_JazbManteghMahrom = 25
                        Else
                            _Darsad_JazbManteghMahrom = 35
                        End If
                    Case 7
                        If _Var_Madrak < 14 Then
                            _Darsad_JazbManteghMahrom = 15
                        ElseIf _Var_Madrak <= 15 Then
                            _Darsad_JazbManteghMahrom = 20
                        Else
                            _Darsad_JazbManteghMahrom = 30
                        End If
                    Case 6
                        If _Var_Madrak < 14 Then
                            _Darsad_JazbManteghMahrom = 10
                        ElseIf _Var_Madrak <= 15 Then
                            _Darsad_JazbManteghMahrom = 15
                        Else
                            _Darsad_JazbManteghMahrom = 25
                        End If
                    Case 5
                        If _Var_Madrak < 14 Then
                            _Darsad_JazbManteghMahrom = 7
                        ElseIf _Var_Madrak <= 15 Then
                            _Darsad_JazbManteghMahrom = 10
                        Else
                            _Darsad_JazbManteghMahrom = 20
                        End If
                End Select
                ' The base is always the 1384 one, whichever year from 1384 to 1387 was passed.
                ' For example, level 7 with a value above 15 returns 30% of _Calc_Mabna(group,
                ' 1384).
                Return _Darsad_JazbManteghMahrom * 0.01 * _Calc_Mabna(_Var_Goroh, 1384)

        End Select

    End Function
    Public Shared Function _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(ByVal _var_YearEjra As Integer) As Integer

        ' Maps an execution year to a default year. Up to 1396 gives 0, 1397 to 1401 return the
        ' year itself, 1402 gives 1401, and any year above 1402 or below 0 gives 1400.
        Select Case _var_YearEjra
            Case 0 To 1396
                Return 0
            Case 1397 To 1401
                Return _var_YearEjra
            Case 1402
                Return 1401
            Case Else
                Return 1400
        End Select

    End Function

    Public Shared Function _Calc_FogholadeSakhtiKar(ByVal _Var_Goroh As Integer, ByVal _var_DtEjra As String, _
                                                ByVal _var_Post As _Post, ByVal _Var_Faraiand As _Faraiand, _
                                                ByRef _var_sharh As String) As Long
        Dim _Darsad_SakhtiKar As Integer = 0
        ' The year is the first four characters of _var_DtEjra, so the text must be at least four
        ' characters long, or Substring throws. The text is then compared with numeric ranges.
        ' Posts that are not listed, and years outside 1374 to 1387, leave the percentage at 0.
        Select Case _var_DtEjra.Substring(0, 4)
            Case 1374 To 1383
                Select Case _var_Post
                    Case _Post._Amozegar, _Post._Dabir, _Post._Ketabdar, _Post._DabirTarbiatBadani, _Post._morabiTarbiati
                        _Darsad_SakhtiKar = 10
                    Case _Post._AmozegarEstesnaii
                        _Darsad_SakhtiKar = 35
                End Select

            Case 1384 To 1387
                Select Case _var_Post
                    Case _Post._Amozegar, _Post._Dabir, _Post._Ketabdar, _Post._morabiTarbiati, _Post._Modir_Amozegar
                        _Darsad_SakhtiKar = 10
                    Case _Post._AmozegarEstesnaii
                        _Darsad_SakhtiKar = 35
                    Case _Post._SarparstOrdogah, _Post._MasolOrdogah
                        _Darsad_SakhtiKar = 15
                    Case _Post._DabirTarbiatBadani
                        _Darsad_SakhtiKar = 20
                End Select

        End Select
        ' Only _Faraiand.HoghoghOMazaya produces an amount. Any other value falls through with no
        ' Return, gives 0 and leaves _var_sharh unchanged.
        If _Var_Faraiand = _Faraiand.HoghoghOMazaya Then
            ' And is evaluated before Or, so this branch covers any year before 1389, and 1389
            ' only when the group is below 10.
            If _var_DtEjra.Substring(0, 4) < 1389 Or _var_DtEjra.Substring(0, 4) = 1389 And _Var_Goroh < 10 Then
                _var_sharh = CStr(_Darsad_SakhtiKar) & "ضربدر حقوق مبنا"
                ' The percentage is applied to the group base for the year taken from the date.
                ' For example, _Post._DabirTarbiatBadani in 1385 with group 4 gives 20% of 560 ×
                ' Calc_Zarib(1385).
                Return _Calc_Mabna(_Var_Goroh, _var_DtEjra.Substring(0, 4)) * _Darsad_SakhtiKar * 0.01
            Else
                ' In the later branch the percentage is turned into a fraction and multiplied by
                ' 12. That product is both written to _var_sharh before the label and multiplied
                ' by Calc_Zarib for the year.
                _var_sharh = CStr(_Darsad_SakhtiKar * 0.01 * 12) & "ضربدر ضریب سال"
                Return (_Darsad_SakhtiKar * 0.01 * 12) * Calc_Zarib(_var_DtEjra.Substring(0, 4), 0)
            End If
        End If
    End Function
#End Region
End Class
