' Converts enumeration values into Persian display text. It does this through independent shared
' functions, one per enumeration, and each function is a single Select Case that returns a literal
' string. The functions share no state and need no particular call order. Only the employment-type
' mapper has a Case Else. In every other function, a value outside the listed cases ends the
' function without a Return, so it gives back Nothing, the default for String.
Partial Public Class ClsGlobal

    ''' <summary>
    ''' Only None and khata are handled here: None gives the generic warning caption and khata gives
    ''' the error caption. Any other value returns Nothing.
    ''' </summary>
    Public Shared Function GetString_Alert(ByVal _Var_Alert As _Alert) As String

        Select Case _Var_Alert
            Case _Alert.None
                Return "هشدار"
            Case _Alert.khata
                Return "خطا"
        End Select
    End Function
    ''' <summary>
    ''' Covers three states: retired, employed and deceased. The deceased label is a two-word
    ''' phrase, unlike the single-word labels for the other two states.
    ''' </summary>
    Public Shared Function GetString_StateBaz(ByVal _Var_StateBaz As _stateBAz) As String
        Select Case _Var_StateBaz
            Case _stateBAz.Bazneshasteh
                Return "بازنشسته"
            Case _stateBAz.Shaghel
                Return "شاغل"
            Case _stateBAz.Fot
                Return "فوت شده"
        End Select
    End Function
    ''' <summary>
    ''' Maps ten relationship members. The disabled variants of child and descendant have their own
    ''' labels and are not folded into the plain child and descendant cases, so the output keeps the
    ''' two groups distinct.
    ''' </summary>
    Public Shared Function GetString_Nesbat(ByVal _Var_Nesbat As _Nesbat) As String
        Select Case _Var_Nesbat
            Case _Nesbat.brother
                Return "برادر"
            Case _Nesbat.Child
                Return "فرزند"
            Case _Nesbat.father
                Return "پدر"
            Case _Nesbat.Mother
                Return "مادر"
            Case _Nesbat.sister
                Return "خواهر"
            Case _Nesbat.wife
                Return "همسر"
            Case _Nesbat.navade
                Return "نواده"
            Case _Nesbat.ghaiem
                Return "قیم"
            Case _Nesbat.navade_Alil
                Return "نواده علیل"
            Case _Nesbat.Child_Alil
                Return "فرزند علیل"
        End Select
    End Function
    ''' <summary>
    ''' Returns only the short bank name without any prefix. For example, _Bank.Mellat yields the
    ''' single word ملت, and any unlisted bank yields Nothing.
    ''' </summary>
    Public Shared Function GetString_Bank(ByVal _Var_bank As _Bank) As String
        Select Case _Var_bank
            Case _Bank.keshavarzi
                Return "كشاورزی"
            Case _Bank.Meli
                Return "ملی"
            Case _Bank.Mellat
                Return "ملت"
            Case _Bank.parsian
                Return "پارسیان"
            Case _Bank.pasargad
                Return "پاسارگاد"
            Case _Bank.Saderat
                Return "صادرات"
            Case _Bank.sepah
                Return "سپه"
            Case _Bank.shahr
                Return "شهر"
        End Select
    End Function

    ''' <summary>
    ''' _None returns an empty string rather than Nothing, so this field can be appended to other
    ''' text without a check. Two of the entries contain repeated kashida characters inside a word,
    ''' so their text is longer than the plain spelling.
    ''' </summary>
    Public Shared Function GetString_TypeGhanonoBazneshtehi(ByVal _Var_TypeGhanonoBazneshtehi As _TypeGhanonoBazneshtehi) As String
        Select Case _Var_TypeGhanonoBazneshtehi
            Case _TypeGhanonoBazneshtehi._None
                Return ""
            Case _TypeGhanonoBazneshtehi._EstekhdamKeshvari
                Return "مشمول مقررات استخدام كشـــــوري"
            Case _TypeGhanonoBazneshtehi._SherkatHaiDolati
                Return "مشمول مقررات شركتهاي دولتـــــي"
            Case _TypeGhanonoBazneshtehi._ShahrDariha
                Return "مشمول مقررات استخدامي شهرداريها"
            Case _TypeGhanonoBazneshtehi._Sayer
                Return "مشمول ساير مقررات استخدامي"
            Case _TypeGhanonoBazneshtehi._SandoughBazneshastegiJahadKeshavarzi
                ' ChrW(&H200C) is the zero-width non-joiner. It stops the letters on either side
                ' from joining, so the words stay visually apart without an ordinary space between
                ' them.
                Return "صندوق" & ChrW(&H200C) & "بازنشستگي" & ChrW(&H200C) & "جهاد" & ChrW(&H200C) & "کشاورزي"
            Case _TypeGhanonoBazneshtehi._GhirHeiatElmiDaneshgah
                Return "آيين" & ChrW(&H200C) & "نامه اعضاي غيرهيئت علمي دانشگاه" & ChrW(&H200C) & "ها"
        End Select
    End Function
    Public Shared Function GetString_TypeEstekhdam(ByVal _Var_TypeEstekhdam As _TypeEstekhdam) As String
        Dim str As String = String.Empty
        Select Case _Var_TypeEstekhdam
            Case _TypeEstekhdam._Rasmi
                Return "رسمي"
            Case _TypeEstekhdam._Azmayeshi
                Return "آزمايشي"
            Case _TypeEstekhdam._Peimani
                Return "پيماني"
            Case _TypeEstekhdam._KharidKhedmat
                Return "خرِيد خدمت"
            Case _TypeEstekhdam._Gharardadi
                Return "قراردادي"
            Case _TypeEstekhdam._RozMozd
                Return "روزمزد"
            Case _TypeEstekhdam._DaneshAmozMoalem
                Return "دانش آموزمعلم"
            Case _TypeEstekhdam._PersonelVazife
                Return "پرسنل وظيفه"
            Case _TypeEstekhdam._HaghOlTadris
                Return "حق التدريس"
            Case _TypeEstekhdam._HaghOlZahmebegir
                Return "حق الزحمه بگير"
            Case _TypeEstekhdam._KharidKhedmatMade8GhanonNahveTadil
                Return "خدمت ماده 8 قانون نحوه تعديل"
            Case _TypeEstekhdam._GharardadiPezeshkan
                Return "قراردادي پزشکان"
            Case _TypeEstekhdam._GharardadiRadif129018
                Return "قراردادي رديف 129018"
            Case _TypeEstekhdam._HeatAlmiRasmiGhatei
                Return "هيات علمي رسمي قطعي"
            Case _TypeEstekhdam._HeatAlmiRasmiPeimani
                Return "هيات علمي پيماني"
            Case _TypeEstekhdam._HeatAlmiRasmiNimeVaght
                Return "هيات علمي رسمي نيمه وقت"
            Case _TypeEstekhdam._HeatAlmiRasmiPeimaniNimeVaght
                Return "هيات علمي پيماني نيمه وقت"
            Case _TypeEstekhdam._GharardadiTatbighyafteh
                Return "قراردادي تطبيق يافته"
            Case _TypeEstekhdam._HeatAlmiRasmiAzmayeshi
                Return "هيات علمي رسمي آزمايشي"
            Case _TypeEstekhdam._HaghOlTadrisMovaghat
                Return "حق التدريس موقت"
            Case _TypeEstekhdam._MotaaehdKhedmatDabiri
                Return "متعهد خدمت دبيري"
            Case _TypeEstekhdam._MotaaehdKhedmatTarbiatMoalem
                Return "دانشجوتربيت معلم"
            Case _TypeEstekhdam._Amozishyar
                Return "آموزشيار"
            Case _TypeEstekhdam._Peimani_Band2
                ' The decree reference numbers are part of the literal label and are not built
                ' from any other value.
                Return "پيماني (بند2) ت ش 84515 / ت 34613"
            Case _TypeEstekhdam._Gharardadi_Band2
                Return "قراردادي (بند2) ت ش 84515/ ت 34613"
            Case _TypeEstekhdam._NiroieTarhi_Karvarz
                Return "نيروي طرحي ( کارورز)"
            Case _TypeEstekhdam._MashmolGhanonoKhedmatPezeshkanVaPiraPezeshkan
                Return "مشمول قانون خدمت پزشکان و پيراپزشکان"
            Case _TypeEstekhdam._Khas
                Return "خاص"
            Case _TypeEstekhdam._Gharardadi_Saati
                Return "قراردادي ساعتي"
            Case _TypeEstekhdam._Gharardadi_RozMozd
                Return "قراردادی روز مزد"
            Case _TypeEstekhdam._KharidKhedmatMade88_Adi
                ' The two article 88 entries differ only in their final qualifier after the dash,
                ' ordinary versus company-based.
                Return "خريد خدمت ماده 88 -عادي"
            Case _TypeEstekhdam._KharidKhedmatMade88_Sherkati
                Return "خريد خدمت ماده 88 - شرکتي"
            Case _TypeEstekhdam._Gharardadi_KarMovaghat_Kargari
                Return "قراردادي کار موقت -کارگري"

            ' Any other value yields String.Empty, so callers can use members such as Length on
            ' the result without first checking for Nothing.
            Case Else
                Return System.String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Local is labelled as the current computer and Network as the network. Any other value
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function GetString_TypeDataBase(ByVal _Var_TypeDataBase As _TypeDataBase) As String
        Select Case _Var_TypeDataBase
            Case _TypeDataBase.Local
                Return "كامپیوتر فعلی"
            Case _TypeDataBase.Network
                Return "شبكه"
        End Select
    End Function

    Public Shared Function GetString_User(ByVal _Var_User As _User) As String
        Select Case _Var_User
            Case _User.Admin
                Return "مدیر سیستم"
            ' Power has an empty case body, so it returns Nothing, just as an unlisted value
            ' would. Only Admin and KommitteTashvighat produce text.
            Case _User.Power

            Case _User.KommitteTashvighat
                Return "دبیرخانه كمیته تشویقات"
        End Select
    End Function
    ''' <summary>
    ''' Two categories only, educational and administrative. Other values return Nothing.
    ''' </summary>
    Public Shared Function GetString_Status_Zarib(ByVal _Var_Status_Zarib As _Status_Zarib) As String
        Select Case _Var_Status_Zarib
            Case _Status_Zarib.Amozeshi
                Return "آموزشی"
            Case _Status_Zarib.Edari
                Return "اداری"
        End Select
    End Function

    ''' <summary>
    ''' Each label describes a cap on issuing commendation letters. The Pish variants base the cap
    ''' on letters still pending or not approved. Mantaghe, PishMantaghe and JameaeAmari express it
    ''' as a percentage, while Prs and PishPrs apply per colleague.
    ''' </summary>
    Public Shared Function GetString_Condition(ByVal _Var_Condition As _Condition) As String
        Select Case _Var_Condition
            Case _Condition.Prs
                Return "سقف صدور تقدیرنامه برای هر همكار"
            Case _Condition.Mantaghe
                Return "سقف صدور تقدیرنامه برای هر منطقه بر اساس درصد"
            Case _Condition.PishPrs
                Return "سقف صدور تقدیرنامه بر اساس تعداد تقدیرنامه های در حال تایید و تایید نشده برای هر همكار"
            Case _Condition.PishMantaghe
                Return "سقف صدور تقدیرنامه بر اساس تعداد تقدیرنامه های در حال تایید و تایید نشده برای هر منطقه بر اساس درصد"
            Case _Condition.JameaeAmari
                Return "سقف صدور تقدیرنامه بر اساس جامعه آماری بر حسب درصد"
        End Select
    End Function

    ''' <summary>
    ''' None and Null map to different texts, no opinion versus opinion not declared. The two
    ''' therefore display differently even though both mean that no yes or no was given.
    ''' </summary>
    Public Shared Function GetString_Options(ByVal _Var_Options As _Options) As String
        Select Case _Var_Options
            Case _Options.None
                Return "بدون نظر"
            Case _Options.No
                Return "مخالف"
            Case _Options.Yes
                Return "موافق"
            Case _Options.Null
                Return "عدم اعلام نظر"
        End Select
    End Function

End Class
