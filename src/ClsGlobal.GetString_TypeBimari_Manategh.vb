' Turns three enum types into fixed Persian display labels using shared functions on the partial
' ClsGlobal class. Each function is a single Select Case over its enum that picks one string
' literal. Only the first function passes its result through _FixFarsi_Hokm before returning. The
' other two return their literals directly, so the characters written in the source reach the
' caller unchanged. No state is shared between the functions, and they can be called in any order.
' Option Strict On makes the compiler reject implicit narrowing conversions and late binding, so
' each Case compares typed enum values and each result is a typed String.
Option Strict On
Partial Public Class ClsGlobal

    ''' <summary>
    ''' Maps a _TypeBimari_For_Made79 value to its label by storing the matching literal in _Str and
    ''' handing it to _FixFarsi_Hokm. Because every path ends in that one call, any change made to
    ''' the text there applies to every label here, including the empty one.
    ''' </summary>
    Public Shared Function GetString_TypeBimari_For_Made79(ByVal _Var_TypeBimari_For_Made79 As _TypeBimari_For_Made79) As String
        ' _Str starts as String.Empty because this Select Case has no Case Else. A value that
        ' matches none of the listed members, such as an integer cast to the enum with no named
        ' member, leaves _Str empty, and that empty string still goes through _FixFarsi_Hokm.
        Dim _Str As String = String.Empty
        ' Select Case checks the cases from top to bottom and runs only the first match. If two
        ' enum members ever share an underlying value, the case listed earlier decides the label.
        Select Case _Var_TypeBimari_For_Made79
            Case _TypeBimari_For_Made79.monoplozhi
                _Str = "منوپلژی"
            Case _TypeBimari_For_Made79.monoparizi
                _Str = "منوپاریزی"
            Case _TypeBimari_For_Made79.falgAsab
                ' Several labels in this function, such as this one, carry leading or trailing
                ' spaces inside the literal. Those spaces are part of the value passed to
                ' _FixFarsi_Hokm, so code that compares or lays out the result should not assume
                ' the text is trimmed.
                _Str = "فلج عصب "
            Case _TypeBimari_For_Made79.moshkelatNahiefomoralVaSiatic
                _Str = "مشکلات ناحیه فمورال و سایتیک"
            Case _TypeBimari_For_Made79.paraparzi
                _Str = "پاراپارزی"
            Case _TypeBimari_For_Made79.hamiparzi
                ' This literal ends with several spaces, and the next one has spaces on both
                ' sides. Both are kept exactly as written in the string handed on.
                _Str = "همی پارزی    "
            Case _TypeBimari_For_Made79.parkinson
                _Str = " پارکینگسون  "
            Case _TypeBimari_For_Made79.alzaimer
                _Str = "آلزایمر "
            Case _TypeBimari_For_Made79.damans
                _Str = " دمانس "
            Case _TypeBimari_For_Made79.todehaiGhavi
                _Str = "توده های ضعیف و قوی"
            Case _TypeBimari_For_Made79.polinoropati
                _Str = "پلی نوروپاتی "
            Case _TypeBimari_For_Made79.Tashanog
                _Str = "تشنج  "
            Case _TypeBimari_For_Made79.tomorhaikhoshkhimnokha
                _Str = " تومورهای خوش خیم نخاع"
            Case _TypeBimari_For_Made79.DiskhaiKamar
                _Str = "دیسک های کمر"
            Case _TypeBimari_For_Made79.DeformiatiVaBiSabatiSotonFagharat
                _Str = "دفورمیتی و بی ثباتی ستون فقرات"
            Case _TypeBimari_For_Made79.TangiKanalNokha
                _Str = "تنگی کانال نخاع"
            Case _TypeBimari_For_Made79.ShekastegiSotonFagharat
                _Str = "شکستگی ستون فقرات"
            Case _TypeBimari_For_Made79.Kifoz
                _Str = "کیفوز"
            Case _TypeBimari_For_Made79.SandromDomAsbi
                _Str = "سندروم دم اسبی "
            Case _TypeBimari_For_Made79.HiroSofali
                _Str = "هیدروسفالی"
            Case _TypeBimari_For_Made79.KaheshBinaii
                ' Some entries are descriptive phrases rather than single terms, so label lengths
                ' vary widely. Any fixed-width layout that shows these results has to allow for
                ' the longest ones.
                _Str = "کاهش بینایی با درصدهای مختلف"
            Case _TypeBimari_For_Made79.bimariArpi
                _Str = "بیماری آرپی"
            Case _TypeBimari_For_Made79.GoloKom
                _Str = "گلوکوم"
            Case _TypeBimari_For_Made79.AtrofiAsabOptic
                _Str = "آتروفی عصب اپتیک"
            Case _TypeBimari_For_Made79.PanoMatic
                _Str = "پنوماتیک"
            Case _TypeBimari_For_Made79.AsibGhanie
                _Str = "آسیب قرنیه "
            Case _TypeBimari_For_Made79.TakhlieKheshm
                _Str = "تخلیه چشم"
            Case _TypeBimari_For_Made79.SakteGhalbi
                _Str = "سکته قلبی"
            Case _TypeBimari_For_Made79.bimarihaieAroughKorouner
                _Str = "بیماری های مربوط به عروق کرونر"
            Case _TypeBimari_For_Made79.tavizDarichehaiGhalb
                _Str = "تعویض دریچه های قلب"
            Case _TypeBimari_For_Made79.EkhtelalDariche
                _Str = "اختلال قلب"
            Case _TypeBimari_For_Made79.AmboliGhalbi
                _Str = "آمبولی قلبی"
            Case _TypeBimari_For_Made79.Aritmi
                _Str = "آریتمی"
            Case _TypeBimari_For_Made79.ghatAngoshtan
                _Str = "قطع انگشتان"
            Case _TypeBimari_For_Made79.ghateDastAzMofsalMochYaBazo
                _Str = "قطعی دست از مفصل مچ یا بازو"
            Case _TypeBimari_For_Made79.GhatPaazMoch
                _Str = "قطعی پا از مچ"
            Case _TypeBimari_For_Made79.Angoshtan
                _Str = "انگشتان"
            Case _TypeBimari_For_Made79.Artroz
                _Str = "آرتروز"
            Case _TypeBimari_For_Made79.TavizMafsalHip
                _Str = "تعویض مفصل هیپ"
            Case _TypeBimari_For_Made79.MahdodiatHarakatiZanoVaMafsalhaiMokhtalef
                _Str = "محدودیت حرکتی زانو و مفصل های مختلف"
            Case _TypeBimari_For_Made79.ShekastegiLaganVaAnKkioz
                ' This is among the longest labels in the function. It is still chosen by the same
                ' single-case match as every short label.
                _Str = "شکستگی لگن و آن کلیوز و فیوژن قسمت های مختلف استخوانی"
            Case _TypeBimari_For_Made79.bimariArtritRomatoid
                _Str = "بیماری های آرتریت روماتوئید"
            Case _TypeBimari_For_Made79.Sclrodermi
                _Str = "اسکلرودرمی"
            Case _TypeBimari_For_Made79.sandromShogaran
                _Str = "سندروم شوگران"
            Case _TypeBimari_For_Made79.lopos
                _Str = "لوپوس"
            Case _TypeBimari_For_Made79.Vascolit
                _Str = "واسکولیت"
            Case _TypeBimari_For_Made79.pasveriacis
                _Str = "پسوریازیس"
            Case _TypeBimari_For_Made79.SandromhaiEltehabi
                _Str = "سندرومهای التهابی"
            Case _TypeBimari_For_Made79.Hemofili
                _Str = "هموفیلی "
            Case _TypeBimari_For_Made79.Talesemi
                _Str = "تالاسمی"
            Case _TypeBimari_For_Made79.KamKhoni
                _Str = "کم خونی"
            Case _TypeBimari_For_Made79.PeivandOstokhan
                ' Like the label above, this one combines more than one condition into one string
                ' for a single enum member.
                _Str = "پیوند استخوان موفقیت آمیز و غیرموفقیت آمیز"
            Case _TypeBimari_For_Made79.MoshkelGlobol
                _Str = "مشکل گلبول قرمز و سفید"
            Case _TypeBimari_For_Made79.ParaneshimKoliyavi
                _Str = "پارانشیم کلیوی"
            Case _TypeBimari_For_Made79.dializ
                _Str = "دیالیز"
            Case _TypeBimari_For_Made79.exterofiMasani
                _Str = "اکستروفی مثانه"
            Case _TypeBimari_For_Made79.BiEkhtiariEdrar
                _Str = "بی اختیاری ادرار"
            Case _TypeBimari_For_Made79.Ashalazi
                _Str = "آشالازی "
            Case _TypeBimari_For_Made79.VarisMery
                _Str = "واریس مری"
            Case _TypeBimari_For_Made79.ColitOlseroz
                _Str = "کولیت اولسروز"
            Case _TypeBimari_For_Made79.BimarihaiPeyvandKabed
                _Str = "بیماری های پیوند کبد"
            Case _TypeBimari_For_Made79.EkhtelalDoGhotbi
                _Str = "اختلال دو قطبی"
            Case _TypeBimari_For_Made79.AfosdergiShadid
                _Str = "افسردگی شدید در صورت بستری بیمارستانی"
            Case _TypeBimari_For_Made79.ScizoFeni
                _Str = "اسکیزوفرنی"
            Case _TypeBimari_For_Made79.PTSD
                _Str = "پی تی اس دی"
            Case _TypeBimari_For_Made79.EkhtelalShakhsiat
                _Str = "اختلال شخصیت"
            Case _TypeBimari_For_Made79.Otisim
                _Str = "اوتیسم"
            Case _TypeBimari_For_Made79.EkhtelalatZehniKodaki
                _Str = "اختلالات ذهنی کودکی"
            Case _TypeBimari_For_Made79.PDD
                _Str = "پی دی دی "
            Case _TypeBimari_For_Made79.AghabOftadegiZeheni
                _Str = "عقب ماندگی ذهنی"
            Case _TypeBimari_For_Made79.KaheshShenavai
                _Str = "کاهش شنوایی دو طرفه "
            Case _TypeBimari_For_Made79.KaroLali
                _Str = "کرولالی توامان و غیر قابل اصلاح"
            Case _TypeBimari_For_Made79.SaratanMestaz
                ' This and the next label are full sentences, unlike most neighbouring entries,
                ' which are single terms.
                _Str = "سرطان های مختلفی که به متاستاز دیگر قسمت های بدن ختم شده باشد"
            Case _TypeBimari_For_Made79.Losemi
                _Str = "برخی بیماریهای دیگر مانند لوسمی"
            Case _TypeBimari_For_Made79.CML
                ' This is the only label here written in Latin letters. It ends with a space that
                ' stays in the value passed to _FixFarsi_Hokm.
                _Str = "CML "
            Case _TypeBimari_For_Made79.BadkhimihaiDastegaeEdrari
                _Str = "بدخیمی های دستگاه ادراری"
        End Select
        ' The single exit point of the function. Whatever _FixFarsi_Hokm returns for _Str is the
        ' function's result, so a caller never receives the raw literal from this function.
        Return _FixFarsi_Hokm(_Str)
    End Function
    ''' <summary>
    ''' Maps a _Manategh value to the name of its office. Each case returns its literal at once,
    ''' with no post-processing, and Case Else turns any unlisted value into String.Empty. For
    ''' example, _Manategh._Tehran_Shahr_Five returns the district-five label, while a value with no
    ''' case returns an empty string.
    ''' </summary>
    Public Shared Function GetString_Manategh(ByVal _Var_Manategh As _Manategh) As String
        Select Case _Var_Manategh
            ' _Test has its own label, so a test value displays distinctly and does not fall
            ' through to the empty result.
            Case _Manategh._Test
                Return "نسخه آزمایشی"
            ' The two EdarehKol members and _KhorasanJonobi_EdareKol name province- or city-level
            ' head offices. The other members name district management offices, and that
            ' difference is visible only in the returned text.
            Case _Manategh._Tehran_Ostan_EdarehKol
                Return "اداره كل آموزش وپرورش شهرستانهای استان تهران"
            Case _Manategh._Tehran_Ostan_Fashafoie
                Return "مدیریت آموزش و پرورش فشافویه"
            Case _Manategh._Tehran_Ostan_Kahrizak
                Return "مدیریت آموزش و پرورش كهریزك"
            Case _Manategh._Tehran_Ostan_ShahreGhods
                Return "مدیریت آموزش و پرورش شهرقدس"
            Case _Manategh._Tehran_Ostan_Rey1
                ' The Rey members are told apart only by the digit at the end of the label. Code
                ' that parses or matches these strings must keep that suffix.
                Return "مدیریت آموزش و پرورش شهرری.ناحیه 1"
            Case _Manategh._Tehran_Ostan_Rey2
                Return "مدیریت آموزش و پرورش شهرری.ناحیه 2"
            Case _Manategh._Tehran_Ostan_Shahriar
                Return "مدیریت آموزش و پرورش شهریار"
            Case _Manategh._Tehran_Ostan_Malard
                Return "مدیریت آموزش و پرورش ملارد"
            Case _Manategh._Tehran_Ostan_RobatKarim
                Return "مدیریت آموزش و پرورش رباط كریم"
            Case _Manategh._Tehran_Ostan_Varamin
                Return "مدیریت آموزش و پرورش ورامین"
            Case _Manategh._Tehran_Ostan_Gharchak
                Return "مدیریت آموزش و پرورش قرچك"
            Case _Manategh._Tehran_Ostan_JavadAbad
                Return "مدیریت آموزش و پرورش جوادآباد"
            Case _Manategh._Tehran_Ostan_Pakdasht
                Return "مدیریت آموزش و پرورش پاكدشت"
            Case _Manategh._Tehran_Ostan_Damavand
                Return "مدیریت آموزش و پرورش دماوند"
            Case _Manategh._Tehran_Ostan_RodeHen
                Return "مدیریت آموزش و پرورش رودهن"
            Case _Manategh._Tehran_Ostan_FirozKoh
                Return "مدیریت آموزش و پرورش فیروزكوه"
            Case _Manategh._Tehran_Ostan_Pishva
                Return "مدیریت آموزش و پرورش پیشوا"
            Case _Manategh._Tehran_Ostan_ChaharDange
                Return "مدیریت آموزش و پرورش چهاردانگه"
            Case _Manategh._Tehran_Ostan_EslamShahr
                Return "مدیریت آموزش و پرورش اسلامشهر"
            ' This label has no space before its digit, but the Baharestan2 label below does. An
            ' exact string comparison against either one must copy that spacing.
            Case _Manategh._Tehran_Ostan_Baharestan1
                Return "مدیریت آموزش و پرورش بهارستان1"
            Case _Manategh._Tehran_Ostan_Baharestan2
                Return "مدیریت آموزش و پرورش بهارستان 2"
            Case _Manategh._Tehran_Ostan_Pardis
                Return "مدیریت آموزش و پرورش پردیس"
            ' _Setad_MadaresGhir sits between the Tehran province and Tehran city groups. Its
            ' label names an organisation rather than a district office.
            Case _Manategh._Setad_MadaresGhir
                Return "سازمان مدارس غیردولتی و توسعه مشاركت های مردمی"
            ' The Tehran city members follow, with districts One to Nineteen returning labels that
            ' spell the district number out in words rather than digits.
            Case _Manategh._Tehran_Shahr_EdarehKol
                Return "اداره کل شهر تهران"
            Case _Manategh._Tehran_Shahr_One
                Return "مدیریت آموزش و پرورش منطقه یک شهر تهران"
            Case _Manategh._Tehran_Shahr_Two
                Return "مدیریت آموزش و پرورش منطقه دو شهر تهران"
            Case _Manategh._Tehran_Shahr_Three
                Return "مدیریت آموزش و پرورش منطقه سه شهر تهران"
            Case _Manategh._Tehran_Shahr_Four
                Return "مدیریت آموزش و پرورش منطقه چهار شهر تهران"
            Case _Manategh._Tehran_Shahr_Five
                Return "مدیریت آموزش و پرورش منطقه پنج شهر تهران"
            Case _Manategh._Tehran_Shahr_Six
                Return "مدیریت آموزش و پرورش منطقه شش شهر تهران"
            Case _Manategh._Tehran_Shahr_Seven
                Return "مدیریت آموزش و پرورش منطقه هفت شهر تهران"
            Case _Manategh._Tehran_Shahr_Eight
                Return "مدیریت آموزش و پرورش منطقه هشت شهر تهران"
            Case _Manategh._Tehran_Shahr_Nine
                Return "مدیریت آموزش و پرورش منطقه نه شهر تهران"
            Case _Manategh._Tehran_Shahr_Ten
                Return "مدیریت آموزش و پرورش منطقه ده شهر تهران"
            Case _Manategh._Tehran_Shahr_Eleven
                Return "مدیریت آموزش و پرورش منطقه یازده شهر تهران"
            Case _Manategh._Tehran_Shahr_Twelve
                Return "مدیریت آموزش و پرورش منطقه دوازده شهر تهران"
            Case _Manategh._Tehran_Shahr_Thirteen
                Return "مدیریت آموزش و پرورش منطقه سیزده شهر تهران"
            Case _Manategh._Tehran_Shahr_Fourteen
                Return "مدیریت آموزش و پرورش منطقه چهارده شهر تهران"
            ' The member name is spelled _Tehran_Shahr_Fivteen. It must be referenced exactly as
            ' spelled for this case to match.
            Case _Manategh._Tehran_Shahr_Fivteen
                Return "مدیریت آموزش و پرورش منطقه پانزده شهر تهران"
            Case _Manategh._Tehran_Shahr_Sixteen
                Return "مدیریت آموزش و پرورش منطقه شانزده شهر تهران"
            Case _Manategh._Tehran_Shahr_Seventeen
                Return "مدیریت آموزش و پرورش منطقه هفده شهر تهران"
            Case _Manategh._Tehran_Shahr_Eighteen
                Return "مدیریت آموزش و پرورش منطقه هجده شهر تهران"
            Case _Manategh._Tehran_Shahr_Nineteen
                Return "مدیریت آموزش و پرورش منطقه نوزده شهر تهران"
            ' These two members sit with the Tehran city group but name special-purpose offices
            ' rather than numbered districts.
            Case _Manategh._Tehran_Shahr_Estesnaei
                Return "اداره آموزش و پرورش استثنائی شهر تهران"
            Case _Manategh._Tehran_Shahr_Bazneshastegi
                Return "اداره کل بازنشستگی شهر تهران"
            ' The labels for the remaining provinces start here. _KermanShah_KermanShah2 is the
            ' only one among them that carries a district number, written as a digit.
            Case _Manategh._KermanShah_KermanShah2
                Return "مدیریت آموزش و پرورش ناحیه 2 کرمانشاه"
            Case _Manategh._KermanShah_GilaneGharb
                Return "مدیریت آموزش و پرورش گیلانغرب"
            Case _Manategh._KermanShah_Harsin
                Return "مدیریت آموزش و پرورش هرسین"
            Case _Manategh._KermanShah_Javanroud
                Return "مدیریت آموزش و پرورش جوانرود"
            Case _Manategh._KermanShah_Sahne
                Return "مدیریت آموزش و پرورش صحنه"
            Case _Manategh._KermanShah_SonghorKoliaei
                Return "مدیریت آموزش و پرورش سنقر و کلیائی"
            Case _Manategh._KermanShah_Biston
                Return "مدیریت آموزش و پرورش بیستون"
            Case _Manategh._Hormozan_Rodan
                Return "مدیریت آموزش و پرورش رودان"
            Case _Manategh._Khozestan_Dezfol
                Return "مدیریت آموزش و پرورش دزفول"
            ' The South Khorasan group, like the Tehran groups, has a head-office member followed
            ' by district offices.
            Case _Manategh._KhorasanJonobi_EdareKol
                Return "اداره کل آموزش و پرورش خراسان جنوبی"
            Case _Manategh._KhorasanJonobi_Birjand
                Return "مدیریت آموزش و پرورش بیرجند"
            Case _Manategh._KhorasanJonobi_SarBishe
                Return "مدیریت آموزش و پرورش سربیشه"
            ' Catches any _Manategh value not listed above, including members that may be added to
            ' the enum without a case here, and returns String.Empty instead of throwing.
            Case Else
                Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Maps a _MostanadBazneshastegi value to the label of its legal basis. It returns literals
    ''' directly without _FixFarsi_Hokm, so the character forms written in these strings are exactly
    ''' what callers receive.
    ''' </summary>
    Public Shared Function GetString_MostanadBazneshastegi( _
                ByVal _Var_MostanadBazneshastegi As _MostanadBazneshastegi) As String

        Select Case _Var_MostanadBazneshastegi

            ' _None returns an empty string, and so does Case Else. A caller therefore cannot tell
            ' _None apart from an unmapped value by looking at the result alone.
            Case _MostanadBazneshastegi._None
                Return ""


            ' These two members form a pair that differs in one qualifier. The matching pair of
            ' death cases follows further down.
            Case _MostanadBazneshastegi._AzKarOftadegiBesabbeAnjamVaazife
                Return "ازكارافتادگي به سبب انجام وظيفه"

            Case _MostanadBazneshastegi._AzKarOftadegiACurrentHokm
                Return "ازكارافتادگي عادي"


            ' The member names and labels of these two cases differ only by an extra phrase about
            ' death. Their order in the list does not matter, since each matches its own enum
            ' value exactly.
            Case _MostanadBazneshastegi._Permission_BazneshastegiJanbazanHalatEstehgalFotShode
                Return "بازنشستگي جانبازان حالت اشتغال فوت شده"

            Case _MostanadBazneshastegi._Permission_BazneshastegiJanbazanHalatEstehgal
                Return "بازنشستگي حالت اشتغال جانبازان"


            ' From here the labels quote legal provisions, with article, clause and note numbers
            ' kept inside the string. The returned text therefore serves both for display and as
            ' the citation itself.
            Case _MostanadBazneshastegi._BandKhMade87Barname6Tosea
                Return "بند (خ) ماده 87 قانون برنامه ششم توسعه"


            ' The next three members cite clauses 1, 2 and 3 of the same single-article law. Only
            ' the clause number and the group named in the label set them apart.
            Case _MostanadBazneshastegi._Band1MadeVahedeGHnbazaneshategiJanbazan_1367_9_1
                Return "بند 1 ماده واحده قانون نحوه بازنشستگي جانبازان مصوب 1367/9/1"


            Case _MostanadBazneshastegi._Band2MadeVahedeGHnbazaneshategiHavadesNashiazKar_1367_9_1
                Return "بند 2 ماده واحده قانون نحوه بازنشستگي حوادث ناشي ازكارمصوب 1367/9/1"


            Case _MostanadBazneshastegi._Band3MadeVahedeGHnbazaneshategiMalolinGhirNashiAzKar_1367_9_1
                Return "بند 3 ماده واحده قانون نحوه بازنشستگي معلولين عادي غير ناشي از كارمصوب 1367/9/1"


            ' This label joins its parts with a hyphen and no spaces around the numbers. Code that
            ' parses or compares it must match the literal exactly as written.
            Case _MostanadBazneshastegi._BandAlefMade74Bazneshastegi_BaHadeaghal60SalSenVaHarGharSabegheKhedmat
                Return "بندالف ماده74- بازنشستگي باحداقل 60سال سن وهرقدرسابقه خدمت"


            Case _MostanadBazneshastegi._Tabsare1lMade103GhMKHK
                Return "تبصره 1 ماده 103 قانون مديريت خدمات کشوري"


            Case _MostanadBazneshastegi._Tabsar3MadeVahedeGHnbazaneshategiShaghelinMashaghelSakht_1367_9_1
                Return "تبصره 3 ماده واحده قانون نحوه بازنشستگي شاغلين مشاغل سخت وزيان آور مصوب 1367/9/1"


            ' This case and the four that follow are the death-related members. Their labels vary
            ' in wording even though several of the member names look alike.
            Case _MostanadBazneshastegi._FotBazneshastehJanbazBaHalatEshteghal
                Return "فوت بازنشسته با حالت اشتغال جانبازان"


            Case _MostanadBazneshastegi._FotBesabbeAnjamVazife
                Return "فوت به سبب انجام وظيفه"


            Case _MostanadBazneshastegi._FotHalatEshteghalJanbazbazan
                Return "فوت حالت اشتغال جانبازان"


            Case _MostanadBazneshastegi._FotACurrentHokm
                Return "فوت عادي"


            ' The literal contains several consecutive spaces before its trailing reference, and
            ' they are returned unchanged.
            Case _MostanadBazneshastegi._GhanonEslahMogharrartBazneshastegiVaVazifeEstekhdamK_1368_12_13
                Return "قانون اصلاح مقررات بازنشستگي ووظيفه استخدام كشوري مصوب   68/12/13"


            Case _MostanadBazneshastegi._GhanonResidegiBeTakhalofatEdari
                Return "قانون رسيدگي به تخلفات اداري"

            Case _MostanadBazneshastegi._GhanonResidegiBeSalahiatGozatDadgostari_1376_2_17
                Return "قانون رسيدگي به صلاحيت قضات مصوب 1376/2/17"


            Case _MostanadBazneshastegi._GhanonSharaitEntekhabGhozatDadgostari_1361_2_14
                Return "قانون شرايط انتخاب قضات دادگستري  1361/2/14"


            Case _MostanadBazneshastegi._GhanonMogharrarteEntezamiHeiatElmiDaneshgahha_1364_12_22
                Return "قانون مقررات انتظامي هيئت علمي دانشگاه ها-مصوب 1364/12/22"


            Case _MostanadBazneshastegi._GhavaninVaMogharrarteShohada
                Return "قوانين ومقررات شهداومفقودالاثران جنگ تحميلي"


            ' _Made103GhMKhK and _Tabsare1lMade103GhMKHK above both cite the same article. One
            ' cites the article as a whole and the other cites a note under it, so each returns a
            ' different label.
            Case _MostanadBazneshastegi._Made103GhMKhK
                Return "ماده 103 قانون مديريت خدمات كشوري"


            Case _MostanadBazneshastegi._Made36AeinnameEstekhdamiHeiatElmi
                Return "ماده 36 آئين نامه استخدامي هيات علمي"


            Case _MostanadBazneshastegi._Made77BazneshastegiEgbariBa65salSen
                Return "ماده 77- بازنشستگي اجباري با65سال سن"


            ' This is the longest label in the function and cites a by-law article inside a law
            ' name. It is returned as one unbroken string.
            Case _MostanadBazneshastegi._Made1AeinnsmeEjraiMade10GhTanzimBakhshiAzMogharrateTashilNosaziSanaieKeshvar
                Return "ماده يك آئين نامه اجرايي ماده(10) قانون تنظيم بخشي از مقررات تسهيل نوسازي صنايع كشور"


            Case _MostanadBazneshastegi._Made121_BazneshastegiMostakhdemAmadeBeKhedmatBa60SalSenVaHarGhadrSabeghe
                Return "ماده121- بازنشستگي مستخدم آماده بخدمت با60سال سن وهرقدرسابقه"


            ' As in GetString_Manategh, any value without a case yields String.Empty. For example,
            ' an integer cast to _MostanadBazneshastegi that matches no member returns an empty
            ' string rather than raising an error.
            Case Else
                Return String.Empty

        End Select


    End Function


End Class
