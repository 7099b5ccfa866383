' Converts enumeration values into fixed Persian display labels, with one Shared function per
' enumeration, so callers need no instance and no state is shared between calls. Each function is
' a single Select Case over its argument that returns a fixed string for each member it names.
' Values that no Case names fall through to Case Else, which returns Nothing rather than an empty
' string, so callers must be ready for Nothing. GetString_StarField is the exception: it returns
' String.Empty for None and an asterisk for every other value, so its result is never Nothing.
Imports Janus.Windows.GridEX

Partial Public Class ClsGlobal

#Region "Type History"

    ''' <summary>
    ''' Maps each listed _TypeHokm_Bazneshastehi580 member to its label. It reads nothing but its
    ''' argument and changes nothing, so repeated calls with the same value always give the same
    ''' string.
    ''' </summary>
    Public Shared Function GetString_TypeHokm_Bazneshastehi580(ByVal _Var_TypeHokm_Bazneshastehi As _TypeHokm_Bazneshastehi580) As String
        ' Cases are tested top to bottom, and each one returns as soon as it matches. Order
        ' therefore matters only if two enum members share one underlying value; in that case the
        ' earlier Case wins for both.
        Select Case _Var_TypeHokm_Bazneshastehi
            ' The labels here mix two kaf characters: the first three use the Arabic form, and the
            ' labels from _PanjahDarsad_Variz_Full onward use the Persian form. Comparing or
            ' searching these strings as text therefore has to allow for both.
            Case _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_By_View_Fi : Return "بدون حقوق _ با واریز كسورات _ با نمایش مبلغ"
            Case _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi : Return "بدون حقوق _ با واریز كسورات _ بدون نمایش مبلغ"
            Case _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No : Return "بدون حقوق _ بدون واریز كسورات"
            ' The half-time and three-quarter-time members come in pairs, but the pairs are not
            ' adjacent in this list (for example _PanjahDarsad_Variz_Full here and
            ' _PanjahDarsad_Variz_No_Full further down). Find a label by member name, not by its
            ' position.
            Case _TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_Full : Return "نیمه وقت با پرداخت کسور تمام وقت"
            Case _TypeHokm_Bazneshastehi580._Shaghel : Return "عادی"
            Case _TypeHokm_Bazneshastehi580._Ghebat : Return "غیبت"
            Case _TypeHokm_Bazneshastehi580._Entesab_Mojadad_BaadAz_Ghebat : Return "انتصاب بعد از غیبت"
            Case _TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full : Return "نیمه وقت بدون پرداخت کسور تمام وقت"
            Case _TypeHokm_Bazneshastehi580._band_j_made_9_takalofat : Return "کسر حقوق و مزایا (بند ج ماده 9 تخلفات)"
            Case _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK : Return "سایر دستگاه ها(مشمول مدیریت خدمات کشوری)"
            Case _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_Sayer : Return "سایر دستگاه ها(مشمول سایر قوانین پرداخت)"
            Case _TypeHokm_Bazneshastehi580._Maghamat : Return "مقامات"
            Case _TypeHokm_Bazneshastehi580._AzKarOftadegi : Return "از کار افتادگی"
            Case _TypeHokm_Bazneshastehi580._AmadehBekhedmat : Return "آماده به خدمت"
            Case _TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full : Return "سه چهارم وقت بدون پرداخت کسور تمام وقت"
            Case _TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_Full : Return "سه چهارم وقت با پرداخت کسور تمام وقت"
            Case _TypeHokm_Bazneshastehi580._ModifyScoreHaghShoghl : Return "نیاز به اصلاح امتیاز حق شغل بدون ضابطه"
            ' Any value not named above reaches this branch, for example an integer converted to
            ' the enum that matches no member. VB's & treats the Nothing returned here as empty
            ' text, but calling a member such as .Length on the result throws a
            ' NullReferenceException, so callers should check for Nothing first.
            Case Else
                Return Nothing
        End Select
    End Function

#End Region

#Region "const Strings"

#Region "Consts"
    ''' <summary>
    ''' Gives a display title for each _TablesName member. For example, _TablesName.TbH580 returns a
    ''' short label containing the number 580. The function shares the Nothing-on-unknown rule of
    ''' the other mappings.
    ''' </summary>
    Public Shared Function GetString_TablesName(ByVal _Var_TablesName As _TablesName) As String
        Select Case _Var_TablesName
            Case _TablesName.DetailBedehiKosor
                Return "جزئیات بدهی كسور بازنشستگی"
            Case _TablesName.HeaderBedehiKosor
                Return "كلیات بدهی كسور بازنشستگی"
            Case _TablesName.HokmBaz
                Return "اطلاعات دو سال آخر خدمت"
            Case _TablesName.Prs
                Return "اطلاعات پرسنل"
            ' The four Tables members are listed by name in alphabetical order (Four, One, Three,
            ' Two), not in numeric order. This has no effect on results, because each Case
            ' compares against one exact member.
            Case _TablesName.TablesFour
                Return "واریز های صندوق بازنشستگی"
            Case _TablesName.TablesOne
                Return "اطلاعات سنوات رسمی و غیر رسمی"
            Case _TablesName.TablesThree
                Return "اطلاعات سنوات انفصال و بدون حقوق"
            Case _TablesName.TablesTwo
                Return "اطلاعات سنوات نیمه وقت بانوان و غیره"
            Case _TablesName.Vares
                Return "اطلاعات وراث"
            Case _TablesName.TbH580
                Return "فرم 580"
            ' Members added to _TablesName without a Case here return Nothing. VB does not require
            ' a Select Case to cover every member, so the compiler gives no warning.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Labels for _ManateghShTehran are not uniform in form. _EdarehKol and
    ''' _Tehran_Ostan_Baharestan2 return full office titles, while the other members return short
    ''' place names, so code that lays out or parses these labels should not assume one style.
    ''' </summary>
    Public Shared Function GetString_ManateghShTehran(ByVal _Var_ManateghShTehran As _ManateghShTehran) As String
        Select Case _Var_ManateghShTehran
            Case _ManateghShTehran._EdarehKol
                Return "اداره كل آموزش وپرورش شهرستانهای استان تهران"
            Case _ManateghShTehran._Tehran_Ostan_Fashafoie
                Return "فشافویه"
            Case _ManateghShTehran._Tehran_Ostan_Kahrizak
                Return "كهریزك"
            Case _ManateghShTehran._Tehran_Ostan_ShahreGhods
                Return "شهرقدس"
            ' The two Rey labels differ only by the digit after the dot. By contrast,
            ' _Tehran_Ostan_Baharestan1 appends its digit directly, and _Tehran_Ostan_Baharestan2
            ' uses a full title with a spaced digit, so no single numbering pattern holds across
            ' members.
            Case _ManateghShTehran._Tehran_Ostan_Rey1
                Return "شهرری.ناحیه 1"
            Case _ManateghShTehran._Tehran_Ostan_Rey2
                Return "شهرری.ناحیه 2"
            Case _ManateghShTehran._Tehran_Ostan_Shahriar
                Return "شهریار"
            Case _ManateghShTehran._Tehran_Ostan_Malard
                Return "ملارد"
            Case _ManateghShTehran._Tehran_Ostan_RobatKarim
                Return "رباط كریم"
            Case _ManateghShTehran._Tehran_Ostan_Varamin
                Return "ورامین"
            Case _ManateghShTehran._Tehran_Ostan_Gharchak
                Return "قرچك"
            Case _ManateghShTehran._Tehran_Ostan_JavadAbad
                Return "جوادآباد"
            Case _ManateghShTehran._Tehran_Ostan_Pakdasht
                Return "پاكدشت"
            Case _ManateghShTehran._Tehran_Ostan_Damavand
                Return "دماوند"
            Case _ManateghShTehran._Tehran_Ostan_RodeHen
                Return "رودهن"
            Case _ManateghShTehran._Tehran_Ostan_FirozKoh
                Return "فیروزكوه"
            Case _ManateghShTehran._Tehran_Ostan_Pishva
                Return "پیشوا"
            Case _ManateghShTehran._Tehran_Ostan_ChaharDange
                Return "چهاردانگه"
            Case _ManateghShTehran._Tehran_Ostan_EslamShahr
                Return "اسلام شهر"
            Case _ManateghShTehran._Tehran_Ostan_Baharestan1
                Return "بهارستان1"
            Case _ManateghShTehran._Tehran_Ostan_Baharestan2
                Return "اداره آموزش و پرورش بهارستان 2"
            ' Unknown district values return Nothing, the same contract as the other mappings in
            ' this class.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' This is the largest mapping, with one Case per named _GorohTadris member and each label
    ''' written out in full. A member added to _GorohTadris without a Case here compiles without
    ''' complaint and returns Nothing at run time.
    ''' </summary>
    Public Shared Function GetString_GorohTadris(ByVal _Var_GorohTadris As _GorohTadris) As String
        Select Case _Var_GorohTadris
            Case _GorohTadris._AmozeshEbtedaii
                Return "آموزش ابتدایی"
            Case _GorohTadris._AghaliatDini
                Return "دینی اقلیت"
            Case _GorohTadris._DiniOGhoran
                Return "دینی وقرآن"
            Case _GorohTadris._Arabi
                Return "عربی"
            Case _GorohTadris._AolomEjtemaii
                Return "علوم اجتماعی"
            Case _GorohTadris._Tarikh
                Return "تاریخ"
            Case _GorohTadris._Joghrafia
                Return "جغرافیا"
            Case _GorohTadris._AdabiatFarsi
                Return "ادبیات فارسی"
            ' The member name _ZabanKLhareji is matched exactly as declared in the enum. Renaming
            ' it in the enum requires the same change here, or the code no longer compiles.
            Case _GorohTadris._ZabanKLhareji
                Return "زبان خارجی"
            Case _GorohTadris._Riazi
                Return "ریاضی"
            Case _GorohTadris._Fizik
                Return "فیزیك"
            Case _GorohTadris._Shimi
                Return "شیمی"
            Case _GorohTadris._ZistShenasi
                Return "زیست شناسی"
            Case _GorohTadris._ZaminShenasi
                Return "زمین شناسی"
            Case _GorohTadris._TarbiatBadani
                Return "تربیت بدنی"
            Case _GorohTadris._AmadegiDefaai
                Return "آمادگی دفاعی"
            Case _GorohTadris._Eghtesad
                Return "اقتصاد"
            Case _GorohTadris._Amar
                Return "آمار"
            Case _GorohTadris._FalsafeOMantegh
                Return "فلسفه ومنطق"
            Case _GorohTadris._RavanShenasi
                Return "روانشناسی"
            Case _GorohTadris._AolomTajrobi
                Return "علوم تجربی"
            Case _GorohTadris._HerfeOFan
                Return "حرفه وفن"
            Case _GorohTadris._Honar
                Return "هنر"
            Case _GorohTadris._Komputer
                Return "كامپیوتر"
            Case _GorohTadris._MekanikOmomi
                Return "مكانیك عمومی"
            Case _GorohTadris._MohasebatFaniMekanik
                Return "محاسبات فنی مكانیك"
            Case _GorohTadris._NaghshekeshiORasmFani
                Return "نقشه كشی ورسم فنی"
            Case _GorohTadris._SakhtOTolid
                Return "ساخت و تولید"
            Case _GorohTadris._MetalozhiOrikhtegari
                Return "متالوژی (ریخته گری )"
            Case _GorohTadris._SanaieFelezi
                Return "صنایع فلزی"
            Case _GorohTadris._MekanikKhodro
                Return "مكانیك خودرو"
            Case _GorohTadris._tasisat
                Return "تاسیسات"
            Case _GorohTadris._Bargh
                Return "برق"
            Case _GorohTadris._ElectroTechnik
                Return "الكتروتكنیك"
            Case _GorohTadris._Electronik
                Return "الكترونیك"
            Case _GorohTadris._SanaieChob
                Return "صنایع چوب"
            Case _GorohTadris._Nasaji
                Return "نساجی"
            Case _GorohTadris._SanaieShimiaii
                Return "صنایع شیمیایی"
            Case _GorohTadris._Seramic
                Return "سرامیك"
            Case _GorohTadris._Sakhteman
                Return "ساختمان"
            Case _GorohTadris._NaghsheBardari
                Return "نقشه برداری"
            Case _GorohTadris._Maadan
                Return "معدن"
            Case _GorohTadris._Chap
                Return "چاپ"
            Case _GorohTadris._Siman
                Return "سیمان"
            Case _GorohTadris._AolomDariaii
                Return "علوم دریایی"
            Case _GorohTadris._MechanicMotorDariaii
                Return "مكانیك موتورهای دریایی"
            Case _GorohTadris._Navbari
                Return "ناوبری"
            Case _GorohTadris._BehdashtOImaniOKomakhaiAvvalie
                Return "بهداشت وایمنی و كمكهای اولیه"
            Case _GorohTadris._MashinKeshavarzi
                Return "ماشینهای كشاورزی"
            Case _GorohTadris._OmorZeraai
                Return "امورزراعی"
            Case _GorohTadris._OmorDami
                Return "اموردامی"
            Case _GorohTadris._SanaieGhazaii
                Return "صنایع غذایی"
            Case _GorohTadris._FoghBarname
                Return "فوق برنامه"
            Case _GorohTadris._DarseParvareshi
                Return "درس پرورشی"
            Case _GorohTadris._TarrahiODokht
                Return "طراحی ودوخت"
            Case _GorohTadris._Behdasht
                Return "بهداشت"
            Case _GorohTadris._AmozeshOParvareshKodak
                Return "آموزش وپرورش كودك"
            Case _GorohTadris._HesabdariBazargani
                Return "حسابداری بازرگانی"
            Case _GorohTadris._FogholadeModiriatKhanevade
                Return "مدیریت خانواده"
            Case _GorohTadris._HonarPaye
                Return "هنرپایه"
            Case _GorohTadris._Tarrahi
                Return "طراحی"
            Case _GorohTadris._Geraphic
                Return "گرافیك"
            Case _GorohTadris._Naghashi
                Return "نقاشی"
            Case _GorohTadris._Meamari
                Return "معماری"
            Case _GorohTadris._ChapDasti
                Return "چاپ دستی"
            Case _GorohTadris._SanaieDasti
                Return "صنایع دستی"
            Case _GorohTadris._MaremmatAsarFarhangi
                Return "مرمت آثارفرهنگی"
            Case _GorohTadris._Namayesh
                Return "نمایش"
            Case _GorohTadris._Cinema
                Return "سینما"
            Case _GorohTadris._Mosighi
                Return "موسیقی"
            Case _GorohTadris._KarAmozi
                Return "كارآموزی"
            Case _GorohTadris._DorosTakhasosiKarDanesh
                Return "دروس تخصصی كاردانش"
            Case _GorohTadris._EntekhabiMaharati
                Return "انتخابی مهارتی"
            Case _GorohTadris._AolomOMaarefeEslami
                Return "علوم ومعارف اسلامی"
            ' The members from _Modir down to _MovazafGhirEntefaaii use the same pattern as the
            ' subject members above. They are also just label lookups, with no grouping or
            ' ordering logic attached.
            Case _GorohTadris._Modir
                Return "مدیر"
            Case _GorohTadris._Moaaven
                Return "معاون"
            Case _GorohTadris._FaaliatParvareshi
                Return "فعالیت پرورشی"
            Case _GorohTadris._Daftardar
                Return "دفتردار"
            Case _GorohTadris._ModirDoros
                Return "مدیر دروس"
            Case _GorohTadris._Moshaver
                Return "مشاور"
            Case _GorohTadris._AzamyeshgahOKargah
                Return "آزمایشگاه وكارگاه"
            Case _GorohTadris._MorbKodak
                Return "مربی كودك"
            Case _GorohTadris._MorabiBedasht
                Return "مربی بهداشت"
            Case _GorohTadris._ModirAmozegar
                Return "مدیرآموزگار"
            Case _GorohTadris._KhedmatgozarOSerayedar
                Return "خدمتگزاروسرایدار"
            Case _GorohTadris._SayerPersonelEdari
                Return "سایرپرسنل اداری"
            Case _GorohTadris._ModirGoroh
                Return "مدیر گروه"
            Case _GorohTadris._AmozeshEstesnaii
                Return "آموزش استثنایی"
            Case _GorohTadris._TarbiatMoallem
                Return "تربیت معلم"
            Case _GorohTadris._Ketabdar
                Return "كتابدار"
            Case _GorohTadris._AmozeshkadeFaniOKardaniPeyvasteh
                Return "آموزشكده فنی وكاردانی پیوسته"
            Case _GorohTadris._Edari
                Return "اداری"
            Case _GorohTadris._Sayer
                Return "سایر"
            Case _GorohTadris._MovazafGhirEntefaaii
                Return "موظف غیرانتفاعی"
            ' Values outside the listed members, such as an integer that corresponds to no member,
            ' return Nothing.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Maps _DorehTadris members to labels. Many of the labels from _KodakestanEstesnaii to
    ''' _rahnamaiiPishHerfeiiEstesnaii end with the same word. However, the label for
    ''' _rahnamaiiPishHerfeiiEstesnaii spells that word with a different letter, so a plain text
    ''' search for the shared ending will not match it.
    ''' </summary>
    Public Shared Function GetString_DorehTadris(ByVal _Var_DorehTadris As _DorehTadris) As String
        Select Case _Var_DorehTadris
            Case _DorehTadris._TarbiatDosale
                Return "تربیت معلم روستایی دو ساله"
            Case _DorehTadris._TarbiatChaharsale
                Return "تربیت معلم روستایی چهار ساله"
            Case _DorehTadris._MarakezTarbiatMoallem
                Return "مراكز تربیت معلم"
            Case _DorehTadris._AmozeshkadeFani
                Return "آموزشكده فنی"
            Case _DorehTadris._ZemnKhedmat
                Return "ضمن خدمت"
            Case _DorehTadris._Edari
                Return "اداری"
            Case _DorehTadris._KarDanesh
                Return "كاردانش"
            Case _DorehTadris._PishDaneshgahi
                Return "پیش دانشگاهی"
            Case _DorehTadris._KardaniPeyvasteh
                Return "كاردانی پیوسته"
            Case _DorehTadris._KodakestanEstesnaii
                Return "كودكستان استثنایی"
            Case _DorehTadris._EbtedaiiEstesnaii
                Return "ابتدایی استثنایی"
            Case _DorehTadris._RahnamaiiEstesnaii
                Return "راهنمایی استثنایی"
            Case _DorehTadris._MotavaseteEstesnaii
                Return "متوسطه استثنایی"
            Case _DorehTadris._FaniEstesnaii
                Return "فنی استثنایی"
            Case _DorehTadris._HerfeiEstesnaii
                Return "حرفه ای استثنایی"
            Case _DorehTadris._PishDaneshgahiEstesnaii
                Return "پیش دانشگاهی استثنایی"
            Case _DorehTadris._KarDaneshEstesnaii
                Return "كاردانش استثنایی"
            Case _DorehTadris._EdariEstesnaii
                Return "اداری استثنایی"
            ' The member name begins with a lower-case letter. VB identifiers are not
            ' case-sensitive, so this still binds to the enum member of the same spelling.
            Case _DorehTadris._rahnamaiiPishHerfeiiEstesnaii
                Return "راهنمائی پیش حرفه ای استثنائی"
            Case _DorehTadris._GhireGhabelGhabol
                Return "غیر قابل قبول"
            ' Unlisted values return Nothing, so a display built from this result must handle a
            ' missing label.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' A three-way lookup over _TypeAhdaf. The parameter name _Var_TypeAhdafh differs slightly from
    ''' the type name but is only used as the Select Case subject.
    ''' </summary>
    Public Shared Function GetString_TypeAhdaf(ByVal _Var_TypeAhdafh As _TypeAhdaf) As String
        Select Case _Var_TypeAhdafh
            Case _TypeAhdaf._Mantaghe
                Return "منطقه ای"
            Case _TypeAhdaf._ostani
                Return "استانی"
            Case _TypeAhdaf._Vezarati
                Return "وزارتی"
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Only two _TypeEblagh members have labels. Any other value, for example one converted from an
    ''' integer that matches neither, yields Nothing.
    ''' </summary>
    Public Shared Function GetString_TypeEblagh(ByVal _Var_TypeEblagh As _TypeEblagh) As String
        Select Case _Var_TypeEblagh
            Case _TypeEblagh.GhirMoazaf
                Return "غیرموظف"
            Case _TypeEblagh.Mozaf
                Return "موظف"
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' A two-way lookup over _StatusEblagh. As with _TypeEblagh, values other than Asli and Farei
    ''' return Nothing.
    ''' </summary>
    Public Shared Function GetString_StatusEblagh(ByVal _Var_StatusEblagh As _StatusEblagh) As String
        Select Case _Var_StatusEblagh
            Case _StatusEblagh.Asli
                Return "پست اصلی"
            Case _StatusEblagh.Farei
                Return "پست فرعی"
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Labels for the three named _Type_User members. Any other user type, including values
    ''' matching no member, yields Nothing, so a caller showing a user's role must handle a missing
    ''' label.
    ''' </summary>
    Public Shared Function GetString_TypeUser(ByVal _Var_User As _Type_User) As String
        Select Case _Var_User
            Case _Type_User.RaisKommiteTashvighat
                Return "رئیس كمیته تشویقات"
            Case _Type_User.DabirKommiteTashvighat
                Return "دبیرخانه كمیته تشویقات"
            Case _Type_User.OzvKommiteTashvighat
                Return "عضو كمیته تشویقات"
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Labels for the three _TypeMasolBedhiOKosor members Barresi, Bazbin and Taid. Other values
    ''' return Nothing.
    ''' </summary>
    Public Shared Function GetString_TypeMasolBedhiOKosor(ByVal _Var_TypeMasolBedhiOKosor As _TypeMasolBedhiOKosor) As String
        Select Case _Var_TypeMasolBedhiOKosor
            Case _TypeMasolBedhiOKosor.Barresi
                Return "بررسی كننده"
            Case _TypeMasolBedhiOKosor.Bazbin
                Return "بازبین"
            Case _TypeMasolBedhiOKosor.Taid
                Return "تایید كننده"
            Case Else
                Return Nothing
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Returns String.Empty for _StarField.None and "*" for every other value, including values
    ''' with no named member, because Case Else catches all of them. For example, None gives a
    ''' zero-length string and any other value gives the one-character "*". Unlike the mappings
    ''' above, this function never returns Nothing.
    ''' </summary>
    Public Shared Function GetString_StarField(ByVal _Var_StarField As _StarField) As String
        Select Case _Var_StarField
            Case _StarField.None
                ' Returning String.Empty instead of Nothing lets callers concatenate the result or
                ' read its Length directly. A None field then adds no characters to the text it is
                ' joined with.
                Return String.Empty
            Case Else
                ' Every non-None value, known or unknown, produces the same marker. Adding members
                ' to _StarField changes nothing here unless another one also needs the empty
                ' result.
                Return "*"
        End Select
    End Function

#End Region

End Class
