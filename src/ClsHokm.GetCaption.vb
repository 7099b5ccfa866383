' A shared lookup that turns a key string, such as a field name of this DataTable subclass, into a
' Persian display caption. It has no instance state: the key is trimmed and then matched against
' the class's name members in one Select Case. Most captions are literals, but some are built at
' call time from ClsGlobal.GetString_CodePardakht, so their text follows that function. Many keys
' come in pairs, where the _Hokm member's caption is the base caption with " حکم" appended. A key
' with no match yields Nothing, so callers must handle a missing caption.
Partial Public Class ClsHokm
    Inherits DataTable
    ''' <summary>
    ''' Shared, so callers need no table instance. The result is the first matching case's caption,
    ''' or Nothing when no case matches.
    ''' </summary>
    Public Shared Function _GetCaption(ByVal _Var_Str As String) As String
        ' Trimming makes "  x " match the same case as "x". A Nothing argument makes Trim throw a
        ' NullReferenceException before any matching happens.
        _Var_Str = _Var_Str.Trim
        ' Cases are tested from top to bottom and the first equal value wins. If two name members
        ' ever held the same string, the lower case could never be reached. Whether case
        ' differences matter depends on the project's Option Compare setting.
        Select Case _Var_Str
            Case _Barjestegi : Return "برجستگی"
            ' This "serial" caption is shared by _Id_TbPrs, _ID_TbH580, _ID_TbUser, _Id_TbHokm and
            ' _ID_TbHokm_Transfer. A caption therefore cannot be mapped back to a unique key.
            Case _Id_TbPrs : Return "سریال"
            Case _DtEnd : Return "تاریخ پایان"
            Case _DtStart : Return "تاریخ شروع"
            Case _FogholadeSakhtiKar : Return "فوق العاده سختی کار"
            Case _FogholadeShoghl : Return "فوق العاده شغل"
            Case _FogholadeIsargari : Return "فوق العاده ایثارگری"
            Case _KhGang : Return "خدمت در مناطق جنگ زده"
            Case _FogholadeModiriat : Return "فوق العاده مدیریت"
            Case _MSum : Return "مجموع"
            Case _Per : Return "مدت"
            Case _Post : Return "پست"
            Case _ID_TbPost : Return "سریال پست"
            Case _Rotbe : Return "رتبه"
            Case _PerfectTalent : Return "استعداد"
            Case _Sal : Return "سال"
            Case _FogholadeIsargari51 : Return "فوق العاده ایثارگری ماده 51"
            Case _MabeoTefavoteT2BandZM87Isaragran : Return "مابه التفاوت ت.2.ب.ذ.م.87 ایثارگران"
            Case _Shaghel : Return "حق شاغل"
            Case _Shoghl : Return "حق شغل"
            Case _Raste : Return "رسته شغلی"
            Case _Tabaghe : Return "طبقه شغلی"
            ' This literal is separate from the _Tadil_Hokm caption further down, which is built
            ' from GetString_CodePardakht(CodePardakht.Tadil). Editing one text does not change
            ' the other, so the pair can drift apart.
            Case _Tadil : Return "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
            Case _TafavotTatbigh : Return "تفاوت تطبیق"
            Case _Type : Return "نوع حکم"
            Case _Vige : Return "فوق العاده ویژه"
            Case _TypeEstekhdam_Hokm : Return "نوع استخدام"
            Case _TypeIsar_Hokm : Return "نوع ایثارگری"
            Case _ID_TbH580 : Return "سریال"
            Case _RotbeHerfei : Return "رتبه حرفه ای"
            Case _ID_TbUser : Return "سریال"
            Case _Id_TbHokm : Return "سریال"
            Case _ID_TbHokm_Transfer : Return "سریال"
            Case _Score : Return "ضریب"
            ' Like _Tadil, this literal stands alone. _TafavotBandYe98_Hokm and the "largest"
            ' captions below take their text from
            ' GetString_CodePardakht(CodePardakht.TafavotBandYe98) instead.
            Case _TafavotBandYe98 : Return "تفاوت بند ی تبصره 12 ق ب سال 98"
            Case _Aelemandi : Return "کمک هزینه عائله مندی"
            Case _BadiAbohava : Return "بدی آب و هوا"
            Case _Olad : Return "کمک هزینه اولاد"
            Case _ToseaYafteh : Return "فوق العاده مناطق کمتر توسعه یافته"
            Case _GradeRotbe : Return "رتبه"
            Case _ChildNo : Return "تعداد فرزندان"
            ' Captions from here on follow no fixed pattern, so a new key needs its own case line.
            ' Without one it falls through to Nothing.
            Case _Show_None_Calc : Return "نوع محاسبه حکم"
            Case _Course : Return "دوره تحصیلی"
            Case _Score_Tadil_Hokm : Return "امتیاز تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
            Case _Fi_Tadil_Calc : Return "مقدار محاسبه شده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
            Case _FogholAdeNeshanhaiDolai : Return "فوق العاده نشان دولتی"
            Case _HadeaghlDaryafti : Return "حداقل دریافتی"
            Case _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 : Return "کاهش ناشی از اجرای تبصره "
            Case _Score_TafavotBandYe98_Hokm : Return "امتیاز تفاوت بند ی تبصره 12 ق ب سال 98"
            Case _TafavotTatbighSal90 : Return "تفاوت تطبیق سال 90"
            Case _TafavotTatbighKalanshahr : Return "تفاوت تطبیق کلانشهرها"
            Case _Tabaghe_Hokm : Return "طبقه شغلی حکم"
            Case _Rotbe_Hokm : Return "رتبه شغلی حکم"
            Case _PerfectTalent_Hokm : Return "استعداد حکم"
            Case _Shoghl_Hokm : Return "حق شغل حکم"
            Case _FogholadeModiriat_Hokm : Return "فوق العاده مدیریت حکم"
            Case _Shaghel_Hokm : Return "حق شاغل حکم"
            Case _TafavotTatbigh_Hokm : Return "تفاوت تطبیق حکم"
            Case _FogholadeIsargari_Hokm : Return "فوق العاده ایثارگری حکم"
            Case _KhGang_Hokm : Return "خدمت در مناطق جنگ زده حکم"
            Case _Barjestegi_Hokm : Return "فوق العاده برجستگی حکم"
            Case _FogholadeShoghl_Hokm : Return "فوق العاده شغل حکم"
            Case _FogholadeSakhtiKar_Hokm : Return "فوق العاده سختی کار حکم"
            Case _FogholadeIsargari51_Hokm : Return "فوق العاده ایثارگری ماده 51 حکم"
            Case _MabeoTefavoteT2BandZM87Isaragran_Hokm : Return "مابه التفاوت ت.2.ب.ذ.م.87 ایثارگران حکم"
            Case _Vige_Hokm : Return "فوق العاده ویژه حکم"
            Case _RotbeHerfei_Hokm : Return "رتبه حرفه ای حکم"
            Case _GradeRotbe_Hokm : Return "رتبه حکم"
            Case _HadeaghlDaryafti_Hokm : Return "حداقل دریافتی حکم"
            Case _FogholAdeNeshanhaiDolai_Hokm : Return "فوق العاده نشان دولتی حکم"
            Case _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm : Return "کاهش ناشی از اجرای تبصره  حکم"
            ' The returned text starts with a space, which differs from the other _Hokm captions
            ' that end with the word rather than lead with a space.
            Case _DarsadZarib : Return " ضریب حکم"
            Case _Course_Hokm : Return "دوره تحصیلی حکم"
            Case _Raste_Hokm : Return "رسته شغلی حکم"
            Case _Aelemandi_Hokm : Return "کمک هزینه عائله مندی حکم"
            Case _Olad_Hokm : Return "کمک هزینه اولاد حکم"
            Case _ToseaYafteh_Hokm : Return "فوق العاده کمتر توسعه یافته حکم"
            Case _BadiAbohava_Hokm : Return "بدی آب و هوا حکم"
            ' Each pair in this block reads the same CodePardakht member. The base key returns
            ' that text as is, and the _Hokm key appends a space and "حکم". If the code text is T,
            ' the captions are T and "T حکم".
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403) & " حکم"
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1403 : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403)
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402) & " حکم"
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1402 : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402)
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401) & " حکم"
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1401 : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401)
            ' Both keys of this pair read the same CodePardakht member, so changing what that
            ' member returns changes both captions together.
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.tatbigh_J_3_B_Alef_T_12_1400) & " حکم"
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1400 : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.tatbigh_J_3_B_Alef_T_12_1400)
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.tatbigh_J_1_B_Alef_T_12_1399) & " حکم"
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1399 : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.tatbigh_J_1_B_Alef_T_12_1399)
            ' Here the _Hokm case comes before its base key. Order only matters if the two members
            ' hold equal strings.
            Case _RotbeBandi_Hokm : Return "فوق العاده رتبه بندی حکم"
            Case _RotbeBandi : Return "فوق العاده رتبه بندی "
            Case _TafavotTatbighSal90_Hokm : Return "تفاوت تطبیق سال 90 حکم"
            Case _TafavotTatbighKalanshahr_Hokm : Return "تفاوت تطبیق کلانشهرها حکم"
            Case _FogholadeHemayatGhazai : Return "فوق العاده حمايت قضائي"
            Case _FogholadeHemayatGhazai_Hokm : Return "فوق العاده حمايت قضائي حکم"
            Case _Load_From_Personli : Return "دریافت شده از پرسنلی"
            Case _Post_Maghamat : Return "نوع پست مقامات"
            Case _TafavotTatbigh_Maghamat : Return "تفاوت تطبیق مقامات"
            Case _Post_Maghamat_Hokm : Return "نوع پست مقامات حکم"
            Case _TafavotTatbigh_Maghamat_Hokm : Return "تفاوت تطبیق مقامات حکم"
            Case _Score_Vige : Return "درصد فوق العاده ویژه 580"
            Case _Score_RotbeBandi : Return "درصد رتبه بندی 580"
            Case _Calculated_Parameter : Return "محاسبات انجام شده"
            Case _Current_Parameter : Return "تنظیمات جاری"
            Case _Rank : Return "رتبه بندی معلمان"
            Case _Rank_Hokm : Return "رتبه بندی معلمان حکم"
            Case _Tarmim : Return "ترمیم 1400"
            Case _Tarmim_Hokm : Return "ترمیم 1400 حکم"
            ' Built at call time, so the caption tracks whatever GetString_CodePardakht returns
            ' for Tadil plus " حکم". It does not follow the literal used for _Tadil.
            Case _Tadil_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil) & " حکم"
            Case _TafavotBandYe98_Hokm : Return ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98) & " حکم"
            ' The code text is wrapped by a prefix and a suffix. If GetString_CodePardakht returns
            ' T, the result is "بزرگ ترین T حکم".
            Case _Last_Tadil_Hokm : Return "بزرگ ترین " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil) & " حکم"
            Case _Last_TafavotBandYe98_Hokm : Return "بزرگ ترین " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98) & " حکم"
            ' Same wrapping as above, with a longer prefix. For code text T the caption is "بزرگ
            ' ترین امتیاز T حکم".
            Case _Max_Score_Tadil_Hokm : Return "بزرگ ترین امتیاز " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil) & " حکم"
            Case _Max_Score_TafavotBandYe98_Hokm : Return "بزرگ ترین امتیاز " & ClsGlobal.GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98) & " حکم"
            ' Each group of four keys here covers the base key, its score key, and their _Hokm
            ' forms. All four are literals, so renaming one caption means editing each line of the
            ' group.
            Case _FogholadeTakhassosi : Return "فوق العاده تخصصی"
            Case _Score_FogholadeTakhassosi : Return "امتیاز فوق العاده تخصصی"
            Case _FogholadeTakhassosi_Hokm : Return "فوق العاده تخصصی حکم"
            Case _Score_FogholadeTakhassosi_Hokm : Return "امتیاز فوق العاده تخصصی حکم"
            Case _FogholadeKhas : Return "فوق العاده خاص"
            Case _Score_FogholadeKhas : Return "امتیاز فوق العاده خاص"
            Case _FogholadeKhas_Hokm : Return "فوق العاده خاص حکم"
            Case _Score_FogholadeKhas_Hokm : Return "امتیاز فوق العاده خاص حکم"
            Case _FogholadeMashaghelKhadamati : Return "فوق العاده مشاغل اختصاصی"
            Case _Score_FogholadeMashaghelKhadamati : Return "امتیاز فوق العاده مشاغل اختصاصی"
            Case _FogholadeMashaghelKhadamati_Hokm : Return "فوق العاده مشاغل اختصاصی حکم"
            Case _Score_FogholadeMashaghelKhadamati_Hokm : Return "امتیاز فوق العاده مشاغل اختصاصی حکم"
            ' These two captions describe a year value rather than an amount. They are literals
            ' and are not linked to the CodePardakht text used for the _Hokm captions above.
            Case _Year_Last_Fi_Tadil : Return "سال آخرین تعدیل برقرار"
            Case _Year_Last_Fi_TafavotBandYe98 : Return "سال آخرین تفاوت بند ی برقرار"
            ' In this block the score and amount keys are told apart by the leading word of their
            ' captions. The non-_Hokm forms also carry "580" in their text.
            Case _Score_FogholadeModiriat_BandZ : Return "امتیاز فوق العاده مدیریت فرم 580 بند ذ"
            Case _FogholadeModiriat_BandZ : Return "مبلغ فوق العاده مدیریت فرم 580 بند ذ"
            Case _Score_FogholadeModiriat_BandZ_Hokm : Return "امتیاز فوق العاده مدیریت حکم بند ذ"
            Case _FogholadeModiriat_BandZ_Hokm : Return "مبلغ فوق العاده مدیریت حکم بند ذ"
            Case _Score_FogholadeShoghl_BandZ : Return "امتیاز فوق العاده شغل فرم 580 بند ذ"
            Case _FogholadeShoghl_BandZ : Return "مبلغ فوق العاده شغل فرم 580 بند ذ"
            Case _Score_FogholadeShoghl_BandZ_Hokm : Return "امتیاز فوق العاده شغل حکم بند ذ"
            Case _FogholadeShoghl_BandZ_Hokm : Return "مبلغ فوق العاده شغل حکم بند ذ"
            ' This is the last mapped key. Any input not matched by this point falls through to
            ' the return below.
            Case _BandZ : Return "بند ذ"
        End Select
        ' Reached for any trimmed key that no case matched, including an empty string unless some
        ' name member is empty. Returning Nothing lets callers tell "no caption" apart from a real
        ' caption.
        Return Nothing
    End Function
End Class
