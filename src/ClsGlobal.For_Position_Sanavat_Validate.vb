' Shared helpers for pay items that are numbered by position, for service-period arithmetic, and
' for checking date strings and codes. Positions 1 to 39 map to a name suffix in
' _GetNamesItem_For_Position and to a CodePardakht value in
' _GetCodePardakht_For_Position_Contain_All, so both Select blocks must stay numbered the same.
' Sum_Sanavat and _Calc_Sum_Sabeghe rewrite a year/month/day triple in place, using 360-day years
' and 30-day months. Validate_Date checks a fixed-width yyyy/mm/dd string. Validate_CodeMostakhdem
' and Compare_Date call it first and only read date substrings after it reports Valid.
Imports misarel.ClsMisarelDB
Imports misarel.ClsGlobal._TypeHokm_Bazneshastehi580
Partial Public Class ClsGlobal

#Region "         Public Shared Function _GetNamesItem_For_Position(ByVal _Var_Position As Integer, ByVal _Str_NameItem As String, Optional ByVal _Is_Proccess As Boolean = False) As String"
    ''' <summary>
    ''' Builds a name from two parts: a prefix picked by _Str_NameItem and a suffix picked by
    ''' position. For example, position 3 with "Score" and _Is_Proccess True gives
    ''' "Score_FogholadeShoghl", and with _Is_Proccess False it gives "FogholadeShoghl". An
    ''' unrecognised _Str_NameItem leaves the prefix empty, so position 1 gives "_Shoghl".
    ''' </summary>
    Public Shared Function _GetNamesItem_For_Position(ByVal _Var_Position As Integer, ByVal _Str_NameItem As String, _
                                                  Optional ByVal _Is_Proccess As Boolean = False) As String

        Dim _Str_Return As String = String.Empty
        ' Both sides are lowered, so the match ignores case. The "TablesName" item maps to the
        ' short prefix "Tb", not to its own text.
        Select Case _Str_NameItem.ToLower
            Case "TablesName".ToLower
                _Str_Return = "Tb"
            Case "Fi".ToLower
                _Str_Return = "Fi"
            Case "Score".ToLower
                _Str_Return = "Score"
            Case "Code".ToLower
                _Str_Return = "Code"
        End Select

        Select Case _Var_Position

            Case 1
                _Str_Return = _Str_Return + "_Shoghl"
            Case 2
                _Str_Return = _Str_Return + "_Shaghel"
            Case 3
                _Str_Return = _Str_Return + "_FogholadeShoghl"
            Case 4
                _Str_Return = _Str_Return + "_TafavotTatbigh"
            Case 5
                _Str_Return = _Str_Return + "_FogholadeModiriat"
            Case 6
                _Str_Return = _Str_Return + "_FogholadeIsargari"
            Case 7
                _Str_Return = _Str_Return + "_FogholadeSakhtiKar"
            Case 8
                _Str_Return = _Str_Return + "_Vige"
            Case 9
                _Str_Return = _Str_Return + "_Tadil"
            Case 10
                _Str_Return = _Str_Return + "_TafavotBandYe98"
            Case 11
                _Str_Return = _Str_Return + "_KhGang"
            Case 12
                _Str_Return = _Str_Return + "_HadeaghlDaryafti"
            Case 13
                _Str_Return = _Str_Return + "_FogholAdeNeshanhaiDolai"
            Case 14
                _Str_Return = _Str_Return + "_FogholadeIsargari51"
            Case 15
                _Str_Return = _Str_Return + "_MabeoTefavoteT2BandZM87Isaragran"
            Case 16
                _Str_Return = _Str_Return + "_TafavotTatbigh_Maghamat"
            Case 17
                _Str_Return = _Str_Return + "_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
            Case 18
                _Str_Return = _Str_Return + "_TafavotTatbigh_J_1_B_Alef_T_12_1402"
            Case 19
                _Str_Return = _Str_Return + "_FogholadeRotbeBandi"
            Case 20
                _Str_Return = _Str_Return + "_Tarmim"
            Case 21
                _Str_Return = _Str_Return + "_TafavotTatbigh_J_1_B_Alef_T_12_1401"
            Case 22
                _Str_Return = _Str_Return + "_Shoghl_Herfei"
            Case 23
                _Str_Return = _Str_Return + "_AfzayeshJezeBBand11"
            Case 24
                _Str_Return = _Str_Return + "_TafavotTatbighHedeaghlAfzayesh"
            Case 25
                _Str_Return = _Str_Return + "_TafavotTatbighIsargaran"
            Case 26
                _Str_Return = _Str_Return + "_TafavotTatbighModiriat"
            Case 27
                _Str_Return = _Str_Return + "_BadiAbohava"
            Case 28
                _Str_Return = _Str_Return + "_Aelemandi"
            Case 29
                _Str_Return = _Str_Return + "_Olad"
            Case 30
                _Str_Return = _Str_Return + "_FogholadeHemayatGhazai"
            Case 31
                _Str_Return = _Str_Return + "_ToseaYafteh"
            Case 32
                _Str_Return = _Str_Return + "_TafavotTatbigh_J_1_B_Alef_T_12_1399"
            Case 33
                _Str_Return = _Str_Return + "_TafavotTatbigh_J_1_B_Alef_T_12_1400"
            Case 34
                _Str_Return = _Str_Return + "_TafavotTatbighKalanshahr"
            Case 35
                _Str_Return = _Str_Return + "_TafavotTatbighSal90"
            Case 36
                _Str_Return = _Str_Return + "_TafavotTatbigh_J_1_B_Alef_T_12_1403"
            Case 37
                _Str_Return = _Str_Return + "_FogholadeTakhassosi"
            Case 38
                _Str_Return = _Str_Return + "_FogholadeKhas"
            Case 39
                _Str_Return = _Str_Return + "_FogholadeMashaghelKhadamati"
            ' A position outside 1 to 39 also drops any prefix already chosen, so the caller gets
            ' an empty string.
            Case Else
                _Str_Return = String.Empty
        End Select

        ' Outside process mode, the prefix and its underscore are cut off, leaving the bare
        ' suffix. The Replace calls work on the whole string, so a suffix containing one of these
        ' tokens would be cut as well.
        If _Str_Return <> String.Empty And _Is_Proccess = False Then
            _Str_Return = _Str_Return.Replace("Score_", "").Replace("Fi_", "").Replace("Code_", "").Replace("Tb_", "")
        End If

        Return _Str_Return
    End Function
#End Region

#Region "         Public Shared Function _GetCodePardakht_For_Position_Contain_All(ByVal _Var_Number As Integer, ByVal _str_Date As String) As ClsGlobal.CodePardakht     "
    ''' <summary>
    ''' Maps a position to a payment code. For most positions the code depends on whether the year
    ''' (the first four characters of _str_Date) is before 1388 or not. For example, position 1 with
    ''' "1387/05/01" gives HoghoghMabna, and with "1390/01/01" gives HaghShoghl. Positions 3, 7, 8,
    ''' 12, 27, 28 and 29 never read the date. Every other position needs at least four numeric
    ''' leading characters.
    ''' </summary>
    Public Shared Function _GetCodePardakht_For_Position_Contain_All(ByVal _Var_Number As Integer, ByVal _str_Date As String) As ClsGlobal.CodePardakht

        Select Case _Var_Number
            Case 1
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.HaghShoghl
                Return CodePardakht.HoghoghMabna
            Case 2
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.HaghShaghel
                Return CodePardakht.AfzayeshSanavati
            Case 3
                Return CodePardakht.FogholadeShoghl
            Case 4
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbigh
                ' The second test is the exact complement of the first, so any numeric year
                ' returns here and never falls through to the final Return.
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.fogholadeJazb
            Case 5
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholAdeModiriat
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.HaghMasoliat
            Case 6
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholAdeIsargari
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.TarmimFogholAdeJazb
            Case 7
                Return CodePardakht.FogholadeSakhtiKar
            Case 8
                Return CodePardakht.FogholAdeVizheh
            Case 9
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.Tadil
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeBarjestegi
            Case 10
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotBandYe98
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeEstesNai
            Case 11
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.KhadamatDarManateghJangZadeh
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.TafavotHoghoghBaHiatAlemi
            Case 12
                Return CodePardakht.HadeaghlDaryafti
            Case 13
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholAdeNeshanhaiDolai
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.MahrimiatRosta
            Case 14
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholadeIsargariMade51
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.JazbManateghMahrom
            Case 15
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.haghFani
            Case 16
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbighMaghamat
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.TafavotTabiigh
            Case 17
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.HaghSarparasti
            Case 18
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeNobatKari
            Case 19
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholadeRotbeBandi
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.AfzayeshSanavatiBasij
            Case 20
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.Tarmim
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeJazbModiran
            Case 21
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeKharejAzMarkaz
            Case 22
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.Shoghl_Herfei
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeMahalKhedmat
            Case 23
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.AfzayeshJezeBBand11
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeMakhsos
            Case 24
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbighHedeaghlAfzayesh
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.HaghNavarMarzi
            Case 25
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbighIsargaran
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.HaghSeraiedari
            Case 26
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbighModiriat
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.HaghMaskanPeimani
            Case 27
                Return CodePardakht.Badi_Ab_O_Hava
            Case 28
                Return CodePardakht.AeleMandi
            Case 29
                Return CodePardakht.olad
            Case 30
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholadeHemayatGhazai
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.mahromiat_Az_Tashilat
            Case 31
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.fogholadeManateghKamtarToseaYafeth
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.haghKeshik
            Case 32
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.KomakHazineMaskan
            Case 33
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.fogholAdeTadil
            Case 34     '_TafavotTatbighKalanshahr
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbighKalanShahr
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholAdeMahromiatAzTashilatZendegi
            Case 35 '_TafavotTatbighSal90
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.TafavotTatbighSal90
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.FogholadeTakhassosiNobatDom
            Case 36     '_TafavotTatbigh_J_1_B_Alef_T_12_1403
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return CodePardakht.TafavotTatbighHamtaraziHeatElmi
            Case 37     '_FogholadeTakhassosi
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholadeTakhassosi
                ' Positions 37 to 39 have no code before 1388, so Nothing is returned for those
                ' years.
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return Nothing
            Case 38     '_FogholadeKhas
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholadeKhas
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return Nothing
            Case 39     '_FogholadeMashaghelKhadamati
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then Return CodePardakht.FogholadeMashaghelKhadamati
                If CDbl(_str_Date.Substring(0, 4)) < 1388 Then Return Nothing
        End Select

        ' Reached only for positions outside 1 to 39.
        Return Nothing

    End Function
#End Region

#Region "         Public Shared Function Sum_Sanavat(ByRef _sal As Integer, ByRef _Mah As Integer, ByRef _Roz As Integer, Optional ByVal _Zarib As Double = 1) As Boolean     "
    ''' <summary>
    ''' Flattens the period into total days (year = 360, month = 30), optionally scales the total,
    ''' then splits it back into the ByRef arguments. For example, 1 year, 14 months, 40 days is 360
    ''' + 420 + 40 = 820 days, which becomes 2 years, 3 months and 10 days. With _Zarib 1.5 the
    ''' total is 1230, which becomes 3 years, 5 months and 0 days.
    ''' </summary>
    Public Shared Function Sum_Sanavat(ByRef _sal As Integer, ByRef _Mah As Integer, ByRef _Roz As Integer, Optional ByVal _Zarib As Double = 1) As Boolean

        Dim _Sabeghe_Tahrim As Integer = _sal * 360 + _Mah * 30 + _Roz

        ' The outputs are cleared before splitting, so a part that its guard below skips ends up
        ' as zero rather than keeping the caller's value.
        _sal = 0 : _Mah = 0 : _Roz = 0
        ' The Double product is stored back into an Integer, so it is rounded to the nearest whole
        ' day. For example, 45 days times 0.5 gives 22.5, which becomes 22.
        If _Zarib <> 1 Then _Sabeghe_Tahrim = _Sabeghe_Tahrim * _Zarib

        ' This guard, and the one for months, keeps a negative total out of the divisions. A
        ' negative total therefore ends up entirely in _Roz, with years and months at zero.
        If _Sabeghe_Tahrim >= 360 Then
            _sal = Math.Floor(_Sabeghe_Tahrim / 360)
            _Sabeghe_Tahrim = _Sabeghe_Tahrim - (_sal * 360)
        End If

        If _Sabeghe_Tahrim >= 30 Then
            _Mah = Math.Floor(_Sabeghe_Tahrim / 30)
            _Sabeghe_Tahrim = _Sabeghe_Tahrim - (_Mah * 30)
        End If

        _Roz = _Sabeghe_Tahrim

        ' Years and months can only be zero or positive here, so False happens only when the
        ' scaled total is exactly -1 day.
        If _sal <> -1 And _Mah <> -1 And _Roz <> -1 Then

            Return True
        Else

            Return False
        End If

    End Function
#End Region

#Region "         Public Shared Function Validate_CodeMostakhdem(ByVal _Var_Date As String, ByVal _Var_CodePrs As String, ByVal _Var_CodeMostakhdem As String, ByVal _Var_Msg As String) As ClsGlobal.ValidationResult     "
    ''' <summary>
    ''' Applies a check digit only to dates before 1388. The first seven digits of the 8-digit
    ''' _Var_CodePrs are multiplied by the weights 2 to 8, each product is reduced mod 10, and the
    ''' results are summed. The required first digit of _Var_CodeMostakhdem is (10 - sum mod 10) mod
    ''' 10. The eighth digit of _Var_CodePrs is not used.
    ''' </summary>
    Public Shared Function Validate_CodeMostakhdem(ByVal _Var_Date As String, ByVal _Var_CodePrs As String, ByVal _Var_CodeMostakhdem As String, ByVal _Var_Msg As String) As ClsGlobal.ValidationResult

        ' Any input that fails this entry test is reported as Valid. This covers a date that
        ' Validate_Date rejects, a date that is not exactly 10 characters, a personnel code that
        ' is not 8 characters, and a code that is non-numeric or zero. And/AndAlso share one
        ' precedence level, so the comparison with zero runs only after the earlier tests,
        ' including IsNumeric, have passed.
        If Validate_Date(_Var_Date, , _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And _Var_Date.Length = 10 And _
            _Var_CodePrs.Length = 8 And IsNumeric(_Var_CodeMostakhdem) AndAlso _Var_CodeMostakhdem <> 0 Then
            If CDbl(_Var_Date.Substring(0, 4)) < 1388 Then

                Dim _Aded As Integer = 0
                ' Mod binds tighter than +, so each weighted digit is reduced on its own before it
                ' is added. For example, "12345678" gives 2 + 6 + 2 + 0 + 0 + 2 + 6 = 18, and the
                ' check digit is (10 - 8) mod 10 = 2.
                _Aded = (CDbl(_Var_CodePrs.Substring(0, 1)) * 2) Mod 10
                _Aded = _Aded + (CDbl(_Var_CodePrs.Substring(1, 1)) * 3) Mod 10
                _Aded = _Aded + (CDbl(_Var_CodePrs.Substring(2, 1)) * 4) Mod 10
                _Aded = _Aded + (CDbl(_Var_CodePrs.Substring(3, 1)) * 5) Mod 10
                _Aded = _Aded + (CDbl(_Var_CodePrs.Substring(4, 1)) * 6) Mod 10
                _Aded = _Aded + (CDbl(_Var_CodePrs.Substring(5, 1)) * 7) Mod 10
                _Aded = _Aded + (CDbl(_Var_CodePrs.Substring(6, 1)) * 8) Mod 10

                ' The outer Mod 10 turns a sum that is already a multiple of 10 into a check digit
                ' of 0 rather than 10.
                _Aded = (10 - (_Aded Mod 10)) Mod 10

                ' Only the first character of the code is compared with the computed digit; the
                ' rest of the code is not examined.
                If _Aded = _Var_CodeMostakhdem.Substring(0, 1) Then
                    Return ValidationResult.Valid
                End If

                _Var_Msg = "کد مستخدم بر حسب محاسبات باید با" & _Aded & "شروع شود. کد مستخدم را دوباره بررسی فرمایید."
                Return ValidationResult.InVaild
            Else
                If _Var_CodeMostakhdem = 0 Then
                    _Var_Msg = "کد مستخدم" & _Var_CodeMostakhdem & "نامعتبر می باشد"
                    Return ValidationResult.InVaild
                End If
                ' From 1388 onward, any numeric nonzero code passes without a check-digit test.
                Return ValidationResult.Valid
            End If
        Else
            Return ValidationResult.Valid
        End If

    End Function
#End Region

#Region "         Public Shared Function Validate_Date(ByVal _Var_DateS As String, Optional ByVal _Var_DateE As String = "", Optional ByVal _Var_TypeHokm_Bazneshastehi580 As ClsGlobal._TypeHokm_Bazneshastehi580 = ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) As ClsGlobal.ValidationResult     "
    ''' <summary>
    ''' Checks a date written as yyyy/mm/dd, separated by _Dt_Seplator. It returns IsNull for an
    ''' empty or blank-mask value, InVaild for format or range errors, and IsEqualLess when an end
    ''' date is given that is not after the start. Parts are read at fixed offsets: year at 0 to 3,
    ''' month at 5 to 6, day at 8 to 9.
    ''' </summary>
    Public Shared Function Validate_Date(ByVal _Var_DateS As String, Optional ByVal _Var_DateE As String = "", _
                                             Optional ByVal _Var_TypeHokm_Bazneshastehi580 As misarel.ClsGlobal._TypeHokm_Bazneshastehi580 = misarel.ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) As ValidationResult

        Dim _Result As ValidationResult = ValidationResult.Valid
        If _Var_DateS = String.Empty Then Return ValidationResult.IsNull
        ' These two strings are masked-input placeholders with no digits typed in, so they count
        ' as no date rather than a bad one.
        If _Var_DateS = "1   /  /" Or _Var_DateS = "13   /  /" Then Return ValidationResult.IsNull
        ' Only a short string is rejected here. A string longer than 10 characters passes this
        ' test and is then read at the same fixed offsets.
        If _Var_DateS.Length < 10 Then Return ValidationResult.InVaild
        If Not _Var_DateS.Contains(_Dt_Seplator) Then Return ValidationResult.InVaild
        ' The string must contain exactly two separators, which gives three parts.
        If _Var_DateS.Split(_Dt_Seplator).Length <> 3 Then Return ValidationResult.InVaild
        ' A space left anywhere, such as in a half-filled mask, is treated as no date instead of
        ' as an invalid one.
        If _Var_DateS.Contains(" ") Or _Var_DateS = String.Empty Then Return ValidationResult.IsNull
        If _Var_DateS.Contains("_") Then Return ValidationResult.InVaild

        ' The year must be numeric and at least 1000 before the month and day are read.
        If Not IsNumeric(_Var_DateS.ToString.Substring(0, 4)) Then Return ValidationResult.InVaild
        If CInt(_Var_DateS.ToString.Substring(0, 4)) < 1000 Then Return ValidationResult.InVaild
        If CInt(_Var_DateS.ToString.Substring(0, 4)) < 1000 And CInt(_Var_DateS.ToString.Substring(0, 4)) > CInt(IIf(_Date_Max.ToString = "0", "1300/01/01", _Date_Max.ToString).ToString.Substring(0, 4)) Then Return ValidationResult.InVaild

        If Not IsNumeric(_Var_DateS.ToString.Substring(5, 2)) Then Return ValidationResult.InVaild
        If _Var_DateS.ToString.Substring(5, 2).Length < 2 Then Return ValidationResult.InVaild
        ' The month must lie between 1 and 12.
        If CDbl(_Var_DateS.ToString.Substring(5, 2)) <= 0 Or CDbl(_Var_DateS.ToString.Substring(5, 2)) > 12 Then Return ValidationResult.InVaild

        If Not IsNumeric(_Var_DateS.ToString.Substring(8, 2)) Then Return ValidationResult.InVaild
        If _Var_DateS.ToString.Substring(8, 2).Length < 2 Then Return ValidationResult.InVaild
        ' Months 1 to 6 allow up to 31 days and months 7 to 12 allow up to 30. For example,
        ' "1402/07/31" is InVaild and "1402/06/31" is accepted. No leap-year rule is applied.
        If CDbl(_Var_DateS.ToString.Substring(8, 2)) <= 0 Or _
            (CDbl(_Var_DateS.ToString.Substring(5, 2)) > 6 And CDbl(_Var_DateS.ToString.Substring(8, 2)) > 30) Or _
            (CDbl(_Var_DateS.ToString.Substring(5, 2)) < 7 And CDbl(_Var_DateS.ToString.Substring(8, 2)) > 31) Then Return ValidationResult.InVaild
        ' For the _Entesab_Mojadad_BaadAz_Ghebat type, the end date is not compared with the
        ' start, so only the format result counts.
        If _Var_TypeHokm_Bazneshastehi580 <> _TypeHokm_Bazneshastehi580._Entesab_Mojadad_BaadAz_Ghebat Then
            If _Var_DateE <> "" Then
                ' Each date is packed into a yyyymmdd number, so "1402/05/10" becomes 14020510,
                ' and the two numbers are compared. The end date is not validated here; it is read
                ' at the same fixed offsets and must already be in that format. An equal date also
                ' counts as IsEqualLess.
                If ((CDbl(_Var_DateE.Substring(0, 4)) * 10000) + (CDbl(_Var_DateE.Substring(5, 2)) * 100) + (CDbl(_Var_DateE.Substring(8, 2)))) <= ((CDbl(_Var_DateS.ToString.Substring(0, 4)) * 10000) + (CDbl(_Var_DateS.ToString.Substring(5, 2)) * 100) + (CDbl(_Var_DateS.ToString.Substring(8, 2)))) Then
                    _Result = ValidationResult.IsEqualLess
                End If
            End If
        End If

        Return _Result

    End Function
#End Region

#Region "         Public Shared Function Compare_Date(ByVal _Var_Date_Start As String, ByVal _Var_Date_End As String) As ClsGlobal.ValidationResult     "
    ''' <summary>
    ''' Returns IsGreat only when both dates pass Validate_Date and the end date comes strictly
    ''' before the start. For example, start 1402/05/10 and end 1402/04/30 give 14020430 &lt;
    ''' 14020510, which is IsGreat. Equal dates, and any pair where one date fails validation,
    ''' return Valid.
    ''' </summary>
    Public Shared Function Compare_Date(ByVal _Var_Date_Start As String, ByVal _Var_Date_End As String) As ValidationResult
        Dim _ValidationResult As ValidationResult = ClsGlobal.ValidationResult.Valid

        If Validate_Date(_Var_Date_Start) = ValidationResult.Valid And Validate_Date(_Var_Date_End) = ValidationResult.Valid Then
            ' The parts are split on "/" and combined as year × 10000 + month × 100 + day, so
            ' comparing the numbers orders the dates by calendar.
            Dim _Long_Start_Date As Long = (CDbl(_Var_Date_Start.Split("/")(0)) * 10000) + (CDbl(_Var_Date_Start.Split("/")(1)) * 100) + (CDbl(_Var_Date_Start.Split("/")(2)))
            Dim _Long_End_Date As Long = (CDbl(_Var_Date_End.Split("/")(0)) * 10000) + (CDbl(_Var_Date_End.Split("/")(1)) * 100) + (CDbl(_Var_Date_End.Split("/")(2)))

            If _Long_End_Date < _Long_Start_Date Then
                _ValidationResult = ValidationResult.IsGreat
            End If
        End If

        Return _ValidationResult
    End Function
#End Region

    ''' <summary>
    ''' Normalises a year/month/day triple in place, using the same 360/30 day arithmetic as
    ''' Sum_Sanavat but with no scale factor and no guards. For example, 0 years, 25 months, 65 days
    ''' is 815 days, which becomes 2 years, 3 months and 5 days.
    ''' </summary>
    Public Shared Sub _Calc_Sum_Sabeghe(ByRef _sal As Integer, ByRef _Mah As Integer, ByRef _Roz As Integer)

        ' The multiplications are done in Integer arithmetic before the sum is widened into the
        ' Long total.
        Dim _Sabeghe_Tahrim As Long = _sal * 360 + _Mah * 30 + _Roz
        ' Math.Floor rounds toward negative infinity, so a negative total borrows a whole year.
        ' For example, -10 days becomes -1 year, 11 months and 20 days, which differs from
        ' Sum_Sanavat, where it stays -10 days.
        _sal = Math.Floor(_Sabeghe_Tahrim / 360)
        _Sabeghe_Tahrim = _Sabeghe_Tahrim - (_sal * 360)

        _Mah = Math.Floor(_Sabeghe_Tahrim / 30)
        _Sabeghe_Tahrim = _Sabeghe_Tahrim - (_Mah * 30)

        _Roz = _Sabeghe_Tahrim

    End Sub

End Class
