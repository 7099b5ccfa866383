' Maps enum codes to Persian display labels, with one Shared function per enum, each a Select Case
' over that enum's members. Every function except GetString_Rasteh returns Nothing for a value its
' Select does not name. Every function except GetString_Maghta and GetString_Rashteh_Shoghli
' passes the matched label through _FixFarsi_Hokm before returning it. The functions share no
' state and can be called in any order. Paired enums such as _Type_Savabegh_Two and
' _Type_Savabegh_Two_Calrorio are separate types with different member lists, so the caller must
' use the function that matches the enum it holds.
Partial Public Class ClsGlobal

    ''' <summary>
    ''' Returns the literal label directly, without _FixFarsi_Hokm, so the text reaches the caller
    ''' exactly as written here. The honarestan, TarBiatMoal and Pishdaneshgahi labels spell Kaf
    ''' with the Arabic letter (ك). A comparison against text typed with the Persian Kaf (ک) will
    ''' therefore not match these labels.
    ''' </summary>
    Public Shared Function GetString_Maghta(ByVal _Var_Maghta As _Maghta) As String


        Select Case _Var_Maghta
            Case _Maghta.edari
                Return "اداری"
            Case _Maghta.ebtedaii
                Return "ابتدایی"
            Case _Maghta.rahnamii
                Return "راهنمایی"
            Case _Maghta.motevasete
                Return "متوسطه"
            Case _Maghta.honarestan
                Return "هنرستان ، كاردانش ، فنی و حرفه ای"

            Case _Maghta.TarBiatMoal
                Return "پیش دانشگاهی و مراكز تربیت معلم"

            Case _Maghta.Sayer
                Return "سایر"
            Case _Maghta.ebtedaiEstesnaii
                Return "ایتدایی استثنایی"
            Case _Maghta.rahnamiiEstesnaii
                Return "راهنمایی استثنایی"
            Case _Maghta.motevaseteEstesnaii
                Return "متوسطه استثنایی"
            Case _Maghta.Pishdaneshgahi
                Return "مراكز پیش دانشگاهی"
            ' Any value with no named case, such as an integer cast to _Maghta, yields Nothing
            ' rather than an empty string.
            Case Else
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' Has no Case Else. An unlisted code leaves the Select without returning and reaches the
    ''' Return Nothing after End Select, so callers see the same Nothing result as in the functions
    ''' that use Case Else. Like GetString_Maghta, it returns the literal without calling
    ''' _FixFarsi_Hokm.
    ''' </summary>
    Public Shared Function GetString_Rashteh_Shoghli(ByVal _Var_ReshtehShoghli As _ReshtehShoghli) As String
        Select Case _Var_ReshtehShoghli
            Case _ReshtehShoghli.Amozegari
                Return "آموزگاری"
            Case _ReshtehShoghli.Dabiri
                Return "دبیری"
            Case _ReshtehShoghli.HonarAmozi
                Return "هنرآموزی"


            Case _ReshtehShoghli.MorabiOmorTarbiatiEbtedaii
                Return "مربی امورتربیتی مقطع ابتدایی"

            Case _ReshtehShoghli.MorabiOmorTarbiatiRahnamaiiVaMotevaseteh
                Return "مربی امورتربیتی مقطع راهنمائی ومتوسطه"
            Case _ReshtehShoghli.MorabiOmorTarbiati
                Return "مربی امورتربیتی"

            Case _ReshtehShoghli.MoprabiOmorAmozeshi
                Return "مدیرامورآموزشی"
            ' The Ketabdar label is written with the Arabic Kaf (ك), not the Persian Kaf (ک).
            Case _ReshtehShoghli.Ketabdar
                Return "كتابدار"
            Case _ReshtehShoghli.Hesabdar
                Return "حسابدار"
            Case _ReshtehShoghli.khedmatgozar
                Return "خدمتگزار"
            Case _ReshtehShoghli.baigan
                Return "بایگان"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Starts from String.Empty and has no Case Else. An unlisted value therefore reaches
    ''' _FixFarsi_Hokm as an empty string instead of producing Nothing. This is the only function
    ''' here that passes something to _FixFarsi_Hokm when no case matches.
    ''' </summary>
    Public Shared Function GetString_Rasteh(ByVal _Var_Rasteh As _Rasteh) As String

        Dim Str As String = String.Empty
        Select Case _Var_Rasteh
            Case _Rasteh.Farhangi
                Str = "آموزشی وفرهنگی"
            ' This label mixes the two Yeh forms: the first word ends in the Persian Yeh (ی) and
            ' the second in the Arabic Yeh (ي). An exact-text lookup must use the same characters.
            Case _Rasteh.edari
                Str = "اداری ومالي"
            Case _Rasteh.omoerEgtemei
                Str = "اموراجتماعی"
            Case _Rasteh.bedashtiDarmani
                Str = "بهداشتی ودرمانی"
            Case _Rasteh.Khadamat
                Str = "خدمات"
            Case _Rasteh.KeshavarziOMohitZist
                Str = "کشاورزی ومحیط زیست"
            Case _Rasteh.FaniMohandesi
                Str = "فنی ومهندسی"
            Case _Rasteh.fanavariEtelat
                Str = "فنآوری اطلاعات"
            Case _Rasteh.Honarmandan
                Str = "هنرمندان"
            Case _Rasteh.Sayer
                Str = "سایر"
        End Select
        ' Unlike the Savabegh functions, the label is not trimmed before this call.
        Return _FixFarsi_Hokm(Str)
    End Function

#Region "Type Savabegh"

    ''' <summary>
    ''' Covers the longest of the Savabegh lists. Every label here uses the Persian Yeh. Several
    ''' codes share wording with other lists without sharing characters, so labels from different
    ''' functions should not be compared as equal strings.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_One(ByVal _Var_Type_Savabegh_One As _Type_Savabegh_One) As String
        Dim str As String = String.Empty

        Select Case _Var_Type_Savabegh_One
            Case _Type_Savabegh_One._rasmi
                str = "رسمی"
            ' Each _ghir_Rasmi_* label begins with this plain label and adds a parenthesised
            ' qualifier. A prefix or Contains match on this text therefore also hits all of those
            ' variants.
            Case _Type_Savabegh_One._ghir_Rasmi
                str = "غیر رسمی"
            Case _Type_Savabegh_One._ghir_Rasmi_HagholTadris
                str = "غیر رسمی(حق التدریس)"
            Case _Type_Savabegh_One._ghir_Rasmi_Nezat
                str = "غیر رسمی(نهضت سواد آموزی)"
            Case _Type_Savabegh_One._ghir_Rasmi_Nazam
                str = "غیر رسمی(خدمت وظیفه)"
            ' This variant has a space before the opening parenthesis, while the other
            ' _ghir_Rasmi_* variants attach the parenthesis directly.
            Case _Type_Savabegh_One._ghir_Rasmi_jebhe
                str = "غیر رسمی (خدمت در جبهه)"
            Case _Type_Savabegh_One._ghir_Rasmi_Tahsil
                str = "غیر رسمی(تحصیل)"
            Case _Type_Savabegh_One._ghir_Rasmi_RozMozd
                str = "غیر رسمی(روزمزد)"
            Case _Type_Savabegh_One._ghir_Rasmi_Gharardadi
                str = "غیر رسمی(قراردادی)"
            Case _Type_Savabegh_One._ghir_Rasmi_KharidKhedmat
                str = "غیر رسمی(خریدخدمت)"
            Case _Type_Savabegh_One._ghir_Rasmi_Esarat
                str = "غیر رسمی(اسارت)"
            Case _Type_Savabegh_One._GhirDolati
                str = "غیر دولتی"
            ' The three _Erfaghi_* variants below follow the same prefix-plus-parentheses pattern
            ' as the _ghir_Rasmi_* group. _Erfaghi_Esarat has no spaces inside its parentheses,
            ' while the other _Erfaghi_* variants have spaces.
            Case _Type_Savabegh_One._Erfaghi
                str = "ارفاقی"
            Case _Type_Savabegh_One._Erfaghi_Estesnai
                str = "ارفاقی ( استثنائی )"
            Case _Type_Savabegh_One._Erfaghi_Janbaz
                str = "ارفاقی ( جانبازان )"
            Case _Type_Savabegh_One._Peimani
                str = "پیمانی"
            Case _Type_Savabegh_One._Erfaghi_Farzand_Shahid
                str = "ارفاقی ( فرزند شهید )"
            Case _Type_Savabegh_One._Erfaghi_Esarat
                str = "ارفاقی(اسارت)"

            Case Else
                Return Nothing
        End Select
        ' Trim runs on the chosen label before _FixFarsi_Hokm. The Case Else path has already
        ' returned Nothing, so neither call ever sees a null string.
        Return _FixFarsi_Hokm(str.Trim())
    End Function

    ''' <summary>
    ''' _Type_Savabegh_One_Calrorio is a separate enum with a shorter list than _Type_Savabegh_One. A
    ''' member added to one gets no label from the other function.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_One_Calrorio(ByVal _Var_Type_Savabegh_One_Calrorio As _Type_Savabegh_One_Calrorio) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_One_Calrorio
            Case _Type_Savabegh_One_Calrorio._Rasmi
                ' These Calrorio labels are spelled with Arabic Yeh (ي), while the non-Calrorio functions
                ' use Persian Yeh (ی). For example, "رسمي" here and "رسمی" above look alike but
                ' are different strings. _Peimani below uses Persian Yeh even in this function.
                Str = "رسمي"
            Case _Type_Savabegh_One_Calrorio._GhirRasmi
                Str = "غيررسمي"
            Case _Type_Savabegh_One_Calrorio._GhirDolati
                Str = "غيردولتي"
            ' This code has no counterpart in _Type_Savabegh_One. The nearest label there is
            ' _ghir_Rasmi_jebhe, which has different wording and is grouped under the
            ' unofficial-service prefix.
            Case _Type_Savabegh_One_Calrorio._KhedmatDavtalabaneDarJebhe
                Str = "خدمت داوطلبانه در جبهه"
            ' This label ends in the Persian Yeh and is character-for-character identical to the
            ' _Peimani label in GetString_Type_Savabegh_One.
            Case _Type_Savabegh_One_Calrorio._Peimani
                Str = "پیمانی"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

    ''' <summary>
    ''' Part-time service is split into two codes here, up to three years and over three years. The
    ''' Calrorio variant below has a single _NimeVaght code, so the two lists cannot be mapped
    ''' one-to-one.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_Two(ByVal _Var_Type_Savabegh_Two As _Type_Savabegh_Two) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_Two
            Case _Type_Savabegh_Two._AmadeBeKhedmat
                Str = "آماده به خدمت"
            Case _Type_Savabegh_Two._GheibatMovajah
                Str = "غیبت موجه"
            Case _Type_Savabegh_Two._MamoriatBeSayerDastgahhaeiGhirMashmol
                Str = "ماموریت به دستگاه های غیر مشمول"
            Case _Type_Savabegh_Two._NimeVaghtLess
                Str = "خدمت نیمه وقت بانوان تا سه سال"
            Case _Type_Savabegh_Two._NimeVaghtHigh
                Str = "خدمت نیمه وقت بانوان بیش از سه سال"
            Case _Type_Savabegh_Two._SayerKhedmatha
                Str = "سایر خدمت ها"
            ' The three-quarter-time codes split at three years in the same way as the part-time
            ' codes. _Type_Savabegh_Two_Calrorio has no member for either of them, so these two
            ' labels have no counterpart there.
            Case _Type_Savabegh_Two._ThreeFourVaghtLess
                Str = "خدمت سه چهارم وقت تا سه سال"
            Case _Type_Savabegh_Two._ThreeFourVaghtHigh
                Str = "خدمت سه چهارم وقت بیش از سه سال"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

    ''' <summary>
    ''' Same pattern as GetString_Type_Savabegh_Two, but over _Type_Savabegh_Two_Calrorio. Unlisted
    ''' codes return Nothing.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_Two_calrorio(ByVal _Var_Type_Savabegh_Two_calrorio As _Type_Savabegh_Two_Calrorio) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_Two_calrorio
            Case _Type_Savabegh_Two_Calrorio._AmadeBeKhedmat
                Str = "آماده به خدمت"
            Case _Type_Savabegh_Two_Calrorio._GheibatMovajah
                Str = "غیبت موجه"
            Case _Type_Savabegh_Two_Calrorio._MamoriatBeSayerDastgahhaeiGhirMashmol
                Str = "ماموریت به دستگاه های غیر مشمول"
            ' This single label is shorter than both part-time labels in
            ' GetString_Type_Savabegh_Two and has no three-year qualifier. Text from the two
            ' functions cannot be matched against each other for part-time service.
            Case _Type_Savabegh_Two_Calrorio._NimeVaght
                Str = "نیمه وقت"
            ' The remaining four labels are identical to those for the same-named codes in
            ' GetString_Type_Savabegh_Two.
            Case _Type_Savabegh_Two_Calrorio._SayerKhedmatha
                Str = "سایر خدمت ها"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

    ''' <summary>
    ''' _MorakhasiBedonHoghogh_BaVarizKosor and _ToleMaddatTahsil exist only in this list. The Calrorio
    ''' version below has no label for them.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_Three(ByVal _Var_Type_Savabegh_Three As _Type_Savabegh_Three) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_Three
            Case _Type_Savabegh_Three._EnfesalKhedmat
                Str = "انفصال خدمت"
            Case _Type_Savabegh_Three._Gheibat
                Str = "غیبت"
            Case _Type_Savabegh_Three._MorakhasiBedonHoghogh
                Str = "مرخصی بدون حقوق"
            ' This label starts with the full _MorakhasiBedonHoghogh label and adds a
            ' parenthesised qualifier. A prefix match on the plain unpaid-leave text therefore
            ' hits both codes.
            Case _Type_Savabegh_Three._MorakhasiBedonHoghogh_BaVarizKosor
                Str = "مرخصی بدون حقوق(خویش فرمایی)"
            Case _Type_Savabegh_Three._ToleMaddatTahsil
                Str = "طول مدت تحصیل بیش از مقدار مجاز"
            Case _Type_Savabegh_Three._SayerKhedmatha
                Str = "سایر خدمت ها"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

    ''' <summary>
    ''' Returns the same four literals, in the same Persian Yeh spelling, as the same-named codes in
    ''' GetString_Type_Savabegh_Three. For those codes, the two functions give equal strings.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_Three_calrorio(ByVal _Var_Type_Savabegh_Three_calrorio As _Type_Savabegh_Three_Calrorio) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_Three_calrorio
            Case _Type_Savabegh_Three_Calrorio._EnfesalKhedmat
                Str = "انفصال خدمت"
            Case _Type_Savabegh_Three_Calrorio._Gheibat
                Str = "غیبت"
            Case _Type_Savabegh_Three_Calrorio._MorakhasiBedonHoghogh
                Str = "مرخصی بدون حقوق"
            Case _Type_Savabegh_Three_Calrorio._SayerKhedmatha
                Str = "سایر خدمت ها"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

    ''' <summary>
    ''' Covers the same four codes as GetString_Type_Savabegh_Four_Calrorio, with identical label text,
    ''' but over a different enum type.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_Four(ByVal _Var_Type_Savabegh_Four As _Type_Savabegh_Four) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_Four
            Case _Type_Savabegh_Four._Rasmi
                Str = "رسمي"
            Case _Type_Savabegh_Four._GhirRasmi
                Str = "غيررسمي"
            Case _Type_Savabegh_Four._GhirDolati
                Str = "غيردولتي"
            Case _Type_Savabegh_Four._Erfaghi
                ' This label ends in the Arabic Yeh (ي), while the _Erfaghi label in
                ' GetString_Type_Savabegh_One ends in the Persian Yeh. The two look alike but do
                ' not compare equal.
                Str = "ارفاقي"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

#End Region

#Region "Sayer_CALRORIO"

    ''' <summary>
    ''' The labels here use the Arabic Yeh (ي) throughout. Some labels join words with a zero-width
    ''' non-joiner where others use a plain space for the same word. For example,
    ''' _FogholadeKhasNazamHamahangOmorKharege and _FogholadeJazbManateghShahrdariha use the
    ''' non-joiner, while _FogholadeBahrevari and _FogholadeTadil use a space. A text search for one
    ''' spelling misses the other.
    ''' </summary>
    Public Shared Function GetString_Type_Sayer_Calrorio(ByVal _Var_Type_Sayer_Calrorio As _Type_Sayer_Calrorio) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Sayer_Calrorio
            Case _Type_Sayer_Calrorio._Isargari
                Str = "ايثارگري"
            Case _Type_Sayer_Calrorio._KhGang
                Str = "خدمت در مناطق جنگزده"
            Case _Type_Sayer_Calrorio._IsargariMade51
                Str = "ايثارگري ماده 51"
            Case _Type_Sayer_Calrorio._Kahesh140
                Str = "کسرافزايش مازادبر25ميليون ريال1400"
            Case _Type_Sayer_Calrorio._Tarmim
                Str = "ترميم حقوق 1401/7/1"
            Case _Type_Sayer_Calrorio._HaghAshaee
                Str = "حق اشعه"
            Case _Type_Sayer_Calrorio._TafavotHadeaghalHoghogh
                Str = "تفاوت حداقل حقوق"
            Case _Type_Sayer_Calrorio._TafavotHadaAghalDaryaftiSal
                Str = "تفاوت با حداقل دريافتي سال"
            Case _Type_Sayer_Calrorio._TafavotTatbighMaghamat
                Str = "تفاوت تطبيق مقامات سابق"
            Case _Type_Sayer_Calrorio._SanavatErfaghiEstesnaii
                Str = "سنوات ارفاقي استثنايي"
            ' This label also contains a zero-width non-joiner inside its first word.
            Case _Type_Sayer_Calrorio._MabeOtafavot20DarsadEstesnaii
                Str = "مابه‌التفاوت ناشي از اعمال ضريب 1/2 استثنايي"
            Case _Type_Sayer_Calrorio._TafavotHadeaghalAfazayesh88
                Str = "تفاوت حداقل افزايش 88"
            Case _Type_Sayer_Calrorio._JozeYekBand11
                Str = "جزء ب بند 11"
            Case _Type_Sayer_Calrorio._FogholadeBahrevari
                Str = "فوق العاده بهره وري"
            Case _Type_Sayer_Calrorio._FogholadeTadil
                Str = "فوق العاده تعديل"
            Case _Type_Sayer_Calrorio._FogholadeTalashShardaran
                Str = "فوق العاده تلاش شهرداران"
            Case _Type_Sayer_Calrorio._FogholadeKeshik
                Str = "فوق العاده کشيک"
            Case _Type_Sayer_Calrorio._MazayayeMandegarSarparasti
                Str = "مزاياي ماندگار سرپرستي"
            Case _Type_Sayer_Calrorio._MozdPayeSarbazi
                Str = "مزد پايه سربازي"
            Case _Type_Sayer_Calrorio._MozdRotbe
                Str = "مزد رتبه"
            Case _Type_Sayer_Calrorio._MozdGorohTashvighiSanavatGhabl
                Str = "مزد گروه هاي تشويقي سنوات قبل"
            ' Kaf appears in both forms across this list. This label uses the Persian Kaf (ک),
            ' while _KaheshMablaghRialiTaSaghfHoghoghBazneshastegi uses the Arabic Kaf (ك).
            Case _Type_Sayer_Calrorio._NobatKari
                Str = "نوبت کاري"
            Case _Type_Sayer_Calrorio._Hamtarazi
                Str = "همترازي"
            Case _Type_Sayer_Calrorio._FogholadeShoghlMade28
                Str = "فوق العاده شغل ماده 28"
            Case _Type_Sayer_Calrorio._FogholadeKhasNazamHamahangOmorKharege
                Str = "فوق‌العاده خاص نظام هماهنگ امورخارجه"
            Case _Type_Sayer_Calrorio._FogholadeJazbManateghMahrom
                Str = "فوق العاده جذب مناطق محروم"
            Case _Type_Sayer_Calrorio._FogholadeJazbManateghShahrdariha
                Str = "فوق‌العاده خاص شهرداري‌ها"
            Case _Type_Sayer_Calrorio._KaheshMablaghRialiTaSaghfHoghoghBazneshastegi
                Str = "كاهش مبلغ ريالي تا سقف حقوق سال بازنشستگي"
            Case _Type_Sayer_Calrorio._AghlamRefahiAsl44
                Str = "اقلام رفاهي اصل 44"

            ' Returning Nothing here happens before Trim, so unlisted codes never reach
            ' _FixFarsi_Hokm.
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

#End Region

#Region "Estedad"

    Public Shared Function GetString_Estedad(ByVal _Var_Estedad As _Estedad) As String
        Dim Str As String = String.Empty
        Select Case _Var_Estedad
            ' _None maps to a real display label rather than Nothing, so even the no-value code
            ' produces text. Only values outside the three named members give Nothing.
            Case _Estedad._None
                Str = "بدون مقدار"
            Case _Estedad._Nokhbe
                Str = "نخبه"
            Case _Estedad._EstedadBartar
                Str = "استعداد برتر"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

#End Region

    ''' <summary>
    ''' Uses the same four literals as GetString_Type_Savabegh_Four, including the Arabic Yeh, but
    ''' works on a separate enum type. A text change in one list must be copied to the other for
    ''' their outputs to stay equal.
    ''' </summary>
    Public Shared Function GetString_Type_Savabegh_Four_Calrorio(ByVal _Var_Type_Savabegh_Four_Calrorio As _Type_Savabegh_Four_Calrorio) As String
        Dim Str As String = String.Empty
        Select Case _Var_Type_Savabegh_Four_Calrorio
            Case _Type_Savabegh_Four_Calrorio._Rasmi
                Str = "رسمي"
            Case _Type_Savabegh_Four_Calrorio._GhirRasmi
                Str = "غيررسمي"
            Case _Type_Savabegh_Four_Calrorio._GhirDolati
                Str = "غيردولتي"
            Case _Type_Savabegh_Four_Calrorio._Erfaghi
                Str = "ارفاقي"
            Case Else
                Return Nothing
        End Select
        Return _FixFarsi_Hokm(Str.Trim())
    End Function

    ''' <summary>
    ''' As in GetString_Estedad, the _None member has a label of its own instead of mapping to
    ''' Nothing. The label goes to _FixFarsi_Hokm without a Trim, unlike in the Savabegh functions.
    ''' </summary>
    Public Shared Function GetString_Rank(ByVal _Var_Rank As _Rank) As String
        Dim str As String = String.Empty
        Select Case _Var_Rank
            Case _Rank._None
                str = "فاقد رتبه معلم"
            Case _Rank._AmozeshYarMoallem
                str = "آموزشیار معلم"
            Case _Rank._DaneshyarMoallem
                str = "دانشیار معلم"
            Case _Rank._MorabbiMoallem
                str = "مربی معلم"
            Case _Rank._OstadMoallem
                str = "استاد معلم"
            Case _Rank._OstadyarMoallem
                str = "استادیار معلم"
            Case Else
                Return Nothing
        End Select

        Return _FixFarsi_Hokm(str)
    End Function
    ''' <summary>
    ''' Unlike GetString_Rank, this function has no _None case. Any value outside the five named
    ''' members returns Nothing. The label then goes to _FixFarsi_Hokm untrimmed.
    ''' </summary>
    Public Shared Function GetString_Rotbe(ByVal _Var_Rotbe As _Rotbe) As String
        Dim str As String = String.Empty

        Select Case _Var_Rotbe
            Case _Rotbe.Moghaddamati
                str = "مقدماتی"
            Case _Rotbe.Paye
                str = "پایه"
            Case _Rotbe.Arshad
                str = "ارشد"
            Case _Rotbe.Khobreh
                str = "خبره"
            Case _Rotbe.Aali
                str = "عالی"
            Case Else
                Return Nothing
        End Select

        Return _FixFarsi_Hokm(str)
    End Function



End Class
