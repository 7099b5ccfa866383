' Shared payroll helpers on ClsGlobal that turn a grade, a year or a date string into money
' amounts, keyed on the first four characters of the year or date text. The allowance methods
' scale _Calc_Mabna by a percent field and give zero for the _DaneshjoieMotaahedKhedmat post. The
' family and child amounts multiply a points factor by Calc_Zarib of the year and pass the factor
' back as text through the ByRef _var_sharh. The minimum-pay top-up compares a yearly table with
' the salary and falls back to _Calc_Hadeaghal_Hoghogh. The remaining functions are fixed yearly
' lookups that return 0 for a year they do not list.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Security.Cryptography


Imports Janus.Windows.UI
Imports Janus.Windows.UI.Dock


Partial Public Class ClsGlobal

    ''' <summary>
    ''' Scales the base pay of a grade and year by _Darsad_Mahromiat_Az_Tashilat percent, but only
    ''' for posts other than _DaneshjoieMotaahedKhedmat.
    ''' </summary>
    Public Shared Function _Calc_Mahromiat_Az_Tashilat(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer, ByVal _var_Post As _Post) As Long
        ' فرمول محرومیت از تسهیلات = ضریب_ماه_خدمت * حقوق_مبنا * درصد_محرومیت   
        Dim _Ozrib_MohKhedmat As Integer = 0
        ' The multiplier is 0 or 1, so the chosen post gives zero and no separate branch is
        ' needed.
        Select Case _var_Post


            Case _Post._DaneshjoieMotaahedKhedmat
                _Ozrib_MohKhedmat = 0
            Case Else
                _Ozrib_MohKhedmat = 1
        End Select
        ' The product is a Double because of 0.01, and it is converted to Long by rounding to the
        ' nearest whole, with halves going to even. For example, a base of 10,000,000 at 20
        ' percent gives 2,000,000.
        Return _Ozrib_MohKhedmat * _Calc_Mabna(_Var_Goroh, _Var_Sal) * _Darsad_Mahromiat_Az_Tashilat * 0.01
    End Function

    ''' <summary>
    ''' Same pattern as the other allowances, using _Darsad_Badi_Ab_O_Hava percent of _Calc_Mabna.
    ''' The excluded post returns 0 directly.
    ''' </summary>
    Public Shared Function _Calc_Ab_O_Hava(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer, ByVal _var_Post As _Post) As Long
        Select Case _var_Post
            Case _Post._DaneshjoieMotaahedKhedmat
                Return 0

            Case Else
                Return _Calc_Mabna(_Var_Goroh, _Var_Sal) * _Darsad_Badi_Ab_O_Hava * 0.01

        End Select
    End Function


    ''' <summary>
    ''' Percent of base pay using _Darsad_Rosta, zero for the _DaneshjoieMotaahedKhedmat post,
    ''' rounded to Long like the others.
    ''' </summary>
    Public Shared Function _Calc_Rosta(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer, ByVal _var_Post As _Post) As Long
        Select Case _var_Post
            Case _Post._DaneshjoieMotaahedKhedmat
                Return 0

            Case Else
                Return _Calc_Mabna(_Var_Goroh, _Var_Sal) * _Darsad_Rosta * 0.01

        End Select
    End Function


    ''' <summary>
    ''' Percent of base pay using _Darsad_Navar_Marzi, zero for the _DaneshjoieMotaahedKhedmat post.
    ''' </summary>
    Public Shared Function _Calc_Navar_Marzi(ByVal _Var_Goroh As Integer, ByVal _Var_Sal As Integer, ByVal _var_Post As _Post) As Long
        Select Case _var_Post

            Case _Post._DaneshjoieMotaahedKhedmat
                Return 0
            Case Else
                Return _Calc_Mabna(_Var_Goroh, _Var_Sal) * _Darsad_Navar_Marzi * 0.01

        End Select
    End Function


    ''' <summary>
    ''' Gets a factor from Calc_Emtiaz_Aelemandi for the date and child count, then multiplies it by
    ''' Calc_Zarib for the date's year. The factor is also written into _var_sharh for display.
    ''' </summary>
    Public Shared Function _Calc_AeleMandi(ByVal _Var_DtEjra As String, ByVal _var_Post As _Post, ByRef _var_sharh As String, ByVal _Var_Olad As String) As Long
        ' CInt throws if _Var_Olad is not numeric text.
        Dim _Zarib As Double = Calc_Emtiaz_Aelemandi(_Var_DtEjra, CInt(_Var_Olad))
        _var_sharh = " *  ضریب سال" & _Zarib
        ' The date text must be at least four characters, or Substring throws. The Double product
        ' is rounded to Long.
        Return (_Zarib * Calc_Zarib(_Var_DtEjra.Substring(0, 4), 0))
    End Function

    ''' <summary>
    ''' Same shape as _Calc_AeleMandi, but it takes its factor from Calc_Emtiaz_Olad_Sum after the
    ''' child count may have been capped.
    ''' </summary>
    Public Shared Function _Calc_Olad(ByVal _Var_DtEjra As String, ByVal _var_Olad As Integer, ByVal _var_Post As _Post, ByRef _var_sharh As String) As Long

        ' For years before 1393, more than three children count as three: 5 children in "1392/05"
        ' become 3, while 5 in "1395/05" stay 5. The text year is compared numerically. Both sides
        ' of And, and both branches of IIf, are always evaluated.
        _var_Olad = IIf(_var_Olad > 3 And _Var_DtEjra.Substring(0, 4) < 1393, 3, _var_Olad)

        Dim _Zarib As Double = Calc_Emtiaz_Olad_Sum(_Var_DtEjra, _var_Olad)

        _var_sharh = " *  ضریب سال" & _Zarib
        Return (_Zarib * Calc_Zarib(_Var_DtEjra.Substring(0, 4), 0))
    End Function

    ''' <summary>
    ''' Returns how far the salary falls below the minimum for the year, or 0 when it meets or
    ''' exceeds it. The yearly minimum comes from the table below, or from _Calc_Hadeaghal_Hoghogh
    ''' for years the table does not list.
    ''' </summary>
    Public Shared Function _Calc_Hadeaghal_Daryafti_Base(ByVal _VaR_SAL As String, ByVal _Var_Hoghogh As Long, ByVal _VaR_Jensiat As _Jensiat, ByVal _Var_Taahol As _Taahol, Optional ByRef _var_sharh As String = "", Optional ByVal _Is_Kadamat As Boolean = True) As Long

        Dim _Hadeaghal_Daryafti As Long = 0
        Select Case (_VaR_SAL.Substring(0, 4))

            ' Every year listed here has the same value as in _Calc_Hadeaghal_Hoghogh, so a change
            ' to one table has to be made in both.
            Case "1370", "1371"
                _Hadeaghal_Daryafti = 56000
            Case "1372"
                _Hadeaghal_Daryafti = 89200
            Case "1373", "1374"
                _Hadeaghal_Daryafti = 117000
            Case "1375"
                _Hadeaghal_Daryafti = 185000
            Case "1376"
                _Hadeaghal_Daryafti = 231250
            Case "1377"
                _Hadeaghal_Daryafti = 297000
            Case "1378"
                _Hadeaghal_Daryafti = 330000
            Case "1379"
                _Hadeaghal_Daryafti = 400000
            Case "1380"
                _Hadeaghal_Daryafti = 500000
            Case "1381"
                ' Only 1381 depends on marital status: Moteaahel gives 700000, any other status
                ' gives 600000.
                If _Var_Taahol = _Taahol.Moteaahel Then
                    _Hadeaghal_Daryafti = 700000
                Else
                    _Hadeaghal_Daryafti = 600000
                End If
            Case "1382"
                _Hadeaghal_Daryafti = 800000
            Case "1383"
                _Hadeaghal_Daryafti = 1060000
            Case "1384"
                _Hadeaghal_Daryafti = 1170000
            Case "1385"
                _Hadeaghal_Daryafti = 1350000
            Case "1386"
                _Hadeaghal_Daryafti = 1500000
            Case "1387"
                _Hadeaghal_Daryafti = 1650000
            Case "1395"
                _Hadeaghal_Daryafti = 9000000
            Case "1396"
                _Hadeaghal_Daryafti = 10350000
            Case "1397"
                _Hadeaghal_Daryafti = 12420000
            Case "1398"
                _Hadeaghal_Daryafti = 15630000
            Case "1399"
                ' From 1399 on, _Is_Kadamat picks the higher or lower minimum for the year.
                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 17974500
                Else
                    _Hadeaghal_Daryafti = 9717500
                End If
            Case "1400"
                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 22468000
                Else
                    _Hadeaghal_Daryafti = 12146900
                End If
            Case "1401"
                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 24715000
                Else
                    _Hadeaghal_Daryafti = 13362000
                End If
            Case "1402"
                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 29658000
                Else
                    _Hadeaghal_Daryafti = 16034400
                End If
            Case "1403"
                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 35589600
                Else
                    _Hadeaghal_Daryafti = 19241280
                End If
            Case "1404"
                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 42707520
                Else
                    _Hadeaghal_Daryafti = 23089536
                End If
            Case "1405"


                If _Is_Kadamat = True Then
                    _Hadeaghal_Daryafti = 51249024
                Else
                    _Hadeaghal_Daryafti = 27707443
                End If


            Case Else
                ' This branch covers 1388 to 1394 and any unlisted year. It passes True, which
                ' changes nothing there, because _Calc_Hadeaghal_Hoghogh only uses the flag for
                ' 1399 onward. An unlisted year yields 0, so no top-up follows.
                _Hadeaghal_Daryafti = _Calc_Hadeaghal_Hoghogh(_VaR_SAL, _Var_Taahol, True)
        End Select

        ' _var_sharh is set only when a top-up is due. For example, 1402 with the flag True and a
        ' salary of 25,000,000 returns 29,658,000 − 25,000,000 = 4,658,000.
        If _Hadeaghal_Daryafti > _Var_Hoghogh Then
            _var_sharh = "حداقل حقوق" & _Hadeaghal_Daryafti & "-" & _Var_Hoghogh
            Return _Hadeaghal_Daryafti - _Var_Hoghogh
        Else
            Return 0
        End If
    End Function


#Region "_Function Calculate Hoghogh "
    ''' <summary>
    ''' Yearly minimum-salary lookup. A year matching no Case falls off the end of the function,
    ''' which returns the Long default of 0.
    ''' </summary>
    Public Shared Function _Calc_Hadeaghal_Hoghogh(ByVal _Var_sal As String, ByVal _Var_Taahol As _Taahol, Optional ByVal _Is_Kadamat As Boolean = True) As Long
        Select Case (_Var_sal.Substring(0, 4))
            Case "1370", "1371"
                Return 56000
            Case "1372"
                Return 89200
            Case "1373", "1374"
                Return 117000
            Case "1375"
                Return 185000
            Case "1376"
                Return 231250
            Case "1377"
                Return 297000
            Case "1378"
                Return 330000
            Case "1379"
                Return 400000
            Case "1380"
                Return 500000
            Case "1381"
                If _Var_Taahol = _Taahol.Moteaahel Then
                    Return 700000
                Else
                    Return 600000
                End If
            Case "1382"
                Return 800000
            Case "1383"
                Return 1060000
            Case "1384"
                Return 1170000
            Case "1385"
                Return 1350000
            Case "1386"
                Return 1500000
            Case "1387"
                Return 1650000
            Case "1388"
                Return 2900000
            Case "1389"
                Return 3100000
            Case "1390"
                Return 3410000
            Case "1391"
                Return 3921500
            Case "1392"
                Return 4900000
            Case "1393"
                Return 6000000
            Case "1394"
                Return 7500000
            Case "1395"
                Return 9000000
            Case "1396"
                Return 10350000
            Case "1397"
                Return 12420000
            Case "1398"
                Return 15630000
            Case "1399"
                If _Is_Kadamat = True Then
                    Return 17974500
                Else
                    Return 9717500
                End If
            Case "1400"
                If _Is_Kadamat = True Then
                    Return 22468000
                Else
                    Return 12146900
                End If
            Case "1401"
                If _Is_Kadamat = True Then
                    Return 24715000
                Else
                    Return 13362000
                End If
            Case "1402"
                If _Is_Kadamat = True Then
                    Return 29658000
                Else
                    Return 16034400
                End If
            Case "1403"
                If _Is_Kadamat = True Then
                    Return 35589600
                Else
                    Return 19241280
                End If
            Case "1404"
                If _Is_Kadamat = True Then
                    Return 42707520
                Else
                    Return 23089536
                End If
            Case "1405"

                If _Is_Kadamat = True Then
                    Return 51249024
                Else
                    Return 27707443
                End If
        End Select
    End Function
    ''' <summary>
    ''' Yearly amount lookup for 1399 to 1405. Any other year returns 0.
    ''' </summary>
    Public Shared Function _Calc_TafavotTatbigh_J_1_B_Alef_T_12(ByVal _Var_sal As String, Optional ByVal _Var_Taahol As _Taahol = _Taahol.mojarrad, Optional ByVal _Is_Kadamat As Boolean = True) As Long
        Select Case (_Var_sal.Substring(0, 4))
            ' Only 1399 changes with _Is_Kadamat. Every later year has a single value.
            Case "1399"
                If _Is_Kadamat = True Then
                    Return 28000000
                Else
                    Return 17974500
                End If
            Case "1400"
                Return 35000000
            Case "1401"
                Return 56000000
            Case "1402"
                Return 79270800
            Case "1403"
                Return 100000000
            Case "1404"
                Return 130000000
            Case "1405"
                Return 187000000

        End Select

    End Function
#End Region

#Region "_Function Max Padash Paian Khedmat_"
    ''' <summary>
    ''' Yearly cap lookup for 1399 to 1405. Any other year returns 0, so a caller capping by this
    ''' value would cap at zero.
    ''' </summary>
    Public Shared Function _Max_PadashPaianKhedmat(ByVal _Var_sal As String) As Long ' بیشینه پاداش پایان خدمت
        Select Case (_Var_sal.Substring(0, 4))
            Case "1399"
                ' These literals exceed the Integer range, so they are typed Long and fit the
                ' return type without conversion.
                Return 3780000000
            Case "1400"
                Return 4750000000
            Case "1401"
                Return 4450000000
            Case "1402"
                Return 5200000000
            Case "1403"
                Return 5500000000
            Case "1404"
                Return 6500000000
            Case "1405"
                Return 7500000000
        End Select
    End Function
#End Region

End Class
