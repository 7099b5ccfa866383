' Supplies shared helpers on ClsGlobal of two kinds: lookups that turn values of CodePardakht,
' _TypeGovahiBedehiKosor and DayOfWeek into fixed Persian labels, and calculators that return
' amounts chosen by a date string, a group, service time, a post or a child count. Each lookup
' stands alone and ends in a fallback of Nothing or String.Empty for values it does not list. The
' date-driven calculators read the first four characters of _Var_DtEjra as a number and test it
' against rising breakpoints, and three of them also read the two characters at positions 5–6, so
' the string must keep that layout. The only shared state read here is the
' _Add_30_Darsad_Aele_Olad_1404 flag, which Calc_Emtiaz_Aelemandi, Calc_Emtiaz_Olad and
' Calc_Emtiaz_Olad_Sum consult for their latest range. Calc_Eslahi_M109 takes its base value from
' _Calc_Eslahi_109 and then scales it by service time.
Partial Public Class ClsGlobal

    ''' <summary>
    ''' Maps each listed CodePardakht value to a fixed Persian label. The labels mix Arabic-form
    ''' letters such as ك with Persian forms, and use both Arabic-Indic and ASCII digits, so any
    ''' code that compares against these strings must use exactly the same characters.
    ''' </summary>
    Public Shared Function GetString_CodePardakht(_Var_Code As CodePardakht) As String
        Select Case _Var_Code
            Case CodePardakht.AeleMandi
                Return "كمك هزینه عائله مندی"
            Case CodePardakht.AfzayeshJezeBBand11
                Return "افزایش جزءب بند١١"
            Case CodePardakht.AfzayeshSanavati
                Return "افزایش  سنواتی"
            Case CodePardakht.AfzayeshSanavatiBasij
                Return "افزایش  سنواتی  بسیجی"
            Case CodePardakht.Badi_Ab_O_Hava
                Return "فوق العاده بدی  آب و هوا"
            Case CodePardakht.fogholadeBadiAb_O_HavaPeimani
                Return "فوق العاده بدی آب و هوا پیمانی"
            Case CodePardakht.FogholAdeBarjestegi
                Return "فوق العاده برجستگی"
            Case CodePardakht.FogholAdeBarjestegiT
                Return "فوق العاده برجستگی ت"
            Case CodePardakht.FogholAdeEstesNai
                Return "فوق العاده استثنائی"
            Case CodePardakht.FogholadeSakhtiKar
                Return "فوق العاده سختی كار"
            Case CodePardakht.FogholadeShoghl
                Return "فوق العاده شغل"
            Case CodePardakht.FogholadeShoghlT
                Return "فوق العاده شغل ت"
            Case CodePardakht.FogholAdeIsargari
                Return "فوق العاده ایثارگری"
            Case CodePardakht.fogholadeJazb
                Return "فوق العاده جذب"
            Case CodePardakht.FogholAdeJazbAzMabda
                Return "فوق العاده جذب ازمبدا"
            Case CodePardakht.FogholAdeJazbHiatOmana
                Return "فوق العاده جذب هیئت امناء"
            Case CodePardakht.FogholAdeJazbModiran
                Return "فوق العاده جذب مدیران"
            Case CodePardakht.FogholAdeJazbTatbighi
                Return "فوق العاده جذب تطبیقی"
            Case CodePardakht.FogholAdeJazebHiatelmi
                Return "فوق العاده جذب هیئت علمی"
            Case CodePardakht.FogholAdeKharejAzMarkaz
                Return "فوق العاده خارج ازمركز"
            Case CodePardakht.FogholadeTakhassosiDasgahGhBand2
                Return "فوق العاده تخصصی دستگاه (ق بند٢)"
            Case CodePardakht.FogholadeTakhassosiMVizheh
                Return "فوق العاده تخصصی م ویژه"
            Case CodePardakht.FogholadeTakhassosiNobatDom
                Return "فوق العاده تخصصی نوبت دوم"
            Case CodePardakht.FogholadeTakhassosiNobatDomKhedmatGozaran
                Return "فوق العاده تخصصی نوبت دوم خدمتگزاران"
            Case CodePardakht.FogholAdeMadrakTashili
                Return "فوق العاده مدرك تحصیلی"
            Case CodePardakht.FogholAdeMahalKhedmat
                Return "فوق العاده محل خدمت"
            Case CodePardakht.FogholAdeMahalKhedmatPeimani
                Return "فوق العاده محل  خدمت  پیمانی"
            Case CodePardakht.FogholAdeMahromiatAzTashilatZendegi
                Return "فوق العاده محرومیت ازتسهیلات زندگی"
            Case CodePardakht.FogholAdeMakhsos
                Return "فوق العاده مخصوص"
            Case CodePardakht.fogholadeManateghKamtarToseaYafeth
                Return "فوق العاده مناطق كمترتوسعه یافته"
            Case CodePardakht.FogholAdeModiriat
                Return "فوق العاده مدیریت"
            Case CodePardakht.FogholAdeModiriatHeatElmi
                Return "فوق العاده مدیریت هیئت علمی"
            Case CodePardakht.FogholAdeNeshanhaiDolai
                Return "فوق العاده نشان های دولتی"
            Case CodePardakht.FogholAdeNobatKari
                Return "فوق العاده نوبت كاری"
            Case CodePardakht.FogholAdeShoghlAzMabda
                Return "فوق العاده شغل ازمبدا"

            Case CodePardakht.fogholAdeTadil
                Return "فوق العاده تعدیل"

            Case CodePardakht.FogholAdeTazminAnbarDari
                Return "فوق العاده تضمین انبارداری"
            Case CodePardakht.FogholAdeVizheh
                Return "فوق العاده ویژه"
            Case CodePardakht.FogholAdeVizhehAzMabda
                Return "فوق العاده ویژه ازمبدا"
            Case CodePardakht.FogholAdeVizhehModiran
                Return "فوق العاده ویژه مدیران"
            Case CodePardakht.FogholAdeVizhieHeatelmi
                Return "فوق العاده ویژه هیئت علمی"
            Case CodePardakht.HadeaghlDaryafti
                Return "حداقل دریافتی"
            Case CodePardakht.haghDaroSarbazMoalem
                Return "حق دارو (سربازمعلم )"
            Case CodePardakht.haghFani
                Return "حق فنی"
            Case CodePardakht.haghGhaza
                Return "حق غذا"
            Case CodePardakht.HaghHozorDarJebhe
                Return "حق حضوردرجبهه"
            Case CodePardakht.haghKeshik
                Return "حق كشیك"
            Case CodePardakht.HaghKeshikPeimani
                Return "حق كشیك پیمانی"
            Case CodePardakht.haghKharebarSarbazMoalem
                Return "حق خواروبار(سربازمعلم )"
            Case CodePardakht.haghLebasSarbazMoalem
                Return "حق لباس (سربازمعلم )"
            Case CodePardakht.HaghMaskanPeimani
                Return "حق مسكن پیمانی"
            Case CodePardakht.HaghMasoliat
                Return "حق مسئولیت"
            Case CodePardakht.HaghMasoliatT
                Return "حق مسئولیت ت"
            Case CodePardakht.HaghModiriatVaMoavenat
                Return "حق مدیریت یا معاونت"
            Case CodePardakht.HaghNavarMarzi
                Return "حق نوار مرزی"
            Case CodePardakht.HaghNavarMarziPeimani
                Return "حق نوارمرزی پیمانی"
            Case CodePardakht.HaghNobatDomModirOMoaven
                Return "حق نوبت دوم مدیر/معاون"
            Case CodePardakht.HagholZahmehIsarGaran
                Return "حق الزحمه ایثارگران"
            Case CodePardakht.HaghSarparasti
                Return "حق سرپرستی"
            Case CodePardakht.HaghSeraiedari
                Return "حق سرایداری"
            Case CodePardakht.HaghSeraiedariPeimani
                Return "حق سرایداری پیمانی"
            Case CodePardakht.haghService
                Return "حق سرویس"
            Case CodePardakht.HaghShaghel
                Return "حق شاغل"
            Case CodePardakht.HaghShir
                Return "حق شیر"
            Case CodePardakht.HaghShoghl
                Return "حق شغل"
            Case CodePardakht.haghTanzifSarbazMoalem
                Return "حق تنظیف (سربازمعلم )"
            Case CodePardakht.HaghTashilatAzadegi
                Return "حق تسهیلات آزادگی"
            Case CodePardakht.HaghTashilatJanbazi
                Return "حق تسهیلات جانبازی"
            Case CodePardakht.HoghoghAmadeBeKhedmat
                Return "حقوق آماده بخدمت"
            Case CodePardakht.HoghoghGorohOPayesal69
                Return "حقوق گروه و پایه سال ٦٩"
            Case CodePardakht.HoghoghMabna
                Return "حقوق  مبنا"
            Case CodePardakht.HoghoghMabnaT
                Return "حقوق مبنات"
            Case CodePardakht.HoghoghSabet
                Return "حقوق ثابت نظام هماهنگ"
            Case CodePardakht.HoghoghSalGhabl
                Return "حقوق سال قبل"
            Case CodePardakht.JazbManateghMahrom
                Return "جذب مناطق محروم"
            Case CodePardakht.KhadamatDarManateghJangZadeh
                Return "خدمات درمناطق جنگ زده"
            Case CodePardakht.KomakHazinehKharebar
                Return "كمك هزینه خواربار"
            Case CodePardakht.KomakHazineMaskan
                Return "كمك هزینه مسكن"
            Case CodePardakht.MabeTafavotMade39
                Return "مابه التفاوت ماده ٣٩"
            Case CodePardakht.MablaghGharardadSaati
                Return "مبلغ قرارداد ساعتی"
            Case CodePardakht.MahrimiatRosta
                Return "محرومیت روستا"
            Case CodePardakht.mahromiat_Az_Tashilat
                Return "محرومیت ازتسهیلات"
            Case CodePardakht.MahromiatAzMatab
                Return "محرومیت ازمطب"
            Case CodePardakht.MozdeBasiji
                Return "مزد بسیجی"
            Case CodePardakht.MozdePayeSanavat
                Return "مزد پایه سنوات"
            Case CodePardakht.MozdeShoghl
                Return "مزد شغل"
            Case CodePardakht.NerkhRotbe
                Return "نرخ رتبه"
            Case CodePardakht.olad
                Return "كمك هزینه اولاد"
            Case CodePardakht.PayeSarbazi
                Return "پایه سربازی"
            Case CodePardakht.SakhtiKarAzMabda
                Return "سختی كار از مبدا"
            Case CodePardakht.TafavotHoghoghBaHiatAlemi
                Return "تفاوت حقوق باهیئت علمی"
            Case CodePardakht.TafavotTatbighHedeaghlAfzayesh
                Return "تفاوت تطبیق حداقل افزایش"
            Case CodePardakht.TafavotTabiigh
                Return "تفاوت  تطبییق"
            Case CodePardakht.TafavotTatbigh
                Return "تفاوت  تطبیق"
            Case CodePardakht.TafavotTatbighHamtaraziHeatElmi
                Return "تفاوت تطبیق همترازی هیات علمی"
            Case CodePardakht.TafavotTatbighIsargaran
                Return "تفاوت تطبیق ایثارگران"
            Case CodePardakht.TafavotTatbighKalanShahr
                Return "تفاوت تطبیق كلانشهرها"
            Case CodePardakht.TafavotTatbighMaghamat
                Return "تفاوت تطبیق مقامات"
            Case CodePardakht.TafavotTatbighModiriat
                Return "تفاوت تطبیق مدیریت"
            Case CodePardakht.TafavotTatbighSal90
                Return "تفاوت تطبیق سال 90"
            Case CodePardakht.TarmimFogholAdeJazb
                Return "ترمیم فوق العاده جذب"
            Case CodePardakht.Shoghl_Herfei
                Return "حق شغل حرفه ای"
            Case CodePardakht.FogholadeIsargariMade51
                Return "فوق العاده ایثارگری ماده 51"
            Case CodePardakht.TafavotBandYe98
                Return "تفاوت بند (ی) تبصره 12 ق ب سال 98"
            Case CodePardakht.Tadil
                Return "تفاوت جزء(1) بند الف تبصره 12 ق ب سال 97"
            Case CodePardakht.FogholadeB_1_M_68_ManateghAmaliati_Gharardadi
                Return "فوق العاده بند1ماده68مناطق عملياتي(قراردادي)"
            Case CodePardakht.HaghTabagheShoghli_ManateghAmaliati_Gharardadi
                Return "حق طبقه شغلي مناطق عملياتي(قراردادي)"
            Case CodePardakht.Sayer_GharardadKarMoaian
                Return "ساير(قراردادكارمعين)"
            Case CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                Return "تفاوت تطبيق جزء(1)بندالف تبصره12 ق.ب سال99"
            Case CodePardakht.FogholadeHemayatGhazai
                Return "فوق العاده حمايت قضائي"
            Case CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                Return "تفاوت تطبيق موضوع جزء3بندالف تبصره12 ق.ب1400"
            Case CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return "كاهش ناشي ازاجراي جزء1بندالف تبصره 12 ق.ب 1400"
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                Return "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب 1401"
            Case CodePardakht.FogholadeRotbeBandi
                Return "فوق العاده رتبه بندی"
            Case CodePardakht.Tarmim
                Return "ترمیم حقوق"
            Case CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                Return "مابه التفاوت تبصره 2 بند ذ ماده 87"
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                Return "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب 1402"
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                Return "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 ق.ب 1403"
            Case CodePardakht.FogholadeTakhassosi
                Return "فوق العاده تخصصی"
            Case CodePardakht.FogholadeKhas
                Return "فوق العاده خاص"
            Case CodePardakht.FogholadeMashaghelKhadamati
                Return "فوق العاده مدرسه یاران"
            ' Any value not listed above, including an integer cast to CodePardakht, yields
            ' Nothing, so callers that concatenate or measure the result must handle Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Every branch and the final Return give Nothing, so the result is Nothing for any Parameter
    ''' value, listed or not.
    ''' </summary>
    Public Shared Function GetString_Parameter(_VarParameter As Parameter) As String
        Select Case _VarParameter
            Case Parameter.lstParametr
                Return Nothing
            Case Parameter.Olad
                Return Nothing
            Case Parameter.RRotbe
                Return Nothing
            Case Parameter.Sal_Tahsili
                Return Nothing
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns a label for each listed _TypeGovahiBedehiKosor value. _Is_Print matters only for the
    ''' four _Estesna_AdamEnteghal_Tamin_ cases, and every other case ignores it.
    ''' </summary>
    Public Shared Function GetString_TypeGovahiBedehiKosor(_Var_TypeGovahiBedehiKosor As ClsGlobal._TypeGovahiBedehiKosor, Optional _Is_Print As Boolean = False) As String
        Select Case _Var_TypeGovahiBedehiKosor
            Case _TypeGovahiBedehiKosor._HagholTadris
                Return "حق التدریس تمام وقت"
            Case _TypeGovahiBedehiKosor._Nezam
                Return "خدمت نظام وظیفه"
            Case _TypeGovahiBedehiKosor._BedoneHoghogh
                Return "بدون حقوق"
            Case _TypeGovahiBedehiKosor._Gharardadi
                Return "قراردادی"
            Case _TypeGovahiBedehiKosor._Nehzat
                Return "نهضت سوادآموزی"
            Case _TypeGovahiBedehiKosor._Peimni
                Return "پیمانی"
            Case _TypeGovahiBedehiKosor._Sayer
                Return "سایر"
            Case _TypeGovahiBedehiKosor._Tahsil
                Return "تحصیل"
            Case _TypeGovahiBedehiKosor._Jebhe
                Return "حضور در جبهه"
            Case _TypeGovahiBedehiKosor._Change_Peimani
                Return "تغییر صندوق بازنشستگی)(پیمانی"
            Case _TypeGovahiBedehiKosor._HagholTadris_22_5
                Return "حق التدریس پاره وقت"
            Case _TypeGovahiBedehiKosor._Peimani_22_5
                Return "پیمانی _ بیست و دو نیم درصد"
            Case _TypeGovahiBedehiKosor._Jebhe_27
                Return "ماده 27 قانون جامع ایثارگران (حضور در جبهه)"
            Case _TypeGovahiBedehiKosor._Erfaghi_Jebhe_27
                Return "ماده 27 قانون جامع ایثارگران (سنوات ارفاقی)"
            Case _TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                Return "استثنایی(سنوات ارفاقی)"
            Case _TypeGovahiBedehiKosor._Esarat
                Return "اسارت"
            Case _TypeGovahiBedehiKosor._Erfaghi_Esarat
                Return "سنوات ارفاقی اسارت"
            Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_FirstHokm
                ' With _Is_Print set, the four _Estesna_AdamEnteghal_Tamin_ cases all return this
                ' same short label without the suffix that tells them apart, so printed text
                ' cannot distinguish them; only the non-print labels are unique.
                If _Is_Print Then
                    Return "ایام استثناء عدم انتقال تامین اجتماعی"
                End If
                Return "ایام استثناء عدم انتقال تامین اجتماعی _ 9 درصد اولین حکم رسمی"
            Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm
                If _Is_Print Then
                    Return "ایام استثناء عدم انتقال تامین اجتماعی"
                End If
                Return "ایام استثناء عدم انتقال تامین اجتماعی _ 22.5 درصد اولین حکم رسمی"
            Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_LastHokm
                If _Is_Print Then
                    Return "ایام استثناء عدم انتقال تامین اجتماعی"
                End If
                Return "ایام استثناء عدم انتقال تامین اجتماعی _ 9 درصدآخرین  حکم"
            Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm
                If _Is_Print Then
                    Return "ایام استثناء عدم انتقال تامین اجتماعی"
                End If
                Return "ایام استثناء عدم انتقال تامین اجتماعی _ 22.5 درصد آخرین حکم"
            ' Unlisted values give Nothing, as in GetString_CodePardakht.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Returns the Persian name for each of the seven DayOfWeek members; only an out-of-range cast
    ''' such as CType(9, DayOfWeek) reaches Case Else.
    ''' </summary>
    Public Shared Function _Get_String_Days(_Var_Days As DayOfWeek) As String
        Select Case _Var_Days
            Case DayOfWeek.Friday
                Return "جمعه"
            Case DayOfWeek.Monday
                Return "دوشنبه"
            Case DayOfWeek.Saturday
                Return "شنبه"
            Case DayOfWeek.Sunday
                Return "يك شنبه"
            Case DayOfWeek.Thursday
                Return "پنج شنبه"
            Case DayOfWeek.Tuesday
                Return "سه شنبه"
            Case DayOfWeek.Wednesday
                Return "چهارشنبه"
            ' This fallback returns String.Empty, not the Nothing the other lookups here return,
            ' so callers can use the result directly as text.
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Scales a base amount by service time given as years, months and days, counting a year as 360
    ''' days and a month as 30. _Var_DtEjra must have at least four characters. Its first four are
    ''' compared with numbers through VB's implicit string-to-number conversion, so non-numeric text
    ''' there raises an InvalidCastException.
    ''' </summary>
    Public Shared Function Calc_Eslahi_M109(_Var_DtEjra As String, _Var_Goroh As Integer, _Var_Sal_Sanavat As Integer, _Var_Mah_Sanavat As Integer, _Var_Roz_Sanavat As Integer) As Long
        Dim _Hok As Long = 0


        ' Both ranges below 1388 pass _Var_Goroh unchanged. From 1388 on, _Var_Goroh + 4 is passed
        ' instead, so group 5 becomes 9. The same four-character substring also goes along as the
        ' second argument.
        If _Var_DtEjra.Substring(0, 4) < 1370 Then
            _Hok = _Calc_Eslahi_109(_Var_Goroh, _Var_DtEjra.Substring(0, 4))
        ElseIf _Var_DtEjra.Substring(0, 4) < 1388 Then
            _Hok = _Calc_Eslahi_109(_Var_Goroh, _Var_DtEjra.Substring(0, 4))
        Else
            _Hok = _Calc_Eslahi_109(_Var_Goroh + 4, _Var_DtEjra.Substring(0, 4))
        End If

        ' The first branch covers up to exactly 30 years with no extra months or days, prorating
        ' the base over 10800 days (30 × 360). Any longer service takes the second branch. Or does
        ' not short-circuit here, but both sides are plain comparisons.
        If _Var_Sal_Sanavat < 30 Or (_Var_Sal_Sanavat = 30 And _Var_Mah_Sanavat = 0 And _Var_Roz_Sanavat = 0) Then
            ' Base 1000 with 15 years, 6 months and 0 days gives 5580 days, and 1000 × 5580 /
            ' 10800 ≈ 516.67, which CLng rounds to 517. CLng uses banker's rounding, so an exact
            ' .5 goes to the even integer.
            Return CLng(_Hok * ((_Var_Sal_Sanavat * 360) + (_Var_Mah_Sanavat * 30) + _Var_Roz_Sanavat) / 10800)
        Else
            ' Beyond 30 years the full base is kept and 2.5% of it is added per extra 360-day
            ' year, pro rata by day. Base 1000 at 32 years, 0 months and 0 days gives 720 extra
            ' days, and 1000 × 720 × 0.025 / 360 = 50, for a result of 1050.
            Return (_Hok + CLng((_Hok * (((_Var_Sal_Sanavat - 30) * 360) + (_Var_Mah_Sanavat * 30) + _Var_Roz_Sanavat) * 0.025 / 360)))
        End If
    End Function
    ''' <summary>
    ''' Each group from 1 to 12 has its own start value and step, and the result is start + (_Paye −
    ''' 1) × step. Group 5 with _Paye 3 gives 159 + 2 × 16 = 191. _Paye 1 returns the start value.
    ''' _Paye has no bound check, so 0 gives start − step.
    ''' </summary>
    Public Shared Function Calc_hoghogh_Before1370(_Var_Goroh As Integer, _Paye As Integer) As Long
        Select Case _Var_Goroh
            Case 1
                Return 100 + ((_Paye - 1) * 6)
            Case 2
                Return 120 + ((_Paye - 1) * 10)
            Case 3
                Return 130 + ((_Paye - 1) * 11)
            Case 4
                Return 141 + ((_Paye - 1) * 13)
            Case 5
                Return 159 + ((_Paye - 1) * 16)
            Case 6
                Return 180 + ((_Paye - 1) * 19)
            Case 7
                Return 205 + ((_Paye - 1) * 21)
            Case 8
                Return 236 + ((_Paye - 1) * 22)
            Case 9
                Return 283 + ((_Paye - 1) * 24)
            Case 10
                Return 335 + ((_Paye - 1) * 25)
            Case 11
                Return 388 + ((_Paye - 1) * 28)
            Case 12
                Return 443 + ((_Paye - 1) * 35)
        End Select
        ' Any _Var_Goroh outside 1–12 matches no Case and gets 0.
        Return 0L
    End Function

    ''' <summary>
    ''' Returns one amount chosen by the leading four-character value of _Var_DtEjra and, from the
    ''' fourth test on, by the two characters at positions 5–6. The first true branch wins, so the
    ''' order of the ElseIf tests decides the result. VB's And and Or do not short-circuit, so every
    ''' test that reads Substring(5, 2) does so for any string reaching it; such strings need at
    ''' least seven characters.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Aelemandi(_Var_DtEjra As String, _Var_Olad As Integer) As Double
        If _Var_DtEjra.Substring(0, 4) < 1370 Then
            Return 0
        ElseIf _Var_DtEjra.Substring(0, 4) < 1388 Then
            Return 56
        ElseIf _Var_DtEjra.Substring(0, 4) < 1398 Then
            Return 810
        ElseIf _Var_DtEjra.Substring(0, 4) = 1398 And _Var_DtEjra.Substring(5, 2) < 12 Or _Var_DtEjra.Substring(0, 4) < 1398 Then
            Return 810
        ElseIf _Var_DtEjra.Substring(0, 4) = 1401 And _Var_DtEjra.Substring(5, 2) < 7 Or _Var_DtEjra.Substring(0, 4) < 1401 Then
            Return 810 * (1 + (50 / 100))
        ElseIf _Var_DtEjra.Substring(0, 4) = 1401 And _Var_DtEjra.Substring(5, 2) >= 7 Then
            Return 1215 * (1 + (50 / 100))
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1402 Then
            Return 2280
        ElseIf _Var_DtEjra.Substring(0, 4) = 1403 Then
            If _Var_Olad < 3 Then
                Return 2900
            Else
                Return 3770
            End If
        Else
            ' Leads after 1403 give 3625 unless _Var_Olad is at least 3 and the shared
            ' _Add_30_Darsad_Aele_Olad_1404 flag is True, which gives 4713.
            If _Var_Olad < 3 Or _Add_30_Darsad_Aele_Olad_1404 = False Then
                Return 3625
            ElseIf _Add_30_Darsad_Aele_Olad_1404 = True Then
                Return 4713
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Returns a single per-child figure, using the same breakpoints as Calc_Emtiaz_Aelemandi and
    ''' needing the same seven characters once past 1397. From 1403 the figure also depends on
    ''' _Var_Olad: three or more children select the higher value (2314 in 1403, 3857 in 1404 with
    ''' the flag set). Calc_Emtiaz_Olad_Sum, by contrast, applies the lower value to the first two
    ''' children.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Olad(_Var_DtEjra As String, _Var_Olad As Integer) As Double
        If _Var_DtEjra.Substring(0, 4) < 1370 Then
            Return 0
        ElseIf _Var_DtEjra.Substring(0, 4) < 1388 Then
            Return 280
        ElseIf _Var_DtEjra.Substring(0, 4) < 1398 Then
            Return 210
        ElseIf _Var_DtEjra.Substring(0, 4) = 1398 And _Var_DtEjra.Substring(5, 2) < 12 Or _Var_DtEjra.Substring(0, 4) < 1398 Then
            Return 210
        ElseIf _Var_DtEjra.Substring(0, 4) = 1401 And _Var_DtEjra.Substring(5, 2) < 7 Or _Var_DtEjra.Substring(0, 4) < 1401 Then
            ' Reached by 1398 with field 12 through 1401 with field under 7; it returns 210 × 1.5
            ' = 315.
            Return 210 * (1 + (50 / 100))
        ElseIf _Var_DtEjra.Substring(0, 4) = 1401 And _Var_DtEjra.Substring(5, 2) >= 7 Then
            ' 1401 with field 7 or more gives 630. The next test then catches only 1402, which
            ' gives 1050.
            Return 630
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1402 Then
            Return 1050
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1403 Then
            If _Var_Olad < 3 Then
                Return 1780
            Else
                Return 2314
            End If
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1404 Then
            If _Var_Olad < 3 Or _Add_30_Darsad_Aele_Olad_1404 = False Then
                Return 2967
            ElseIf _Add_30_Darsad_Aele_Olad_1404 = True Then
                Return 3857
            End If
        End If
        ' Leads after 1404 match no branch and fall through to 0. Calc_Emtiaz_Aelemandi differs
        ' here: its final Else covers every later lead.
        Return 0
    End Function
    ''' <summary>
    ''' Returns the total for _Var_Olad children as per-child rate × count. It shares
    ''' Calc_Emtiaz_Olad's breakpoints, plus an extra one at 1393 that lifts a cap. Zero children
    ''' gives 0 in every multiplying branch.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_Olad_Sum(_Var_DtEjra As String, _Var_Olad As Integer) As Double
        If _Var_DtEjra.Substring(0, 4) < 1370 Then
            Return 0
        ElseIf _Var_DtEjra.Substring(0, 4) < 1388 Then
            ' Before 1393 at most three children count, because IIf caps the multiplier: five
            ' children at a lead of 1390 give 210 × 3 = 630. IIf returns Object, so the product is
            ' late-bound, and both of its value arguments are evaluated.
            Return 280 * IIf(_Var_Olad > 3, 3, _Var_Olad)
        ElseIf _Var_DtEjra.Substring(0, 4) < 1393 Then
            Return 210 * IIf(_Var_Olad > 3, 3, _Var_Olad)
        ElseIf _Var_DtEjra.Substring(0, 4) < 1398 Then
            ' From 1393 the cap is gone, so five children at a lead of 1395 give 210 × 5 = 1050.
            Return 210 * _Var_Olad
        ElseIf _Var_DtEjra.Substring(0, 4) = 1398 And _Var_DtEjra.Substring(5, 2) < 12 Or _Var_DtEjra.Substring(0, 4) < 1398 Then
            Return 210 * _Var_Olad
        ElseIf _Var_DtEjra.Substring(0, 4) = 1401 And _Var_DtEjra.Substring(5, 2) < 7 Or _Var_DtEjra.Substring(0, 4) < 1401 Then
            ' 315 matches the 210 × 1.5 used by Calc_Emtiaz_Olad for the same range. Three
            ' children give 945.
            Return 315 * _Var_Olad
        ElseIf _Var_DtEjra.Substring(0, 4) = 1401 And _Var_DtEjra.Substring(5, 2) >= 7 Then
            Return 630 * _Var_Olad
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1402 Then
            Return 1050 * _Var_Olad
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1403 Then
            ' In 1403, one or two children count at 1780 each.
            If _Var_Olad < 3 Then
                Return 1780 * _Var_Olad
            Else
                ' The first two children give 3560, and each further child adds 2314. Four
                ' children give 3560 + 2 × 2314 = 8188.
                Return 3560 + (2314 * (_Var_Olad - 2))
            End If
        ElseIf _Var_DtEjra.Substring(0, 4) <= 1404 Then
            If _Var_Olad < 3 Then
                Return 2967 * _Var_Olad
            Else
                ' The first two children count at 2967 each (5934) and the rest at 3857 when
                ' _Add_30_Darsad_Aele_Olad_1404 is set, else at 2967. Four children with the flag
                ' give 5934 + 2 × 3857 = 13648. Years after 1404 fall through to 0.
                Return 5934 + (If(_Add_30_Darsad_Aele_Olad_1404, 3857, 2967) * (_Var_Olad - 2))
            End If
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Returns a fixed amount per post: 240 for _Amozegar and _Dabir, 360 for _DabirTarbiatBadani,
    ''' and 120 for any other _Post value. _Var_Sal does not enter the result.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_FogholadeSakhtikar(_Var_Sal As Integer, _Var_Post As _Post) As Long

        Select Case _Var_Post
            Case _Post._Amozegar, _Post._Dabir
                Return 240
            Case _Post._DabirTarbiatBadani
                Return 360
            Case Else
                Return 120
        End Select
    End Function

End Class
