' Shared helpers for coefficient lookups, validation messages and cleaning of imported text. Two
' functions map a year to a fixed integer from a hard-coded table, and one builds a validation
' message from a ValidationResult and up to two parameters. Others normalise strings: they strip
' quotes, swap Arabic and Persian letter forms, convert Arabic-Indic digits to ASCII and detect a
' field separator. The last two do date arithmetic on "yyyy?mm?dd" strings, using 30-day months or
' the month lengths given in their comment. The functions share no state apart from
' _End_Date_License and _Dt_Seplator, which the class reads elsewhere.
Imports misarel.ClsMain
Imports misarel.ClsMainGeneral
Imports misarel.ClsMain.Temp
Imports System.Data.SqlClient
Partial Public Class ClsGlobal

#Region "Variable"
#End Region

#Region "Function"

    ''' <summary>
    ''' Returns the coefficient for the year taken from _Var_DtEjra, or 0 when no year is accepted.
    ''' A 4-character string is used directly as the year. A 10-character string is read as
    ''' yyyy?mm?dd and folded into yyyymmdd, so "1399/05/20" becomes 13990520; the year counts only
    ''' if that value is at most _End_Date_License, which gives 2438 here. Any other length yields
    ''' year 0 and so the Case Else result of 0. Non-digit characters in the read positions make the
    ''' implicit conversion throw.
    ''' </summary>
    Public Shared Function Calc_Zarib(ByVal _Var_DtEjra As String, Optional ByVal _Default_Zarib As Integer = 0) As Integer
        Dim _Var_Year As Integer = 0

        If _Var_DtEjra.Length = 4 Then
            _Var_Year = _Var_DtEjra.Substring(0, 4)
        ElseIf _Var_DtEjra.Length = 10 Then
            If CDbl(_Var_DtEjra.Substring(0, 4)) * 10000 + CDbl(_Var_DtEjra.Substring(5, 2)) * 100 + CDbl(_Var_DtEjra.Substring(8, 2)) <= _End_Date_License Then
                _Var_Year = _Var_DtEjra.Substring(0, 4)
            Else
                _Var_Year = 0
            End If
        Else
            _Var_Year = 0
        End If

        Select Case _Var_Year
            Case 1357, 1358, 1359, 1360, 1361, 1362, 1363, 1364, 1365, 1366, 1367, 1368, 1369
                Return 100

            Case 1370, 1371, 1372, 1373
                Return 100

            Case 1374
                Return 120

            Case 1375
                Return 140

            Case 1376
                Return 160

            Case 1377
                Return 180

            Case 1378
                Return 200

            Case 1379
                Return 230

            Case 1380
                Return 260

            Case 1381
                Return 290

            Case 1382
                Return 320

            Case 1383
                Return 350

            Case 1384
                Return 380

            Case 1385
                Return 432

            Case 1386
                Return 454

            Case 1387
                Return 490

            Case 1388
                Return 600

            Case 1389
                Return 636

            Case 1390
                Return 700

            Case 1391
                Return 805

            Case 1392
                Return 1006

            Case 1393
                Return 1207

            Case 1394
                Return 1376

            Case 1395
                Return 1541

            Case 1396
                Return 1695

            Case 1397
                ' _Default_Zarib is consulted only for 1397; any nonzero value overrides the table
                ' entry there.
                If _Default_Zarib = 0 Then
                    Return 1797
                Else
                    Return _Default_Zarib
                End If

            Case 1398
                Return 2120

            Case 1399
                Return 2438

            Case 1400
                Return 3048

            Case 1401
                Return 3353

            Case 1402
                Return 4024

            Case 1403
                Return 4829

            Case 1404
                Return 5795

            Case 1405
                Return 6954
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Same lookup pattern for a separate table that covers only 1370 to 1394; any other year
    ''' returns 0.
    ''' </summary>
    Public Shared Function Calc_Zarib_Daneshgah(ByVal _Sal As Integer) As Integer

        Select Case _Sal
            Case 1370, 1371, 1372, 1373
                Return 1200

            Case 1374
                Return 1440

            Case 1375
                Return 1728

            Case 1376
                Return 1975

            Case 1377
                Return 2321

            Case 1378
                Return 2634

            Case 1379
                Return 3100

            Case 1380
                Return 3504

            Case 1381
                Return 4050

            Case 1382
                Return 4617

            Case 1383
                Return 5218

            Case 1384
                Return 5740

            Case 1385
                Return 6030

            Case 1386
                Return 6879

            Case 1387
                Return 7431

            Case 1388
                Return 8546

            Case 1389
                Return 9059

            Case 1390
                Return 9965

            Case 1391
                Return 11460

            Case 1392
                Return 14325

            Case 1393
                Return 17190
            Case 1394
                Return 19597
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Builds the message text for a validation outcome by splicing _Var_Parameter_One and, for
    ''' comparison outcomes, _Var_Parameter_Two into a fixed phrase. Unknown values return an empty
    ''' string.
    ''' </summary>
    Public Shared Function Get_Msg_Validation(ByVal _Obj_Validation As ValidationResult, Optional _Var_Parameter_One As String = "", Optional _Var_Parameter_Two As String = "") As String
        Select Case _Obj_Validation
            Case ValidationResult.IsNull
                Return "وارد کردن مقدار " & _Var_Parameter_One & " الزامی می باشد"

            Case ValidationResult.InVaild
                Return "مقدار وارد شده " & _Var_Parameter_One & " معتبر نمی باشد"

            Case ValidationResult.IsEqual
                ' The joining word is inserted only when both parameters are non-empty; otherwise
                ' a single space separates them. IIf and the non-short-circuit And evaluate both
                ' sides.
                Return "باید با هم مساوی باشد " & _Var_Parameter_One & IIf(_Var_Parameter_One <> "" And _Var_Parameter_Two <> "", " و", " ") & _Var_Parameter_Two

            Case ValidationResult.IsEqualGreat
                Return _Var_Parameter_Two & "نباید بزرگ تر یا مساوی با " & _Var_Parameter_One

            Case ValidationResult.IsEqualLess
                Return _Var_Parameter_Two & "نباید كوچك تر یا مساوی با " & _Var_Parameter_One

            Case ValidationResult.IsGreat
                Return _Var_Parameter_Two & "نباید بزرگ تر از " & _Var_Parameter_One

            Case ValidationResult.IsLess
                Return _Var_Parameter_Two & "نباید كوچك تر از " & _Var_Parameter_One

            Case ValidationResult.IsNotEqual
                Return _Var_Parameter_Two & "نباید مخالف با " & _Var_Parameter_One

            Case ValidationResult.ISLike
                Return "نباید با هم متفاوت باشد " & _Var_Parameter_One & IIf(_Var_Parameter_One <> "" And _Var_Parameter_Two <> "", " و", " ") & _Var_Parameter_Two
            Case ValidationResult.ISRepeat
                Return "مقدار" & _Var_Parameter_One & "تكراری می باشد "
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Picks the field separator of a delimited line: a tab wins over a comma if both occur, and
    ''' NullChar means neither was found. A Nothing argument throws on Contains.
    ''' </summary>
    Public Shared Function _Find_Splittor(ByVal _Var_Str As String) As Char
        If _Var_Str.Contains(ControlChars.Tab) Then
            Return ControlChars.Tab
        ElseIf _Var_Str.Contains(Chr(44)) Then
            Return Chr(44)
        End If
        Return ControlChars.NullChar
    End Function

    ''' <summary>
    ''' Changes the caller's variable in place: every double-quote character is removed and the
    ''' result is trimmed. A Nothing argument is left as Nothing.
    ''' </summary>
    Public Shared Sub _Remove_Character_Invalid(ByRef _Var_Str As String)
        If Not IsNothing(_Var_Str) Then
            _Var_Str = (_Var_Str.Replace(ControlChars.Quote.ToString(), "")).Trim()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the Arabic yeh and kaf with their Persian forms and trims. Because the parameter is
    ''' ByRef, the caller's variable is rewritten as well as returned. Trim runs even when neither
    ''' letter is present.
    ''' </summary>
    Public Shared Function _FixFarsi(ByRef _Var_Str As String) As String
        If Not IsNothing(_Var_Str) Then
            _Var_Str = IIf(_Var_Str.Contains("ي"), _Var_Str.Replace("ي", "ی"), _Var_Str).Trim
            _Var_Str = IIf(_Var_Str.Contains("ك"), _Var_Str.Replace("ك", "ک"), _Var_Str).Trim
        End If
        Return _Var_Str
    End Function

    ''' <summary>
    ''' Unlike _FixFarsi, this maps the Persian yeh back to the Arabic yeh, while kaf still goes to
    ''' the Persian form. ByVal, so only the return value changes.
    ''' </summary>
    Public Shared Function _FixFarsi_Hokm(ByVal _Var_Str As String) As String
        If Not IsNothing(_Var_Str) Then
            _Var_Str = _Var_Str.Replace("ی", "ي").Trim
            _Var_Str = _Var_Str.Replace("ك", "ک").Trim
        End If
        Return _Var_Str
    End Function

    ''' <summary>
    ''' Same mapping as _FixFarsi_Hokm, plus yeh with hamza folded into the Arabic yeh. The ByRef
    ''' parameter means the caller's string is rewritten too.
    ''' </summary>
    Public Shared Function _FixFarsi_For_Calrorio(ByRef _Var_Str As String) As String
        If Not IsNothing(_Var_Str) Then
            _Var_Str = _Var_Str.Replace("ی", "ي").Trim
            _Var_Str = _Var_Str.Replace("ك", "ک").Trim
            _Var_Str = _Var_Str.Replace("ئ", "ي").Trim
        End If
        Return _Var_Str
    End Function

    ''' <summary>
    ''' Rewrites every Arabic-Indic digit (U+0660 to U+0669) and extended Arabic-Indic digit (U+06F0
    ''' to U+06F9) as its ASCII digit. ASCII digits and all other characters pass through unchanged,
    ''' so only the digits differ from the trimmed input. Nothing is returned as Nothing.
    ''' </summary>
    Public Shared Function _FixFarsiNumber_To_English(ByVal _Var_Str As String) As String

        If Not IsNothing(_Var_Str) Then
            Dim _Result As String = String.Empty
            _Var_Str = _Var_Str.Trim()

            For i As Integer = 0 To _Var_Str.Length - 1

                Select Case _Var_Str.Chars(i)
                    Case ChrW(1632), ChrW(1776), "0"
                        _Result &= "0"
                    Case ChrW(1633), ChrW(1777), Chr(49)
                        _Result &= "1"
                    Case ChrW(1634), ChrW(1778), Chr(50)
                        _Result &= "2"
                    Case ChrW(1635), ChrW(1779), Chr(51)
                        _Result &= "3"
                    Case ChrW(1636), ChrW(1780), Chr(52)
                        _Result &= "4"
                    Case ChrW(1637), ChrW(1781), Chr(53)
                        _Result &= "5"
                    Case ChrW(1638), ChrW(1782), Chr(54)
                        _Result &= "6"
                    Case ChrW(1639), ChrW(1783), Chr(55)
                        _Result &= "7"
                    Case ChrW(1640), ChrW(1784), Chr(56)
                        _Result &= "8"
                    Case ChrW(1641), ChrW(1785), Chr(57)
                        _Result &= "9"
                    Case Else
                        _Result &= _Var_Str.Chars(i)
                End Select
            Next
            _Var_Str = _Result
        End If
        Return _Var_Str
    End Function

    ''' <summary>
    ''' Like _FixFarsiNumber_To_English, but any character that IsNumeric rejects is dropped, so
    ''' "ab١٢3" gives "123". Nothing or an input with no digits returns an empty string rather than
    ''' Nothing.
    ''' </summary>
    Public Shared Function _ExtractNumber_From_String(ByVal _Var_Str As String) As String
        Dim _Result As String = String.Empty
        If Not IsNothing(_Var_Str) Then
            Dim _Str As String = String.Empty
            _Var_Str = _Var_Str.Trim()
            For i As Integer = 0 To _Var_Str.Length - 1

                Select Case _Var_Str.Chars(i)
                    Case ChrW(1632), ChrW(1776)
                        _Str = "0"
                    Case ChrW(1633), ChrW(1777)
                        _Str = "1"
                    Case ChrW(1634), ChrW(1778)
                        _Str = "2"
                    Case ChrW(1635), ChrW(1779)
                        _Str = "3"
                    Case ChrW(1636), ChrW(1780)
                        _Str = "4"
                    Case ChrW(1637), ChrW(1781)
                        _Str = "5"
                    Case ChrW(1638), ChrW(1782)
                        _Str = "6"
                    Case ChrW(1639), ChrW(1783)
                        _Str = "7"
                    Case ChrW(1640), ChrW(1784)
                        _Str = "8"
                    Case ChrW(1641), ChrW(1785)
                        _Str = "9"
                    Case Else
                        _Str = _Var_Str.Chars(i)
                End Select

                If Not IsNumeric(_Str) Then
                    _Str = ""
                End If

                _Result &= _Str
            Next
        End If
        Return _Result
    End Function

    ''' <summary>
    ''' Difference between two yyyy?mm?dd strings in a 30-day-month, 360-day-year count, borrowing
    ''' like column subtraction. Example: start 1399/11/25, end 1400/02/10; day 10&lt;25 borrows a
    ''' month, giving 15 days and end month 1. Month 1&lt;11 then borrows a year, giving 2 months
    ''' and end year 1399. Year is 0, so the result is 75. The components are also returned through
    ''' the ByRef _Year, _Month and _day.
    ''' </summary>
    Public Shared Function _Calc_Year_Month_Day(ByVal _Start As String, ByVal _End As String, Optional ByRef _Year As Integer = 0, Optional ByRef _Month As Integer = 0, Optional ByRef _day As Integer = 0) As Integer
        Dim _End_Day, _End_Month, _End_Year As Integer
        Dim _Start_Day, _Start_Month, _Start_Year As Integer
        Dim _Result As Integer = 0

        _Start_Year = CInt(_Start.Substring(0, 4))
        _Start_Month = CInt(_Start.Substring(5, 2))
        _Start_Day = CInt(_Start.Substring(8, 2))

        _End_Year = CInt(_End.Substring(0, 4))
        _End_Month = CInt(_End.Substring(5, 2))
        _End_Day = CInt(_End.Substring(8, 2))

        If _End_Day >= _Start_Day Then
            _day = _End_Day - _Start_Day
        Else
            _End_Month = _End_Month - 1
            _day = _End_Day + 30 - _Start_Day
        End If
        ' Clamps days to 29 and, below, months to 11, so neither component ever reaches a full
        ' unit.
        If _day >= 30 Then
            _day = 29
        End If

        If _End_Month >= _Start_Month Then
            _Month = _End_Month - _Start_Month
        Else
            _End_Year = _End_Year - 1
            _Month = _End_Month + 12 - _Start_Month
        End If
        If _Month = 12 Then
            _Month = 11
        End If

        ' An end date earlier than the start date produces a negative year and therefore a
        ' negative total.
        _Year = _End_Year - _Start_Year

        _Result = (_Year * 360) + (_Month * 30) + _day
        Return _Result
    End Function

    ''' <summary> 
    ''' This function gets Date and number of day and return date after adding this day 
    ''' </summary>
    Public Shared Function _GetDate_After_Add_Day(ByVal _Var_Date As String, ByVal _Var_Add_Days As Integer) As String
        ' A zero or negative _Var_Add_Days skips the loop and just reformats the input date.
        Dim _Year As Integer = 0
        Dim _Month As Integer = 0
        Dim _Day As Integer = 0
        Dim _Max_Day_Of_Month As Integer = 0

        _Year = _Var_Date.Substring(0, 4)
        _Month = _Var_Date.Substring(5, 2)
        _Day = _Var_Date.Substring(8, 2)

        ' Day by day. A year with Mod 4 = 3 is treated as the leap year. The first six months have
        ' 31 days, the next five 30, and the last 30 in a leap year or 29 otherwise.
        For i As Integer = 1 To _Var_Add_Days
            _Max_Day_Of_Month = IIf(_Month < 7, 31, IIf(_Month < 12 Or (_Year Mod 4) = 3, 30, 29))
            _Day += 1
            ' Input days are not checked against the month length. A day already beyond the
            ' maximum rolls to the 1st of the next month on the first step.
            If _Day > _Max_Day_Of_Month Then
                _Day = 1
                _Month += 1
                If _Month > 12 Then
                    _Month = 1
                    _Year += 1
                End If
            End If
        Next

        ' Output always uses _Dt_Seplator with two-digit month and day, whatever separator the
        ' input used. Example: "1399/12/29" plus 2 gives 1400 ? 01 ? 01, because 1399 Mod 4 = 3
        ' allows a 30th day.
        Return _Year & _Dt_Seplator & IIf(_Month >= 10, "", "0") & _Month & _Dt_Seplator & IIf(_Day >= 10, "", "0") & _Day

    End Function


#End Region

End Class
