' Gates features by region and by dates written as yyyy/mm/dd strings. Each date is turned into a
' yyyymmdd number for comparison against fixed cutoffs, so 1398/06/15 becomes 13980615. A region
' is screened to its own number or -1, and then granted or refused permission for an execution
' date. A grant may fill the shared _End_Date_License, which the event check compares against
' along with _Date_Max_For_Edition and _Date_Max, so a grant must happen before any event can pass
' the license limit. Separate routines build the payment codes valid at a date and generate primes
' by trial division.
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe


Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.CalendarCombo
Imports System.Data.SqlClient

Partial Public Class ClsGlobal



    ''' <summary>
    ''' Builds the payment codes allowed for a date. The first four characters pick the branch and
    ''' are converted to a number for the range test. Later checks also read characters 5–6 as the
    ''' month and 8–9 as the day, so the date must have at least 10 characters in that layout. Years
    ''' 1300–1387 get a fixed list, years 1388–1499 get a base list plus codes gated by date
    ''' cutoffs, and any other year gets a single 0.
    ''' </summary>
    Public Shared Function _IS_Valid_CodePardakht_For_Ghanon _
            (ByVal _var_Date As String) _
            As List(Of Integer)
        Dim _List_CodePardakht As New List(Of Integer)


        Select Case _var_Date.Substring(0, 4)
            ' This branch adds 60, 54, 25, 28 and 3 twice each, so the list can hold the same code
            ' more than once.
            Case 1300 To 1387
                _List_CodePardakht.Add(1)
                _List_CodePardakht.Add(50)
                _List_CodePardakht.Add(49)
                _List_CodePardakht.Add(2)
                _List_CodePardakht.Add(63)
                _List_CodePardakht.Add(57)
                _List_CodePardakht.Add(58)
                _List_CodePardakht.Add(66)
                _List_CodePardakht.Add(54)
                _List_CodePardakht.Add(26)
                _List_CodePardakht.Add(28)
                _List_CodePardakht.Add(4)
                _List_CodePardakht.Add(3)
                _List_CodePardakht.Add(13)
                _List_CodePardakht.Add(59)
                _List_CodePardakht.Add(30)
                _List_CodePardakht.Add(60)
                _List_CodePardakht.Add(85)
                _List_CodePardakht.Add(25)
                _List_CodePardakht.Add(5)
                _List_CodePardakht.Add(8)
                _List_CodePardakht.Add(11)
                _List_CodePardakht.Add(12)
                _List_CodePardakht.Add(60)
                _List_CodePardakht.Add(54)

                _List_CodePardakht.Add(17)
                _List_CodePardakht.Add(34)
                _List_CodePardakht.Add(25)
                _List_CodePardakht.Add(18)
                _List_CodePardakht.Add(36)
                _List_CodePardakht.Add(82)
                _List_CodePardakht.Add(74)
                _List_CodePardakht.Add(16)
                _List_CodePardakht.Add(41)
                _List_CodePardakht.Add(43)
                _List_CodePardakht.Add(28)
                _List_CodePardakht.Add(3)
                _List_CodePardakht.Add(7)

            Case 1388 To 1499
                _List_CodePardakht.Add(86)

                ' Code 48 applies only inside a window, from 13940701 up to but not including
                ' 13981201: 1398/11/30 gets it and 1398/12/01 does not.
                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >= 13940701 And
                    CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) < 13981201 Then
                    _List_CodePardakht.Add(48)
                End If
                _List_CodePardakht.Add(87)
                _List_CodePardakht.Add(88)
                _List_CodePardakht.Add(90)
                _List_CodePardakht.Add(23)
                _List_CodePardakht.Add(22)
                _List_CodePardakht.Add(32)
                _List_CodePardakht.Add(52)
                _List_CodePardakht.Add(7)
                _List_CodePardakht.Add(51)
                _List_CodePardakht.Add(91)

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >= 14030501 Then
                    _List_CodePardakht.Add(112)
                End If

                _List_CodePardakht.Add(24)
                _List_CodePardakht.Add(11)
                _List_CodePardakht.Add(12)
                _List_CodePardakht.Add(4)

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >= 13941201 Then
                    _List_CodePardakht.Add(66)
                End If

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >= 13920327 Then
                    _List_CodePardakht.Add(2)
                End If

                _List_CodePardakht.Add(27)

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >= 13980101 Then
                    _List_CodePardakht.Add(115)
                End If


                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >= 13980101 Then
                    _List_CodePardakht.Add(116)
                End If


                ' These codes depend on the year alone: 1399 adds 120, 1400 adds 122 and 123, 1401
                ' adds 124, 1402 adds 127, and any year after 1403 adds 128, so 1403 itself gets
                ' none of them.
                If CDbl(_var_Date.Substring(0, 4)) = 1399 Then
                    _List_CodePardakht.Add(120)
                End If

                If CDbl(_var_Date.Substring(0, 4)) = 1400 Then
                    _List_CodePardakht.Add(122)
                    _List_CodePardakht.Add(123)
                End If

                If CDbl(_var_Date.Substring(0, 4)) = 1401 Then
                    _List_CodePardakht.Add(124)
                End If

                If CDbl(_var_Date.Substring(0, 4)) = 1402 Then
                    _List_CodePardakht.Add(127)
                End If

                If CDbl(_var_Date.Substring(0, 4)) > 1403 Then
                    _List_CodePardakht.Add(128)
                End If

                ' The cutoffs from here on are open-ended. Tracing 1400/07/01 (14000701): it gets
                ' 121, gets 125 because it is on or after 14000631, misses 126, 113 and 129, and
                ' gets 111 because it is past 13910401.
                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                    CDbl(_var_Date.Substring(5, 2)) * 100 +
                    CDbl(_var_Date.Substring(8, 2)) >=
                    14000101 Then
                    _List_CodePardakht.Add(121)
                End If

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                       CDbl(_var_Date.Substring(5, 2)) * 100 +
                       CDbl(_var_Date.Substring(8, 2)) >=
                       14000631 Then
                    _List_CodePardakht.Add(125)
                End If

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                       CDbl(_var_Date.Substring(5, 2)) * 100 +
                       CDbl(_var_Date.Substring(8, 2)) >=
                       14010701 Then
                    _List_CodePardakht.Add(126)
                End If

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                       CDbl(_var_Date.Substring(5, 2)) * 100 +
                       CDbl(_var_Date.Substring(8, 2)) >=
                       14040101 Then
                    _List_CodePardakht.Add(113)
                End If

                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                   CDbl(_var_Date.Substring(5, 2)) * 100 +
                   CDbl(_var_Date.Substring(8, 2)) >=
                   14050101 Then
                    _List_CodePardakht.Add(129)
                End If


                If CDbl(_var_Date.Substring(0, 4)) * 10000 +
                       CDbl(_var_Date.Substring(5, 2)) * 100 +
                       CDbl(_var_Date.Substring(8, 2)) >=
                       13910401 Then
                    _List_CodePardakht.Add(111)
                End If

            ' Years outside 1300–1499 yield a one-item list holding 0, not an empty list.
            Case Else
                _List_CodePardakht.Add(0)

        End Select
        Return _List_CodePardakht

    End Function


    ''' <summary>
    ''' Screens a region value. Members of the 1100–1199 and 1200–1296 ranges return their own
    ''' number, the 2200, 3500, 3600 and 1000 blocks do so only for the listed members, the 5000
    ''' block always gives -1, and _Test returns itself. Cases are tried top to bottom, so _Test is
    ''' reached only if its value lies outside the earlier ranges. A value matching no case reaches
    ''' End Function and returns the Long default of 0.
    ''' </summary>
    Public Shared Function _Validition(ByVal _var_Manategh As _Manategh) As Long
        Select Case _var_Manategh
            Case 1100 To 1199
                Select Case _var_Manategh
                    Case 1100 To 1199
                        Return CInt(_var_Manategh)
                    Case Else
                        Return -1
                End Select
            Case 1200 To 1296
                Select Case _var_Manategh
                    Case 1200 To 1296
                        Return CInt(_var_Manategh)
                    Case Else
                        Return -1
                End Select
            Case 2200 To 2299
                Select Case _var_Manategh
                    Case _Manategh._KhorasanJonobi_EdareKol,
                    _Manategh._KhorasanJonobi_Birjand,
                    _Manategh._KhorasanJonobi_SarBishe
                        Return CInt(_var_Manategh)
                    Case Else
                        Return -1
                End Select

            Case 3500 To 3599
                Select Case _var_Manategh
                    Case _Manategh._KermanShah_GilaneGharb,
                     _Manategh._KermanShah_Javanroud,
                    _Manategh._KermanShah_Harsin,
                    _Manategh._KermanShah_Sahne,
                    _Manategh._KermanShah_SonghorKoliaei,
                    _Manategh._KermanShah_KermanShah2,
                    _Manategh._KermanShah_Biston

                        Return CInt(_var_Manategh)
                    Case Else
                        Return -1
                End Select
            Case 5000 To 5099
                Select Case _var_Manategh
                    Case Else
                        Return -1
                End Select

            Case 3600 To 3699
                Select Case _var_Manategh
                    Case _Manategh._Khozestan_Dezfol

                        Return CInt(_var_Manategh)
                    Case Else
                        Return -1
                End Select


            Case 1000 To 1099
                Select Case _var_Manategh
                    Case _Manategh._Setad_MadaresGhir
                        Return CInt(_var_Manategh)
                    Case Else
                        Return -1
                End Select

            Case _Manategh._Test
                Return CInt(_var_Manategh)
        End Select
    End Function
    ''' <summary>
    ''' Decides whether a region may run on the execution date _dtEjra, which must be in
    ''' yyyy&lt;sep&gt;mm&lt;sep&gt;dd form after the year-only fix-up. Most granting branches also
    ''' store a license end in the shared _End_Date_License when it is still 0. The first grant
    ''' therefore fixes that date, later grants leave it alone, and _IS_Vilad_Action rejects events
    ''' after it.
    ''' </summary>
    Public Shared Function __Get_Permission(ByVal _var_Manategh As _Manategh, Optional ByVal _dtEjra As String = "") As Boolean

        ' A bare year such as 1403 becomes 1403/01/01 so it can pass date validation; the
        ' separator appended here is always a slash.
        If _dtEjra.Length = 4 Then
            _dtEjra += "/01/01"
        End If

        Dim MySrt_Valid As ValidationResult = Validate_Date(_dtEjra, "", _TypeHokm_Bazneshastehi580._Shaghel)

        ' An empty date that fails validation returns here. A non-empty invalid date skips the
        ' block below and reaches End Function, so it also returns the Boolean default, False.
        If _dtEjra = "" And _dtEjra.Length < 10 And Not MySrt_Valid = ValidationResult.Valid Then
            Return False
        End If
        If MySrt_Valid = ValidationResult.Valid Then
            Select Case _var_Manategh
                Case 1100 To 1199
                    Select Case _var_Manategh
                        Case Else
                            ' The year and month parts are converted to numbers for this
                            ' comparison. For any month of 01 or later the second clause is false,
                            ' so only years up to 1404 are granted: 1404/12/29 passes and
                            ' 1405/01/01 does not.
                            If _dtEjra.Split(_Dt_Seplator)(0) < 1405 Or _
                                (_dtEjra.Split(_Dt_Seplator)(0) = 1405 And _dtEjra.Split(_Dt_Seplator)(1) < 1) Then

                                ' Only a still-unset license end is filled; a value stored by an
                                ' earlier call is kept.
                                If _End_Date_License = 0 Then
                                    _End_Date_License = 14041230
                                End If
                                Return True
                            Else
                                Return False
                            End If
                    End Select

                Case 1200 To 1296
                    Select Case _var_Manategh

                        Case Else
                            If _dtEjra.Split(_Dt_Seplator)(0) < 1405 Or _
                          (_dtEjra.Split(_Dt_Seplator)(0) = 1405 And _dtEjra.Split(_Dt_Seplator)(1) < 1) Then

                                If _End_Date_License = 0 Then
                                    _End_Date_License = 14041230
                                End If

                                Return True
                            Else
                                Return False
                            End If
                    End Select

                Case 2200 To 2299
                    Select Case _var_Manategh

                        Case Else
                            Return False
                    End Select


                Case 3500 To 3599
                    Select Case _var_Manategh

                        Case Else
                            If _dtEjra.Split(_Dt_Seplator)(0) < 1405 Or _
                            (_dtEjra.Split(_Dt_Seplator)(0) = 1405 And _dtEjra.Split(_Dt_Seplator)(1) < 1) Then

                                If _End_Date_License = 0 Then
                                    _End_Date_License = 14041230
                                End If
                                Return True
                            Else
                                Return False
                            End If
                    End Select

                Case 5000 To 5099
                    Select Case _var_Manategh
                        Case Else
                            Return False
                    End Select


                Case 3600 To 3699
                    Select Case _var_Manategh

                        Case Else

                    End Select

                Case 1000 To 1099
                    Select Case _var_Manategh
                        ' This member is granted for any valid date and leaves _End_Date_License
                        ' unchanged.
                        Case _Manategh._Setad_MadaresGhir
                            Return True
                        Case Else
                            If _dtEjra.Split(_Dt_Seplator)(0) < 1405 Or _
                          (_dtEjra.Split(_Dt_Seplator)(0) = 1405 And _dtEjra.Split(_Dt_Seplator)(1) < 1) Then

                                If _End_Date_License = 0 Then
                                    _End_Date_License = 14041230
                                End If

                                Return True
                            Else
                                Return False
                            End If
                    End Select


                ' _Test allows one month more than the other branches: month 01 of 1405 still
                ' passes, and its license end is 14051230.
                Case _Manategh._Test

                    If _dtEjra.Split(_Dt_Seplator)(0) < 1405 Or _
                 (_dtEjra.Split(_Dt_Seplator)(0) = 1405 And _dtEjra.Split(_Dt_Seplator)(1) < 2) Then

                        If _End_Date_License = 0 Then
                            _End_Date_License = 14051230
                        End If
                        Return True
                    Else
                        Return False
                    End If



            End Select
        End If


    End Function
    ''' <summary>
    ''' Checks an event date before an action runs, in this order: date validation, then
    ''' _Date_Max_For_Edition, then _Date_Max, then _End_Date_License. At the first failed check it
    ''' shows an error message box and returns False. Each limit is a yyyymmdd number compared with
    ''' the event date built the same way. The message shows the limit as a date, with 0 shown as
    ''' 1300/01/01.
    ''' </summary>
    Public Shared Function _IS_Vilad_Action(ByVal _Var_Date_Current_Event As String) As Boolean
        If Not Validate_Date(_Var_Date_Current_Event, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
            MsgBox("تاریخ رویداد نا معتبر است", MsgBoxStyle.Critical, "")
            Return False
        End If
        ' Only dates strictly after the limit fail: with a limit of 14041230, 1404/12/30 passes
        ' and 1405/01/01 is rejected.
        If CDbl(_Var_Date_Current_Event.Substring(0, 4)) * 10000 + _
                             CDbl(_Var_Date_Current_Event.Substring(5, 2)) * 100 + _
                             CDbl(_Var_Date_Current_Event.Substring(8, 2)) > _Date_Max_For_Edition Then
            ' The limit is read at fixed offsets 0, 4 and 6, so a non-zero limit must have 8
            ' digits.
            MsgBox("بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ" & _
                   If(_Date_Max_For_Edition = 0, "1300/01/01", _
                       _Date_Max_For_Edition.ToString.Substring(0, 4) & _Dt_Seplator & _
                       _Date_Max_For_Edition.ToString.Substring(4, 2) & _Dt_Seplator & _
                       _Date_Max_For_Edition.ToString.Substring(6, 2)) & " می باشید", MsgBoxStyle.Critical, "")
            Return False
        End If
        If CDbl(_Var_Date_Current_Event.Substring(0, 4)) * 10000 + _
                             CDbl(_Var_Date_Current_Event.Substring(5, 2)) * 100 + _
                             CDbl(_Var_Date_Current_Event.Substring(8, 2)) > _Date_Max Then
            MsgBox("بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ" & _
                   If(_Date_Max = 0, "1300/01/01", _
                       _Date_Max.ToString.Substring(0, 4) & _Dt_Seplator & _
                       _Date_Max.ToString.Substring(4, 2) & _Dt_Seplator & _
                       _Date_Max.ToString.Substring(6, 2)) & " می باشید", MsgBoxStyle.Critical, "")
            Return False

        End If

        ' While _End_Date_License is still 0, every event date exceeds it and is rejected;
        ' __Get_Permission is what fills it in this file. This message joins the parts with a
        ' slash rather than _Dt_Seplator.
        If CDbl(_Var_Date_Current_Event.Substring(0, 4)) * 10000 + _
                             CDbl(_Var_Date_Current_Event.Substring(5, 2)) * 100 + _
                             CDbl(_Var_Date_Current_Event.Substring(8, 2)) > _End_Date_License Then
            MsgBox("بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ" & _
                   If(_End_Date_License = 0, "1300/01/01", _
                       _End_Date_License.ToString.Substring(0, 4) & "/" & _
                       _End_Date_License.ToString.Substring(4, 2) & "/" & _
                       _End_Date_License.ToString.Substring(6, 2)) & " می باشید", MsgBoxStyle.Critical, "")
            Return False

        End If

        Return True
    End Function
    ''' <summary>
    ''' Generates the first _Var_Index primes in ascending order and returns all of them when
    ''' _Return_List is True, otherwise only the last two. For index 5 the primes are 2, 3, 5, 7 and
    ''' 11, so the default call returns 7 and 11. Index 1 returns just 2, and an index of 0 or less
    ''' returns an empty list.
    ''' </summary>
    Public Shared Function _Find_Prime_Number_For_Index _
        (ByVal _Var_Index As Long _
         , Optional ByVal _Return_List As Boolean = False) As List(Of Long)
        Dim list_Prime As New List(Of Long)
        Dim _Max As Long = 1
        If _Var_Index <= 0 Then Return list_Prime
        list_Prime.Add(2)
        While Not _Var_Index = list_Prime.Count
            ' _Max starts at 1, so the candidates are the odd numbers 3, 5, 7 and so on; 2 is
            ' seeded directly.
            _Max += 2
            Dim _is_prime As Boolean = False
            Dim _Var_Concunter As Integer = 0
            ' Trial division uses earlier primes below CInt(_Max / 2) and stops at the first
            ' divisor. _is_prime turns True when a divisor is found, so the candidate is added
            ' only if it stays False. For 9, CInt(4.5) is 4 under banker's rounding, and 3 is
            ' tested and divides it. For 3 and 5, no divisor is tested and both are added.
            While _Var_Concunter < list_Prime.Count And Not _is_prime And list_Prime(_Var_Concunter) < CInt(_Max / 2)
                _is_prime = (_Max Mod list_Prime(_Var_Concunter)) = 0
                _Var_Concunter += 1
            End While
            If Not _is_prime Then list_Prime.Add(_Max)
        End While
        ' Math.Max keeps the removal count from going negative when only one prime is held, so
        ' index 1 keeps 2.
        If Not _Return_List Then list_Prime.RemoveRange(0, Math.Max(0, list_Prime.Count - 2))
        Return list_Prime
    End Function
End Class
