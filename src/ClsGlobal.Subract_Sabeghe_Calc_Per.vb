' Calendar arithmetic for service-length periods, using a 360-day year of twelve 30-day months,
' plus a lookup from base-table enum values to their names. The two subtraction routines work on
' year/month/day triples passed ByRef: the first triple is reduced in place by the second, and the
' result is reported as a Boolean. The Calc_Per family takes "YYYY/MM/DD" strings and reads fixed
' positions 0-3, 5-6 and 8-9. Each counts the days between two dates, splits the count into years,
' months and days, and returns or accumulates them. The variants differ in day-31 and day-29
' clamping, in whether the end day is counted, and in validation.
Imports misarel.ClsGlobal

Partial Public Class ClsGlobal

#Region "Calc_Date"

#Region "Subtract_Sabeghe"
    ''' <summary>
    ''' Subtracts date two from date one in place, borrowing 30 days per month and 12 months per
    ''' year. Example: 1400/05/10 minus 0/2/15 borrows a month to give day 25, month 4, then month
    ''' 2, so the result is 1400/02/25.
    ''' </summary>
    Public Shared Function _Subract_Sabeghe(ByRef _sal_One As Integer, ByRef _Mah_One As Integer, ByRef _Roz_One As Integer, _
                       ByVal _sal_Two As Integer, ByVal _Mah_Two As Integer, ByVal _Roz_Two As Integer) As Boolean

        ' Day borrow: when month one is 1, it wraps to month 12 of the previous year, so the month
        ' never reaches 0 here.
        If _Roz_One < _Roz_Two Then
            If _Mah_One = 1 Then
                _Mah_One = 12
                _sal_One = _sal_One - 1
            Else
                _Mah_One = _Mah_One - 1
            End If
            _Roz_One = _Roz_One + 30 - _Roz_Two 'Roz Ovaz shavad
        Else
            _Roz_One = _Roz_One - _Roz_Two
        End If

        ' Month borrow takes one year and adds 12 months before subtracting.
        If _Mah_One < _Mah_Two Then
            _sal_One = _sal_One - 1
            _Mah_One = _Mah_One + 12 - _Mah_Two
        Else
            _Mah_One = _Mah_One - _Mah_Two
        End If

        _sal_One = _sal_One - _sal_Two

        ' A zero day is rewritten as the last day of the previous month: 30 after month 7, 31 for
        ' months 1 to 6, and 12/29 of the previous year when the month is 1 or 0. Example:
        ' 1400/08/15 minus 0/0/15 gives day 0, month 8, which becomes 1400/07/30.
        If _Roz_One = 0 Then
            If _Mah_One > 7 Then
                _Mah_One = _Mah_One - 1
                _Roz_One = 30
            ElseIf _Mah_One > 1 Then
                _Mah_One = _Mah_One - 1
                _Roz_One = 31
            Else
                _Mah_One = 12
                _Roz_One = 29
                _sal_One = _sal_One - 1
            End If
        ElseIf _Mah_One = 0 AndAlso _sal_Two = 0 Then
            _sal_One = _sal_One - 1
            _Mah_One = 12
        End If

        ' Only a component of exactly -1 gives False (0). Other negative results still return True
        ' (1).
        If _Mah_One = -1 Or _Roz_One = -1 Or _sal_One = -1 Then
            Return 0
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Maps each _BaseTables member to a fixed table-name string. Any value not listed falls
    ''' through to String.Empty, so callers can test for an empty name.
    ''' </summary>
    Public Shared Function _Match_BaseTablesName_By_SheetName(ByVal _VAR_TableName As ClsGlobal._BaseTables) As String
        Select Case _VAR_TableName
            Case _BaseTables._XCity
                Return "XCity"
            Case _BaseTables._XDec
                Return "XDec"
            Case _BaseTables._XDEGREE
                Return "XDEGREE"
            Case _BaseTables._XEduField
                Return "XEduField"
            Case _BaseTables._XHokm
                Return "XHokm"
            Case _BaseTables._XHokmType
                Return "XHokmType"
            Case _BaseTables._XInc
                Return "XInc"
            Case _BaseTables._XIncScreen
                Return "XIncScreen"
            Case _BaseTables._XIsar
                Return "XIsar"
            Case _BaseTables._XIsarRel
                Return "XIsarRel"
            Case _BaseTables._XJOBHAMS
                Return "XJOBHAMS"
            Case _BaseTables._XLaw
                Return "XLaw"
            Case _BaseTables._XMadrak
                Return "XMadrak"
            Case _BaseTables._XMadrakExtra
                Return "XMadrakExtra"
            Case _BaseTables._XMartial
                Return "XMartial"
            Case _BaseTables._XMilitary
                Return "XMilitary"
            Case _BaseTables._XPost
                Return "XPost"
            Case _BaseTables._XProv2
                Return "XProv2"
            Case _BaseTables._XProv
                Return "XProv"
            Case _BaseTables._xRasteh
                Return "xRasteh"
            Case _BaseTables._XRESHJOB
                Return "XRESHJOB"
            Case _BaseTables._XRotbeh
                Return "XRotbeh"
            Case _BaseTables._XSex
                Return "XSex"
            Case _BaseTables._XSort
                Return "XSort"
            Case _BaseTables._XState
                Return "XState"
            Case _BaseTables._XUNITS
                Return "XUNITS"
            Case _BaseTables._XWorkState
                Return "XWorkState"
            Case _BaseTables._XDastgah
                Return "XDastgah"
            Case _BaseTables._Post
                Return "Post"
            Case _BaseTables._ReshteShoghli
                Return "ReshteShoghli"
            Case Else
                Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Subtracts date two from date one in place, like _Subract_Sabeghe, but with 30-day
    ''' normalization and optional inclusive counting through _Add. Example with _Add True: 0/5/20
    ''' minus 0/2/25 borrows to day 25 and month 4, then month 2, and _Add adds a day, giving
    ''' 0/2/26.
    ''' </summary>
    Public Shared Function _Subract_Sabeghe_Bazneshastegi(ByRef _sal_One As Integer, ByRef _Mah_One As Integer, ByRef _Roz_One As Integer, _
                       ByVal _sal_Two As Integer, ByVal _Mah_Two As Integer, ByVal _Roz_Two As Integer, Optional ByVal _Add As Boolean = 0) As Boolean
        Dim lCount As Integer = 0
        'Roz 31 Meshkel Sazi
        If _Mah_One < 7 And _Roz_One = 31 Then
            ' Day 31 of months 1 to 6 is clamped to 30. Only _Roz_One writes back to the caller,
            ' because _Roz_Two is ByVal.
            _Roz_One = _Roz_One - 1
        End If
        If _Mah_Two < 7 And _Roz_Two = 31 Then
            _Roz_Two = _Roz_Two - 1
        End If

        ' This borrow does not wrap month 1, so month one can drop to 0 before the month
        ' comparison.
        If _Roz_One < _Roz_Two Then
            _Roz_One = _Roz_One + 30 - _Roz_Two 'Roz Ovaz shavad
            _Mah_One = _Mah_One - 1
        Else
            ' Day 29 of month 12 is treated as 30 so it subtracts like a full month. lCount
            ' remembers the added day and takes it back before the carries.
            If _Mah_One = 12 And _Roz_One = 29 Then
                _Roz_One = _Roz_One + 1
                lCount = lCount + 1
            End If
            _Roz_One = _Roz_One - _Roz_Two
            'Tamargh Bazneshastehgi lCount Ezafeh
            If _Add = 0 AndAlso _Roz_One > 29 Then
                ' Without _Add, a day difference above 29 is cut back by one so it stays inside a
                ' 30-day month.
                _Roz_One = _Roz_One - 1
            End If
        End If

        If _Mah_One < _Mah_Two Then
            _sal_One = _sal_One - 1
            _Mah_One = _Mah_One + 12 - _Mah_Two
        Else
            _Mah_One = _Mah_One - _Mah_Two
        End If
        _sal_One = _sal_One - _sal_Two

        ' lCount removes the day added for 12/29. The +1 for _Add makes the end day count, so the
        ' carries below see the final day value.
        _Roz_One = _Roz_One - lCount
        If _Add Then
            _Roz_One = _Roz_One + 1
        End If

        ' Carries push a day total of 30 into a month and a month total of 12 into a year.
        ' Example: day 30, month 11 becomes day 0, month 0 and one more year.
        If _Roz_One > 29 Then
            _Roz_One = _Roz_One - 30
            _Mah_One = _Mah_One + 1
        End If

        If _Mah_One > 11 Then
            _Mah_One = _Mah_One - 12
            _sal_One = _sal_One + 1
        End If
        If _Mah_One = -1 Or _Roz_One = -1 Or _sal_One = -1 Then
            Return 0
        End If

        Return 1
    End Function
#End Region

#Region "Calc_Per"
    ''' <summary>
    ''' FOR YY/MM/DD
    ''' </summary>
    Public Shared Sub Calc_SanavatKhedmat(ByVal _Var_S As String, ByVal _Var_E As String, _
                                    Optional ByRef _sal As Integer = 0, Optional ByRef _Mah As Integer = 0, Optional ByRef _Roz As Integer = 0)
        ' Adds the span from _Var_S to _Var_E onto the caller's _sal/_Mah/_Roz instead of
        ' overwriting them, so repeated calls total several periods. Both dates must be
        ' "YYYY/MM/DD" strings.
        Dim lCalc As Integer
        Dim lSal, lMah, lRoz As Integer
        lSal = 0
        lMah = 0
        lRoz = 0
        lCalc = 0
        ' Comparing the substrings as text orders years correctly only because each year has
        ' exactly four digits.
        If _Var_E.Substring(0, 4) > _Var_S.Substring(0, 4) Then
            ' An end of Jan 1 counts the full years between, the rest of the start month, and the
            ' months after it. Jan 1 itself is not counted: 1399/12/01 to 1400/01/01 gives 30
            ' days.
            If _Var_E.Substring(5, 2) = "01" And _Var_E.Substring(8, 2) = "01" Then
                'RozHayeBaghimandeSale_Aval
                lCalc = ((CInt(_Var_E.Substring(0, 4)) - CInt(_Var_S.Substring(0, 4)) - 1) * 360) + 30 - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
                'Mahhayeagri
                lCalc = lCalc + ((12 - CInt(_Var_S.Substring(5, 2))) * 30)
            Else
                ' Any other cross-year span is split at the next Jan 1. The second Calc_Per call
                ' counts Jan 1 inclusively, so it is counted exactly once.
                Dim _Var_Volatil As String = CStr(CInt(_Var_S.Substring(0, 4)) + 1) & "/01/01"
                lCalc = Calc_Per(_Var_S, _Var_Volatil) + Calc_Per(_Var_Volatil, _Var_E)
            End If
        ElseIf _Var_E.Substring(5, 2) > _Var_S.Substring(5, 2) Then
            'RozHayeAgri
            lCalc = 30 - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
            lCalc = lCalc + ((CInt(_Var_E.Substring(5, 2)) - CInt(_Var_S.Substring(5, 2)) - 1) * 30)
            ' Comparing a string with the number 1 relies on implicit numeric conversion.
            If _Var_E.Substring(5, 2) > 1 Then ' Estefade Jahat miladi
                ' End day 31, and day 29 of month 12, count as a full 30. Example: 1400/02/10 to
                ' 1400/04/05 gives 21 + 30 + 5 = 56 days.
                lCalc = lCalc + IIf(CInt(_Var_E.Substring(8, 2)) = 31 Or (CInt(_Var_E.Substring(8, 2)) = 29 And CInt(_Var_E.Substring(5, 2)) = 12), 30, CInt(_Var_E.Substring(8, 2)))
            End If
        Else
            ' Within one month both ends are counted: 1400/03/10 to 1400/03/10 gives 1 day.
            lCalc = lCalc + IIf(CInt(_Var_E.Substring(8, 2)) = 31 Or (CInt(_Var_E.Substring(8, 2)) = 29 And CInt(_Var_E.Substring(5, 2)) = 12), 30, CInt(_Var_E.Substring(8, 2))) - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
        End If
        ' Splits the day count by 360 and then 30. Example: 400 days gives 1 year, 1 month and 10
        ' days.
        If lCalc >= 360 Then
            'Sal
            lSal = Math.Floor(lCalc / 360)
            lCalc = lCalc - (lSal * 360)
        End If
        If lCalc >= 30 Then
            'Mah
            lMah = Math.Floor(lCalc / 30)
            lCalc = lCalc - (lMah * 30)
        End If
        lRoz = lCalc

        ' Adding to the caller's totals carries at most one month and one year. Example: existing
        ' 25 days plus 10 gives 5 days and one more month.
        If lRoz + _Roz >= 30 Then
            _Roz = (lRoz + _Roz) - 30
            lMah = lMah + 1
        Else
            _Roz = lRoz + _Roz
        End If

        If lMah + _Mah >= 12 Then
            _Mah = (lMah + _Mah) - 12
            lSal = lSal + 1
        Else
            _Mah = lMah + _Mah
        End If

        _sal = _sal + lSal
    End Sub
    ''' <summary>
    ''' Counts the span with the same rules as Calc_SanavatKhedmat and returns the total day count.
    ''' It recurses on itself when the years differ.
    ''' </summary>
    Public Shared Function Calc_Per(ByVal _Var_S As String, ByVal _Var_E As String, _
                                    Optional ByRef _sal As Integer = 0, Optional ByRef _Mah As Integer = 0, Optional ByRef _Roz As Integer = 0) As Integer
        Dim lCalc As Integer = 0
        Dim lTmp As Integer = 0
        If _Var_E.Substring(0, 4) > _Var_S.Substring(0, 4) Then

            If _Var_E.Substring(5, 2) = "01" And _Var_E.Substring(8, 2) = "01" Then
                'RozHayeBaghimandeSale_Aval
                lCalc = ((CInt(_Var_E.Substring(0, 4)) - CInt(_Var_S.Substring(0, 4)) - 1) * 360) + 30 - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
                'Mahhayeagri
                lCalc = lCalc + ((12 - CInt(_Var_S.Substring(5, 2))) * 30)
            Else
                Dim _Var_Volatil As String = CStr(CInt(_Var_S.Substring(0, 4)) + 1) & "/01/01"
                lCalc = Calc_Per(_Var_S, _Var_Volatil) + Calc_Per(_Var_Volatil, _Var_E)
            End If

        ElseIf _Var_E.Substring(5, 2) > _Var_S.Substring(5, 2) Then
            'RozHayeAgri
            lCalc = 30 - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
            lCalc = lCalc + ((CInt(_Var_E.Substring(5, 2)) - CInt(_Var_S.Substring(5, 2)) - 1) * 30)
            If _Var_E.Substring(5, 2) > 1 Then ' Estefade Jahat miladi
                lCalc = lCalc + IIf(CInt(_Var_E.Substring(8, 2)) = 31 Or (CInt(_Var_E.Substring(8, 2)) = 29 And CInt(_Var_E.Substring(5, 2)) = 12), 30, CInt(_Var_E.Substring(8, 2)))
            End If
        Else
            lCalc = lCalc + IIf(CInt(_Var_E.Substring(8, 2)) = 31 Or (CInt(_Var_E.Substring(8, 2)) = 29 And CInt(_Var_E.Substring(5, 2)) = 12), 30, CInt(_Var_E.Substring(8, 2))) - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
        End If
        lTmp = lCalc
        ' _sal and _Mah are written only when their threshold is reached. Below 360 or 30 days,
        ' they keep whatever value the caller passed in.
        If lCalc >= 360 Then
            'Sal
            _sal = Math.Floor(lCalc / 360)
            lTmp = lTmp - (_sal * 360)
        End If
        If lTmp >= 30 Then
            'Mah
            _Mah = Math.Floor(lTmp / 30)
            lTmp = lTmp - (_Mah * 30)
        End If
        _Roz = lTmp
        ' The return value is the unsplit day total, which callers such as the recursive split add
        ' directly.
        Return lCalc
    End Function
    ''' <summary>
    ''' Counts a span for retirement purposes. Returns 0 and leaves the outputs untouched if either
    ''' date is Nothing, either fails Validate_Date, or the end precedes the start.
    ''' </summary>
    Public Shared Function Calc_Per_Bazneshastegi(ByVal _Var_S As String, ByVal _Var_E As String, _
                                Optional ByRef _sal As Integer = 0, Optional ByRef _Mah As Integer = 0, Optional ByRef _Roz As Integer = 0, Optional ByVal _Add As Boolean = 0) As Integer
        Dim lcalc As Integer = 0

        If Not IsNothing(_Var_E) And Not IsNothing(_Var_S) Then
            If Validate_Date(_Var_E, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And Validate_Date(_Var_S, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                ' Each date is packed as a yyyymmdd number, so one comparison orders year, month
                ' and day together.
                If (CDbl(_Var_E.Substring(0, 4)) * 10000 + CDbl(_Var_E.Substring(5, 2)) * 100 + CDbl(_Var_E.Substring(8, 2))) >= ((CDbl(_Var_S.Substring(0, 4)) * 10000 + CDbl(_Var_S.Substring(5, 2)) * 100 + CDbl(_Var_S.Substring(8, 2)))) Then
                    If _Var_E.Substring(0, 4) > _Var_S.Substring(0, 4) Then
                        ' Years strictly between the two are counted as full 360-day years before
                        ' the partial years are added.
                        lcalc = (CLng(_Var_E.Substring(0, 4)) - CLng(_Var_S.Substring(0, 4)) - 1) * 360
                        If _Var_E.Substring(5, 2) = "01" And _Var_E.Substring(8, 2) = "01" Then
                            'RozHayeBaghimandeSale_Aval - YYYY/01/01 as END Date Dar Barkhord ba in Halat Bayad Ozv In Twice Day Kam Shavad
                            lcalc = lcalc + 30 - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
                            'Mahhayeagri
                            lcalc = lcalc + ((12 - CInt(_Var_S.Substring(5, 2))) * 30)
                        Else
                            ' The first part runs to the next Jan 1, where the Jan 1 branch
                            ' excludes the end day. Its split result is converted back to days as
                            ' sal*360 + mah*30 + roz.
                            Dim _Var_Volatil As String = CStr(CInt(_Var_S.Substring(0, 4)) + 1) & "/01/01"
                            Dim lsal, lMah, lRoz As Integer
                            lsal = 0 : lMah = 0 : lRoz = 0
                            Calc_Per_Bazneshastegi(_Var_S, _Var_Volatil, lsal, lMah, lRoz, _Add)
                            lcalc = lcalc + (lsal * 360) + (lMah * 30) + lRoz
                            ' The second part starts at the end year's Jan 1, because the years in
                            ' between are already in lcalc.
                            _Var_Volatil = _Var_E.Substring(0, 4) & "/01/01"
                            Calc_Per_Bazneshastegi(_Var_Volatil, _Var_E, lsal, lMah, lRoz, _Add)
                            lcalc = lcalc + (lsal * 360) + (lMah * 30) + lRoz
                        End If
                    Else
                        If _Var_E.Substring(5, 2) > _Var_S.Substring(5, 2) Then
                            'RozHayeAgri
                            lcalc = 30 - IIf(CInt(_Var_S.Substring(8, 2)) = 31, 30, CInt(_Var_S.Substring(8, 2))) + 1
                            lcalc = lcalc + ((CInt(_Var_E.Substring(5, 2)) - CInt(_Var_S.Substring(5, 2)) - 1) * 30)
                            If _Var_E.Substring(5, 2) > 1 Then ' Estefade Jahat miladi
                                lcalc = lcalc + IIf(CInt(_Var_E.Substring(8, 2)) = 31, 30, CInt(_Var_E.Substring(8, 2)))
                            End If
                        Else
                            ' Only the end day is clamped here; the start day is subtracted as
                            ' given.
                            lcalc = lcalc + IIf(CInt(_Var_E.Substring(8, 2)) = 31, 30, CInt(_Var_E.Substring(8, 2))) + 1 - CInt(_Var_S.Substring(8, 2))
                        End If
                        ' Same-year spans lose one day, making the count exclusive of one end.
                        ' Example: 1400/03/10 to itself gives 1 - 1 = 0, and 1400/02/10 to
                        ' 1400/04/05 gives 55.
                        lcalc = lcalc - 1
                    End If
                    Dim lTmp As Integer = lcalc
                    If lcalc >= 360 Then
                        'Sal
                        _sal = Math.Floor(lcalc / 360)
                        lTmp = lTmp - (_sal * 360)
                    Else
                        ' Unlike Calc_Per, the outputs are reset to 0 below their threshold, so
                        ' stale caller values never survive.
                        _sal = 0
                    End If
                    If lTmp >= 30 Then
                        'Mah
                        _Mah = Math.Floor(lTmp / 30)
                        lTmp = lTmp - (_Mah * 30)
                    Else
                        _Mah = 0
                    End If
                    _Roz = lTmp
                End If
            End If
        End If
        Return lcalc
    End Function
    ''' <summary>
    ''' Counts a span for service years, with the same split-and-recurse structure as
    ''' Calc_Per_Bazneshastegi. It has no validation and no one-day reduction, so same-month spans
    ''' include both ends.
    ''' </summary>
    Public Shared Function Calc_Per_Sanavat(ByVal _Var_S As String, ByVal _Var_E As String, _
                               Optional ByRef _sal As Integer = 0, Optional ByRef _Mah As Integer = 0, Optional ByRef _Roz As Integer = 0, Optional ByVal _Add As Boolean = 0) As Integer
        Dim lcalc As Integer = 0
        Dim lTmp As Integer = 0
        If _Var_E.Substring(0, 4) > _Var_S.Substring(0, 4) Then
            ' Full years between start and end count 360 days each. The partial parts are added
            ' below.
            lcalc = (CLng(_Var_E.Substring(0, 4)) - CLng(_Var_S.Substring(0, 4)) - 1) * 360
            ' An end of Jan 1 adds 31 minus the start day, with days above 29 taken as 30, plus
            ' the remaining months.
            If _Var_E.Substring(5, 2) = "01" And _Var_E.Substring(8, 2) = "01" Then
                'RozHayeBaghimandeSale_Aval 
                lcalc = lcalc + 31 - IIf(CInt(_Var_S.Substring(8, 2)) > 29, 30, CInt(_Var_S.Substring(8, 2)))
                'Mahhayeagri
                lcalc = lcalc + ((12 - CInt(_Var_S.Substring(5, 2))) * 30)
            Else
                Dim _Var_Volatil As String = CStr(CInt(_Var_S.Substring(0, 4)) + 1) & "/01/01"
                Dim lsal, lMah, lRoz As Integer
                lsal = 0 : lMah = 0 : lRoz = 0
                Calc_Per_Sanavat(_Var_S, _Var_Volatil, lsal, lMah, lRoz, _Add)
                lcalc = lcalc + (lsal * 360) + (lMah * 30) + lRoz
                _Var_Volatil = _Var_E.Substring(0, 4) & "/01/01"
                Calc_Per_Sanavat(_Var_Volatil, _Var_E, lsal, lMah, lRoz, _Add)
                lcalc = lcalc + (lsal * 360) + (lMah * 30) + lRoz
            End If

        ElseIf _Var_E.Substring(5, 2) > _Var_S.Substring(5, 2) Then
            'RozHayeAgri
            If CInt(_Var_E.Substring(5, 2)) < 12 Then
                ' The clamping threshold depends on the end month. If the end is in month 12,
                ' start days above 28 are taken as 30.
                lcalc = 30 - IIf(CInt(_Var_S.Substring(8, 2)) > 29, 30, CInt(_Var_S.Substring(8, 2))) + 1
            Else
                lcalc = 30 - IIf(CInt(_Var_S.Substring(8, 2)) > 28, 30, CInt(_Var_S.Substring(8, 2))) + 1
            End If

            lcalc = lcalc + ((CInt(_Var_E.Substring(5, 2)) - CInt(_Var_S.Substring(5, 2)) - 1) * 30)
            If _Var_E.Substring(5, 2) > 1 Then ' Estefade Jahat miladi
                If CInt(_Var_E.Substring(5, 2)) < 12 Then
                    lcalc = lcalc + IIf(CInt(_Var_E.Substring(8, 2)) > 29, 30, CInt(_Var_E.Substring(8, 2)))
                Else
                    ' In month 12, end day 29 counts as a full 30. Example: 1400/12/01 to
                    ' 1400/12/29 within one month gives 30 - 1 + 1 = 30 days, which is 1 month.
                    lcalc = lcalc + IIf(CInt(_Var_E.Substring(8, 2)) > 28, 30, CInt(_Var_E.Substring(8, 2)))
                End If
            End If
        Else
            If CInt(_Var_E.Substring(5, 2)) < 12 Then
                ' Same-month count is the clamped end day minus the raw start day plus 1. Example:
                ' 1400/05/10 to 1400/05/31 gives 30 - 10 + 1 = 21.
                lcalc = lcalc + IIf(CInt(_Var_E.Substring(8, 2)) > 29, 30, CInt(_Var_E.Substring(8, 2))) - CInt(_Var_S.Substring(8, 2)) + 1
            Else
                lcalc = lcalc + IIf(CInt(_Var_E.Substring(8, 2)) > 28, 30, CInt(_Var_E.Substring(8, 2))) - CInt(_Var_S.Substring(8, 2)) + 1
            End If
        End If
        ' Splits the total into years, months and days, resetting any part below its threshold to
        ' 0.
        lTmp = lcalc
        If lcalc >= 360 Then
            'Sal
            _sal = Math.Floor(lcalc / 360)
            lTmp = lTmp - (_sal * 360)
        Else
            _sal = 0
        End If
        If lTmp >= 30 Then
            'Mah
            _Mah = Math.Floor(lTmp / 30)
            lTmp = lTmp - (_Mah * 30)
        Else
            _Mah = 0
        End If
        _Roz = lTmp
        Return lcalc
    End Function
#End Region

#End Region
End Class
