' Two shared helpers of ClsGlobal that do not call each other. _Fill_Match_Item reads the current
' office from _CurrentMantaghe, maps it to one of two fixed numbers, and caches that number in
' _Date_Max or _Date_Max_For_Edition. Because of this caching, _CurrentMantaghe must already hold
' the intended office when the first call for each item is made. _fix_String_Version turns
' version-like text into one Int64. Plain numeric text is converted directly, while text split by
' dots or other non-digits gets two decimal places per part, so "1.2.3" becomes 10203.
Imports Janus.Windows.GridEX
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports CrystalDecisions.Shared
Partial Public Class ClsGlobal

    ''' <summary>
    ''' Chooses the limit named by the item for the current office, keeps it in the matching
    ''' shared field and returns it. The selection runs only while that field is still zero, so
    ''' once a limit is set, a later change of office does not alter it.
    ''' </summary>
    Public Shared Function _Fill_Match_Item(ByVal _Var_Match_Item As _Match_Item) As Int64

        ' Only the two _Match_Item values handled below can fill a field. For any other value no
        ' branch runs, and the Return line hands back whatever _Date_Max_For_Edition already
        ' holds.
        Select Case _Var_Match_Item

            Case _Match_Item._Date_Max
                ' The zero test is what makes the cached value stick. The Case Else below gives
                ' every office a nonzero value, so after the first call for this item the field is
                ' no longer zero and this branch stops selecting.
                If _Date_Max = 0 Then
                    ' Each listed office gets 14041230, except _Tehran_Shahr_Bazneshastegi,
                    ' _Tehran_Shahr_Estesnaei and _Hormozan_Rodan, which get 13000101; that is the
                    ' same value the Case Else gives any office not listed. Example: with
                    ' _CurrentMantaghe = _Tehran_Ostan_Pardis and _Date_Max = 0, the field becomes
                    ' 14041230 and that is returned.
                    Select Case _CurrentMantaghe

                        Case _Manategh._KermanShah_KermanShah2
                            _Date_Max = 14041230
                        Case _Manategh._KermanShah_GilaneGharb
                            _Date_Max = 14041230
                        Case _Manategh._KermanShah_Harsin
                            _Date_Max = 14041230
                        Case _Manategh._KermanShah_Javanroud
                            _Date_Max = 14041230
                        Case _Manategh._KermanShah_Sahne
                            _Date_Max = 14041230
                        Case _Manategh._KermanShah_SonghorKoliaei
                            _Date_Max = 14041230
                        Case _Manategh._Setad_MadaresGhir
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Baharestan1
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Baharestan2
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_ChaharDange
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Damavand
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_EdarehKol
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_EslamShahr
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Fashafoie
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_FirozKoh
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Gharchak
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_JavadAbad
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Kahrizak
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Malard
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Pakdasht
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Pardis
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Pishva
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Rey1
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Rey2
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_RobatKarim
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_RodeHen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_ShahreGhods
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Shahriar
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Ostan_Varamin
                            _Date_Max = 14041230
                        ' This office is listed but receives 13000101, the same value as the
                        ' default, not the 14041230 most listed offices get.
                        Case _Manategh._Tehran_Shahr_Bazneshastegi
                            _Date_Max = 13000101
                        Case _Manategh._Tehran_Shahr_EdarehKol
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_One
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Two
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Three
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Four
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Five
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Six
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Seven
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Eight
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Nine
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Ten
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Eleven
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Twelve
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Thirteen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Fourteen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Fivteen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Sixteen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Seventeen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Eighteen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Nineteen
                            _Date_Max = 14041230
                        Case _Manategh._Tehran_Shahr_Estesnaei
                            _Date_Max = 13000101
                        Case _Manategh._KhorasanJonobi_EdareKol
                            _Date_Max = 14041230
                        Case _Manategh._KhorasanJonobi_Birjand
                            _Date_Max = 14041230
                        Case _Manategh._KhorasanJonobi_SarBishe
                            _Date_Max = 14041230

                        ' _Hormozan_Rodan also receives the default 13000101, so for this item its
                        ' case gives the same result that Case Else would.
                        Case _Manategh._Hormozan_Rodan
                            _Date_Max = 13000101
                        Case _Manategh._Khozestan_Dezfol
                            _Date_Max = 14041230

                        ' _Test is treated like most listed offices and receives 14041230.
                        Case _Manategh._Test
                            _Date_Max = 14041230


                        ' Any _Manategh value not named above lands here and gets 13000101. An
                        ' office needs its own Case to receive 14041230.
                        Case Else
                            _Date_Max = 13000101
                    End Select
                Else
                    _Date_Max = _Date_Max
                End If

            Case _Match_Item._Date_Max_For_Edition
                ' This uses the same zero-guarded selection as for _Date_Max, and each listed
                ' office receives the same value it gets there.
                If _Date_Max_For_Edition = 0 Then
                    ' Unlike the block above, this Select has no Case Else. For an office not
                    ' listed, the field stays 0 and the function returns 0. Each later call then
                    ' runs the selection again, so a changed _CurrentMantaghe can still set this
                    ' field.
                    Select Case _CurrentMantaghe

                        Case _Manategh._KermanShah_KermanShah2
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KermanShah_GilaneGharb
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KermanShah_Harsin
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KermanShah_Javanroud
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KermanShah_Sahne
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KermanShah_SonghorKoliaei
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Setad_MadaresGhir
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Baharestan1
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Baharestan2
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_ChaharDange
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Damavand
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_EdarehKol
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_EslamShahr
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Fashafoie
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_FirozKoh
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Gharchak
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_JavadAbad
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Kahrizak
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Malard
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Pakdasht
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Pardis
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Pishva
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Rey1
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Rey2
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_RobatKarim
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_RodeHen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_ShahreGhods
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Shahriar
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Ostan_Varamin
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Bazneshastegi
                            _Date_Max_For_Edition = 13000101
                        Case _Manategh._Tehran_Shahr_EdarehKol
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_One
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Two
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Three
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Four
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Five
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Six
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Seven
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Eight
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Nine
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Ten
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Eleven
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Twelve
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Thirteen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Fourteen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Fivteen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Sixteen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Seventeen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Eighteen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Nineteen
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._Tehran_Shahr_Estesnaei
                            _Date_Max_For_Edition = 13000101
                        Case _Manategh._KhorasanJonobi_EdareKol
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KhorasanJonobi_Birjand
                            _Date_Max_For_Edition = 14041230
                        Case _Manategh._KhorasanJonobi_SarBishe
                            _Date_Max_For_Edition = 14041230

                        ' Keep the cases of the two blocks in step. An office added to only one
                        ' block gets 14041230 for that item, but 13000101 or 0 for the other.
                        Case _Manategh._Hormozan_Rodan
                            _Date_Max_For_Edition = 13000101

                        Case _Manategh._Khozestan_Dezfol
                            _Date_Max_For_Edition = 14041230

                        Case _Manategh._Test
                            _Date_Max_For_Edition = 14041230

                    End Select
                Else
                    _Date_Max_For_Edition = _Date_Max_For_Edition
                End If
        End Select
        ' The result is read from the field after selection. _Date_Max_For_Edition is returned for
        ' every item other than _Date_Max, so the edition item with an unlisted office returns 0.
        Return If(_Var_Match_Item = _Match_Item._Date_Max, _Date_Max, _Date_Max_For_Edition)
    End Function

    ''' <summary>
    ''' Empty text returns 0, because IsNumeric rejects it and the loop then runs zero times.
    ''' Examples: "2.10" gives 210, "12.3" gives 1203, and "1.2.13" gives 10213.
    ''' </summary>
    Public Shared Function _fix_String_Version(ByVal _Str_in As String) As Int64

        ' Text that IsNumeric accepts as a whole and that has no dot is converted in one step and
        ' never split into parts.
        If Not IsNumeric(_Str_in) OrElse _Str_in.Contains(".") Then
            ' _Int_Return is the total as it stood right after the most recent separator, which is
            ' every earlier part already shifted by 100. _Int_temp is that base plus the digits of
            ' the part being read.
            Dim _Int_Return As Int64 = 0
            Dim _Int_temp As Int64 = 0
            ' This flag is True only between a separator and the first digit of the next part. It
            ' selects the add-only branch for that one digit.
            Dim _Flag_isPrevNum As Boolean = False
            ' Each character is tested on its own. Any character IsNumeric rejects, such as a dot,
            ' dash or letter, acts as a separator and not only a dot.
            For i As Integer = 0 To _Str_in.Length - 1
                If IsNumeric(_Str_in(i)) Then
                    ' A digit right after a separator fills the units place of the 100 just made
                    ' room for. Only that first digit is added; later digits of the same part
                    ' shift only that part by ten.
                    If _Flag_isPrevNum Then
                        _Int_temp += CLng(_Str_in(i).ToString())
                        _Flag_isPrevNum = False
                    Else
                        ' This shifts only the current part. Subtracting _Int_Return isolates that
                        ' part's digits, multiplying by 10 makes room, and the base and new digit
                        ' are added back. For "1.12", after "1.1" temp is 101 with base 100, so
                        ' the '2' gives 100 + 1*10 + 2 = 112. Before any separator the base is 0,
                        ' so leading digits read as an ordinary number. A part of three or more
                        ' digits carries into the part before it: "1.123" gives 100 + 12*10 + 3 =
                        ' 223.
                        _Int_temp = _Int_Return + ((_Int_temp - _Int_Return) * 10) + CLng(_Str_in(i).ToString())
                    End If
                Else
                    ' When the whole text is a single separator character, nothing happens and 0
                    ' is returned. In longer text every separator multiplies by 100, including
                    ' leading, trailing or doubled ones: ".5" gives 5, "1." gives 100 and "1..2"
                    ' gives 10002.
                    If _Str_in.Length > 1 Then
                        _Int_temp = (_Int_temp * 100)
                        ' Moving the base here is what lets the digit branch shift only the digits
                        ' read after this separator, leaving earlier parts fixed.
                        _Int_Return = _Int_temp
                        _Flag_isPrevNum = True
                    End If
                End If
            Next
            ' The last part's digits are already in _Int_temp, so no closing step is needed. For
            ' "1.2.3" the value runs 1, 100, 102, 10200, 10203.
            Return _Int_temp
        Else
            ' Numeric text without a dot is not packed into parts, so "42" gives 42. That is the
            ' same result the loop gives for "0.42".
            Return CLng(_Str_in)
        End If
    End Function

End Class
