' Works out and checks an employee's grade (tabaghe) and rank (rotbe) from education level, years
' of service and sacrifice status, and turns the grade into a wage through _Calc_FogholAdeVizheh.
' Both validators work the same way: they recompute the value from the record's inputs through the
' matching _Calc_ method and compare it with the value entered. Both calculators first add the
' extra ("tajil") years, months and days to the service time and pass the sum to Sum_Sanavat
' before reading the years. Education views are always narrowed to the coarser _Madrak levels by
' _Set_ValueMAdrak before any table lookup. Two helpers handle Persian-calendar date strings: one
' formats a date with _Dt_Seplator, and one checks a date range for overlap against the rows of a
' DataTable.
Partial Public Class ClsGlobal

    Shared Function _Calc_Hoghogh_FogholAdeVizheh_Base(ByVal ObjClsTbItemHokm As DataTable, _
                                                       ByVal _Var_DtEjra As String, _
                                                       ByVal _var_Rotbe As _Rotbe) As Long

        ' Running total of FiNew over the qualifying payment rows. An empty table leaves it at 0,
        ' so the wage is computed on a zero base.
        Dim _Var_Sum_Fi As Long = 0

        For i As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1

            ' Only rows whose CodePardakht is one of the listed codes count toward the base. Rows
            ' with any other code are ignored.
            Select Case ObjClsTbItemHokm.Rows(i)("CodePardakht")

                Case 1, 2, 13, 26, 49, 50, 54, 63, 57
                    ' A DBNull FiNew counts as 0, so a row with a missing amount still passes
                    ' without error.
                    _Var_Sum_Fi += IIf(IsDBNull(ObjClsTbItemHokm.Rows(i)("FiNew")), 0, _
                                       ObjClsTbItemHokm.Rows(i)("FiNew"))

            End Select

        Next

        ' The date string is split on _Dt_Seplator, with the year taken from the first part and
        ' the month from the second. A string without the separator makes index 1 fail.
        Dim _Var_Sal_Ejra As Integer = CInt(_Var_DtEjra.Split(_Dt_Seplator)(0))
        Dim _Var_Mah_Ejra As Integer = CInt(_Var_DtEjra.Split(_Dt_Seplator)(1))
        ' The summed base, the execution year and month, and the rank are passed on. The remaining
        ' arguments are fixed constants, so the result depends only on these four inputs.
        Return _Calc_FogholAdeVizheh(_Var_Sal_Ejra, _Var_Mah_Ejra, _Var_Sum_Fi, _var_Rotbe, Nothing, 0, 1, Nothing, False, "", False)

    End Function

    Shared Function _Validate_Tabaghe(ByVal _Var_Sal As Integer, _
                                      ByVal _Var_Mah As Integer, _
                                      ByVal _Var_Roz As Integer, _
                                      ByVal _Var_Madrak_View As _Madrak_View, _
                                      ByVal _Var_Tabaghe As Integer, _
                                      ByVal _Var_TabagheTashvighi As Integer, _
                                      ByVal _Var_GorohTashvighi As Integer, _
                                      ByVal _Var_GorohErfaghi As Integer, _
                                      ByVal _Var_Isar As _Isargari, _
                                      ByVal _Var_sal_Tajil As Integer, _
                                      ByVal _Var_Mah_Tajil As Integer, _
                                      ByVal _Var_Roz_Tajil As Integer) As ValidationResult

        ' The expected grade is recomputed from the same inputs the record holds. The education
        ' view is narrowed first because _Calc_Tabaghe's branches match _Madrak levels.
        Dim _Var_Tabaghe_Calc As Integer = _Calc_Tabaghe(_Set_ValueMAdrak(_Var_Madrak_View), _
                                                        _Var_Sal, _
                                                        _Var_Mah, _
                                                        _Var_Roz, _
                                                        _Var_sal_Tajil, _
                                                        _Var_Mah_Tajil, _
                                                        _Var_Roz_Tajil, _
                                                        _Var_TabagheTashvighi, _
                                                        _Var_GorohTashvighi, _
                                                        _Var_GorohErfaghi, _
                                                        _Var_Isar)

        ' The direction of the mismatch is kept. IsGreat means the entered grade exceeds the
        ' computed one, and IsLess means it falls short.
        If _Var_Tabaghe > _Var_Tabaghe_Calc Then Return ValidationResult.IsGreat
        If _Var_Tabaghe < _Var_Tabaghe_Calc Then Return ValidationResult.IsLess
        Return ValidationResult.Valid

    End Function

    Shared Function _Validate_Rotbe(ByVal _Var_Rotbe As Integer, _
                                    ByVal _Var_Sal As Integer, _
                                    ByVal _Var_Mah As Integer, _
                                    ByVal _Var_Roz As Integer, _
                                    ByVal _Var_rasteh As _Rasteh, _
                                    ByVal _Var_Post As String, _
                                    ByVal _Var_sal_Tajil As Integer, _
                                    ByVal _Var_Mah_Tajil As Integer, _
                                    ByVal _Var_Roz_Tajil As Integer) As ValidationResult

        ' The post level is always passed as 0 here. The post string therefore has no effect on
        ' the outcome, because _Calc_Rotbe never reads either of them.
        Dim _Var_Rotbe_Calc As Integer = _Calc_Rotbe(_Var_rasteh, _
                                                     _Var_Sal, _
                                                     _Var_Mah, _
                                                     _Var_Roz, _
                                                     _Var_sal_Tajil, _
                                                     _Var_Mah_Tajil, _
                                                     _Var_Roz_Tajil, _
                                                     _Var_Post, 0)
        ' Unlike the grade check, any difference in either direction gives the single InVaild
        ' result.
        If _Var_Rotbe <> _Var_Rotbe_Calc Then Return ValidationResult.InVaild
        Return ValidationResult.Valid

    End Function

    Shared Function _Get_Base_Tabaghe(ByVal _Var_Madrak_View As _Madrak_View, _
                                      Optional ByVal _Var_Isar As _Isargari = _Isargari._None) As Integer

        ' The view is first reduced to one of the eight _Madrak levels. Any level the Select does
        ' not list leaves the base at 0.
        Dim _Var_Madrak As _Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        Dim _Var_Tabaghe_Base As Integer = 0

        Select Case _Var_Madrak

            ' The starting grade rises with education: 2 for illiterate, primary and Sicl, and one
            ' more for each level above that, up to 8 for Foghe_Takhasos.
            Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai
                _Var_Tabaghe_Base = 2
            Case _Madrak.Sicl
                _Var_Tabaghe_Base = 2
            Case _Madrak.Diplom
                _Var_Tabaghe_Base = 3
            Case _Madrak.FoghDiplom
                _Var_Tabaghe_Base = 4
            Case _Madrak.Licans
                _Var_Tabaghe_Base = 5
            Case _Madrak.FoghLicans
                _Var_Tabaghe_Base = 6
            Case _Madrak.Doktora
                _Var_Tabaghe_Base = 7
            Case _Madrak.Foghe_Takhasos
                _Var_Tabaghe_Base = 8

        End Select

        ' The listed sacrifice statuses add exactly one grade. For example, Licans gives 5, and
        ' Licans with Janbaz gives 6. _None and any unlisted status add nothing.
        Select Case _Var_Isar

            Case _Isargari.Janbaz, _
                _Isargari.FarzandJanbazUp50, _
                _Isargari.FarzandShahid, _
                _Isargari.Esart, _
                _Isargari.Razmande

                _Var_Tabaghe_Base += 1
        End Select

        Return _Var_Tabaghe_Base

    End Function

    Shared Function _Calc_Tabaghe(ByVal _Var_Madrak_View As _Madrak_View, _
                                  ByVal _Var_Sal As Integer, _
                                  ByVal _Var_Mah As Integer, _
                                  ByVal _Var_Roz As Integer, _
                                  ByVal _Var_Sal_Tajil As Integer, _
                                  ByVal _Var_Mah_Tajil As Integer, _
                                  ByVal _Var_Roz_Tajil As Integer, _
                                  ByVal _Var_TabagheTashvighi As Integer, _
                                  ByVal _Var_GorohTashvighi As Integer, _
                                  ByVal _Var_GorohErfaghi As Integer, _
                                  ByVal _Var_Isar As _Isargari) As Integer

        Dim _Var_Tabaghe As Integer = 0

        ' The extra years, months and days are added part by part. Sum_Sanavat is then called with
        ' all three before _Var_Sal is read, so the year count used below reflects the combined
        ' service.
        _Var_Sal += _Var_Sal_Tajil
        _Var_Mah += _Var_Mah_Tajil
        _Var_Roz += _Var_Roz_Tajil
        Sum_Sanavat(_Var_Sal, _Var_Mah, _Var_Roz, 1)

        ' The branches below match the narrowed _Madrak value, so every view in one group gets the
        ' same divisor and cap.
        Dim _Var_Madrak As _Madrak = _Set_ValueMAdrak(_Var_Madrak_View)

        Select Case _Var_Madrak

            Case _Madrak.Bisavad, _Madrak.paiane_Ebtedai

                ' Lower education earns one grade per 6 full years, with years capped at 25. For
                ' example, 13 years gives Floor(13/6) = 2, and 40 years gives Floor(25/6) = 4. The
                ' base, the additional (erfaghi) group, the incentive group and the incentive
                ' grade are then added.
                _Var_Tabaghe = _
                     CInt(Math.Floor(IIf(_Var_Sal > 25, 25, _Var_Sal) / 6)) + _
                     _Get_Base_Tabaghe(_Var_Madrak, _Var_Isar) + _
                     _Var_GorohErfaghi + _
                     _Var_GorohTashvighi + _
                     _Var_TabagheTashvighi

            Case _Madrak.Sicl, _Madrak.Diplom, _Madrak.FoghDiplom

                ' Sicl through FoghDiplom earn one grade per 5 years, capped at 25 years. For
                ' example, 30 years is capped to 25 and gives 5 grades above the base.
                _Var_Tabaghe = _
                     CInt(Math.Floor(IIf(_Var_Sal > 25, 25, _Var_Sal) / 5)) + _
                     _Get_Base_Tabaghe(_Var_Madrak, _Var_Isar) + _
                     _Var_GorohErfaghi + _
                     _Var_GorohTashvighi + _
                     _Var_TabagheTashvighi

            Case _Madrak.Licans, _Madrak.FoghLicans, _Madrak.Doktora, _Madrak.Foghe_Takhasos

                ' University degrees earn one grade per 4 years, capped at 24 years, so this part
                ' tops out at 6. For example, 10 years gives Floor(10/4) = 2 grades above the
                ' base.
                _Var_Tabaghe = _
                     CInt(Math.Floor(IIf(_Var_Sal > 24, 24, _Var_Sal) / 4)) + _
                     _Get_Base_Tabaghe(_Var_Madrak, _Var_Isar) + _
                     _Var_GorohErfaghi + _
                     _Var_GorohTashvighi + _
                     _Var_TabagheTashvighi

        End Select

        ' Stays 0 when the narrowed level matches none of the three groups.
        Return _Var_Tabaghe


    End Function

    Shared Function _Calc_Rotbe(ByVal _Var_Raste As _Rasteh, _
                                ByVal _Var_Sal As Integer, _
                                ByVal _Var_Mah As Integer, _
                                ByVal _Var_Roz As Integer, _
                                ByVal _Var_Sal_Tajil As Integer, _
                                ByVal _Var_Mah_Tajil As Integer, _
                                ByVal _Var_Roz_Tajil As Integer, _
                                ByVal _Var_Post As String, _
                                Optional ByVal _Var_Sath_Post As Integer = 0) As _Rotbe

        ' Same service combination as in _Calc_Tabaghe, so the rank and the grade are measured on
        ' the same years.
        _Var_Sal += _Var_Sal_Tajil
        _Var_Mah += _Var_Mah_Tajil
        _Var_Roz += _Var_Roz_Tajil
        Sum_Sanavat(_Var_Sal, _Var_Mah, _Var_Roz, 1)

        Select Case _Var_Raste

            Case _Rasteh.Khadamat

                ' Service-category (Khadamat) staff have only three ranks. For example, 13 years
                ' is at least 12 but under 20, which gives Paye.
                If _Var_Sal >= 20 Then
                    Return _Rotbe.Arshad
                ElseIf _Var_Sal >= 12 Then
                    Return _Rotbe.Paye
                Else
                    Return _Rotbe.Moghaddamati
                End If

            Case _Rasteh.edari, _Rasteh.Farhangi

                ' Administrative and education staff step up one rank every 6 years: 6, 12, 18 and
                ' 24. For example, 13 years gives Arshad, and 25 years gives Aali.
                If _Var_Sal >= 24 Then
                    Return _Rotbe.Aali
                ElseIf _Var_Sal >= 18 Then
                    Return _Rotbe.Khobreh
                ElseIf _Var_Sal >= 12 Then
                    Return _Rotbe.Arshad
                ElseIf _Var_Sal >= 6 Then
                    Return _Rotbe.Paye
                Else
                    Return _Rotbe.Moghaddamati
                End If

        End Select

    End Function

    ''' <summary>
    ''' The default Date value stands for "not given", and the function then formats today's date
    ''' instead.
    ''' </summary>
    Shared Function _Set_String_PersianDate(Optional ByVal objDate As Date = #12:00:00 AM#) As String

        Dim _obj_PC As New Globalization.PersianCalendar

        If objDate = #12:00:00 AM# Then

            ' The month and day get a leading zero when below 10, so month 3 and day 7 become "03"
            ' and "07". This keeps the fixed positions that _HamPoshani_Date reads by Substring.
            Return _obj_PC.GetYear(Now.Date) & _Dt_Seplator & IIf(_obj_PC.GetMonth(Now.Date) < 10, "0", "") & _obj_PC.GetMonth(Now.Date) & _Dt_Seplator & IIf(_obj_PC.GetDayOfMonth(Now.Date) < 10, "0", "") & _obj_PC.GetDayOfMonth(Now.Date)

        Else
            ' Same layout as for today: Persian year, separator, two-digit month, separator,
            ' two-digit day.
            Return _obj_PC.GetYear(objDate) & _Dt_Seplator & IIf(_obj_PC.GetMonth(objDate) < 10, "0", "") & _obj_PC.GetMonth(objDate) & _Dt_Seplator & IIf(_obj_PC.GetDayOfMonth(objDate) < 10, "0", "") & _obj_PC.GetDayOfMonth(objDate)
        End If

    End Function

    '=================================================================================================================
    Shared Function _Set_ValueMAdrak(ByVal _Var_Madrak_View As _Madrak_View) As _Madrak
        ' Many detailed views collapse into each _Madrak level. A view missing from every Case
        ' falls through and returns the default enum value.
        Select Case _Var_Madrak_View

            ' Illiterate, older-style schooling, literacy-movement courses and primary years 1 to
            ' 4 all count as Bisavad.
            Case _Madrak_View.Bisavad, _
                _Madrak_View.TahsilatGhadime, _
                _Madrak_View.Nehzat_Moghadamati, _
                _Madrak_View.Nehzat_Takmili, _
                _Madrak_View.Nehzat_Paiani, _
                _Madrak_View.ebtedai1, _
                _Madrak_View.ebtedai2, _
                _Madrak_View.ebtedai3, _
                _Madrak_View.ebtedai4

                Return _Madrak.Bisavad


            ' Primary completion and the lower secondary and guidance years map to paiane_Ebtedai.
            Case _Madrak_View.Paiane_Ebtedai, _
                _Madrak_View.honari7, _
                _Madrak_View.ebtedai6, _
                _Madrak_View.motevasete_ghadim1, _
                _Madrak_View.motevasete_ghadim2, _
                _Madrak_View.rahnamai1, _
                _Madrak_View.rahnamai2, _
                _Madrak_View.dore_Talimat_omomi

                Return _Madrak.paiane_Ebtedai


            ' The older and newer secondary years, adult general education and technical-school
            ' years 1 to 3 count as Sicl.
            Case _Madrak_View.Sicl, _
                _Madrak_View.honari6, _
                _Madrak_View.motevasete_ghadim3, _
                _Madrak_View.motevasete_ghadim4, _
                _Madrak_View.motevasete_ghadim5, _
                _Madrak_View.motevasete_jadid1, _
                _Madrak_View.motevasete_jadid2, _
                _Madrak_View.motevasete_jadid3, _
                _Madrak_View.dore_Amozesh_Omomi_bozorg, _
                _Madrak_View.honarestan1, _
                _Madrak_View.honarestan2, _
                _Madrak_View.honarestan3

                Return _Madrak.Sicl

            Case _Madrak_View.Diplom, _
                _Madrak_View.honari5, _
                _Madrak_View.DiplomEftekhari

                Return _Madrak.Diplom

            ' Associate-level views, including equivalents and the first seminary level, map to
            ' FoghDiplom. Seminary levels 2, 3 and 4 map in turn to Licans, FoghLicans and Doktora
            ' below.
            Case _Madrak_View.FoghDiplom, _
                _Madrak_View.Moadel_Fogh_Diplom, _
                _Madrak_View.Tahsilat_Hozavi1, _
                _Madrak_View.honari4, _
                _Madrak_View.kardani, _
                _Madrak_View.FoghdiplomEftekhari


                Return _Madrak.FoghDiplom

            Case _Madrak_View.Licans, _
                _Madrak_View.moadel_Lisans, _
                _Madrak_View.Tahsilat_Hozavi2, _
                _Madrak_View.honari3, _
                _Madrak_View.karshenasi


                Return _Madrak.Licans

            Case _Madrak_View.FoghLicans, _
                _Madrak_View.Moadel_FoghLicans, _
                _Madrak_View.Tahsilat_Hozavi3, _
                _Madrak_View.honari2, _
                _Madrak_View.karshenasiarshad, _
                _Madrak_View.daneshvari

                Return _Madrak.FoghLicans

            Case _Madrak_View.Doktora, _
                _Madrak_View.Doktora_omomi, _
                _Madrak_View.Moadel_Doktora, _
                _Madrak_View.Tahsilat_Hozavi4, _
                _Madrak_View.honari1, _
                _Madrak_View.Doktora_Herfeai

                Return _Madrak.Doktora


            ' Only these two views reach the top level, which _Get_Base_Tabaghe gives the highest
            ' base of 8.
            Case _Madrak_View.Foghe_Takhasos, _
                _Madrak_View.Doktora_Takhasosi

                Return _Madrak.Foghe_Takhasos
        End Select

    End Function

    ''' <summary>
    ''' Returns True when the range _Var_Dt_One to _Var_Dt_Two overlaps no row range. On the first
    ''' overlap it returns False and writes a message through the ByRef _Var_Str naming both
    ''' captions and the 1-based row number.
    ''' </summary>
    Shared Function _HamPoshani_Date(ByVal ObjTable As DataTable, _
                                     ByVal _Var_Dt_One As String, _
                                     ByVal _Var_Dt_Two As String, _
                                     ByVal _Var_ColumnName_One As String, _
                                     ByVal _Var_ColumnName_Two As String, _
                                     ByVal _Var_Caption_One As String, _
                                     ByVal _Var_Caption_Two As String, _
                                     Optional ByRef _Var_Str As String = "") As Boolean

        Dim Index As Integer = 0
        Dim _Var_No_Overlap As Boolean = True

        ' The loop also tests _Var_No_Overlap, so scanning stops at the first overlapping row and
        ' later rows are never checked.
        While Index < ObjTable.Rows.Count And _Var_No_Overlap

            ' Rows where either column is DBNull or empty are skipped. The empty-string test runs
            ' only after both null checks pass, because of the AndAlso.
            If Not IsDBNull(ObjTable.Rows(Index)(_Var_ColumnName_One)) And Not IsDBNull(ObjTable.Rows(Index)(_Var_ColumnName_Two)) AndAlso (ObjTable.Rows(Index)(_Var_ColumnName_One) <> String.Empty And ObjTable.Rows(Index)(_Var_ColumnName_Two) <> String.Empty) Then

                ' Each date is read at fixed positions: a four-digit year at 0, the month at 5 and
                ' the day at 8. The date is then folded into one number, year*10000 + month*100 +
                ' day. For example, month 05 and day 10 add 510.
                Dim _Var_Start As String = CStr((_Var_Dt_One.Substring(0, 4) * 10000D) + (_Var_Dt_One.Substring(5, 2) * 100D) + _Var_Dt_One.Substring(8, 2))
                Dim _Var_end As String = CStr((_Var_Dt_Two.Substring(0, 4) * 10000D) + (_Var_Dt_Two.Substring(5, 2) * 100D) + _Var_Dt_Two.Substring(8, 2))

                Dim _Var_Date_Start As String = CStr((ObjTable.Rows(Index)(_Var_ColumnName_One).substring(0, 4) * 10000) + (ObjTable.Rows(Index)(_Var_ColumnName_One).substring(5, 2) * 100) + ObjTable.Rows(Index)(_Var_ColumnName_One).substring(8, 2))
                Dim _Var_Date_end As String = CStr((ObjTable.Rows(Index)(_Var_ColumnName_Two).substring(0, 4) * 10000) + (ObjTable.Rows(Index)(_Var_ColumnName_Two).substring(5, 2) * 100) + ObjTable.Rows(Index)(_Var_ColumnName_Two).substring(8, 2))

                ' All comparisons are strict, so a range that only touches a row's start or end is
                ' not counted as overlap. This case catches the new start falling strictly inside
                ' the row's range.
                If _Var_Start > _Var_Date_Start And _Var_Start < _Var_Date_end And _Var_No_Overlap = True Then
                    _Var_No_Overlap = False
                    _Var_Str = _Var_Caption_One & "ردیف" & CStr(Index + 1) & "با" & _Var_Caption_Two & " هم پوشانی دارد ." & Chr(13) & "یکی از آنها را تغییر دهید"
                End If

                ' Catches the new end falling strictly inside the row's range.
                If _Var_end > _Var_Date_Start And _Var_end < _Var_Date_end And _Var_No_Overlap = True Then

                    _Var_No_Overlap = False
                    _Var_Str = _Var_Caption_One & "ردیف" & CStr(Index + 1) & "با" & _Var_Caption_Two & " هم پوشانی دارد ." & Chr(13) & "یکی از آنها را تغییر دهید"
                End If

                ' Catches a row range lying entirely inside the new range, which the two endpoint
                ' tests above cannot see.
                If _Var_Date_Start > _Var_Start And _Var_Date_Start < _Var_end And _Var_Date_end > _Var_Start And _Var_Date_end < _Var_end And _Var_No_Overlap = True Then
                    _Var_No_Overlap = False
                    _Var_Str = _Var_Caption_One & "ردیف" & CStr(Index + 1) & "با" & _Var_Caption_Two & " هم پوشانی دارد ." & Chr(13) & "یکی از آنها را تغییر دهید"
                End If

            End If

            ' Advanced for skipped rows as well, so the message's row number always matches the
            ' table position.
            Index += 1
        End While

        Return _Var_No_Overlap

    End Function
End Class
