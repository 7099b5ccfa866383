' Turns enum values into display text, mostly Persian labels, and turns a few enums into query
' tokens. Each function is a shared, stateless Select Case over one enum, so calls are independent
' and can come in any order. Every function except GetString_Post_Eblagh returns Nothing for a
' value it does not list. GetString_All_Course and GetString_Post_Eblagh pass their label through
' _FixFarsi_Hokm or _FixFarsi before returning it, while the rest return their literals unchanged.
' The _TypeIFS, _IF and _TypeConection enums each have a pair of functions: one gives the label a
' user sees and its *_Values twin gives the matching token, so both can be driven by the same
' selected value.
Imports Janus.Windows.GridEX
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlServerCe

Partial Public Class ClsGlobal

#Region "Method For Return Value Enum"

    ''' <summary>
    ''' Gives the Persian label for an _All_Course value. The label is collected in Str rather than
    ''' returned at once, so a single exit can decide between post-processing and Nothing.
    ''' </summary>
    Public Shared Function GetString_All_Course(ByVal _Var_All_Course As _All_Course) As String
        ' String.Empty is the marker for "no case matched". None of the listed labels is empty, so
        ' the check below only fires when the value is not handled.
        Dim Str As String = String.Empty
        Select Case _Var_All_Course
            ' The general exceptional-education entry comes first. The per-level exceptional
            ' entries further down have their own distinct enum members and labels rather than
            ' reusing this one.
            Case _All_Course.Estesnaii
                Str = "استثنائي"
            Case _All_Course.PishDabestani
                Str = "پيش دبستاني"
            Case _All_Course.Ebtedaii
                Str = "ابتدايي"
            Case _All_Course.rahnamaii
                Str = "راهنمايي"
            Case _All_Course.motavaseteAmmomi
                Str = "متوسطه عمومي"
            Case _All_Course.HonarestanFani
                Str = "هنرستان فني"
            Case _All_Course.bazarganiHerfeii
                Str = "بازرگاني و حرفه اي"
            Case _All_Course.keshavarzi
                Str = "کشاورزي"
            Case _All_Course.TabiatMoalmDosaleRostaii
                Str = "تربيت معلم روستايي دوساله"
            Case _All_Course.TabiatMoalmCharsaleRostaii
                Str = "تربيت معلم روستايي چهارساله"
            Case _All_Course.MarakezTarbiatMoalemAli
                Str = "مراکز تربيت معلم عالي"
            Case _All_Course.AmoazshKadeFani
                Str = "آموزشکده  فني"
            Case _All_Course.zemKhedmat
                Str = "ضمن  خدمت"
            Case _All_Course.DaneshgahFarhangian
                Str = "دانشگاه فرهنگيان"
            Case _All_Course.EbtedaiiDoreAval
                Str = "ابتدائي دوره اول"
            Case _All_Course.EbtedaiiDoreDovom
                Str = "ابتدايي دوره دوم"
            ' These two labels start with an asterisk that is part of the literal. It reaches
            ' callers unless _FixFarsi_Hokm changes it.
            Case _All_Course.TarbiatDabirFaniStar
                Str = "*تربيت دبيري فني"
            Case _All_Course.MotahedKhedmatDabiriStar
                Str = "*متعهدخدمت دبيري"
            Case _All_Course.MotevaseteDorAval
                Str = "متوسطه دوره اول"
            Case _All_Course.Edari
                Str = "اداري"
            Case _All_Course.KarDanesh
                Str = "کار دانش"
            Case _All_Course.PishDaneshgahi
                Str = "پيش دانشگاهي"
            Case _All_Course.KardaniPivasteh
                Str = "کارداني پيوسته"
            Case _All_Course.kodakestanEstesnaii
                Str = "کودکستان استثنايي"
            Case _All_Course.EbtedaiiEstesnaii
                Str = "ابتدايي استثنايي"
            Case _All_Course.rahnamiEstesnaii
                Str = "راهنمايي  استثنايي"
            Case _All_Course.MotevasteEstesnaii
                Str = "متوسطه  استثنايي"
            Case _All_Course.FaniEstesnaii
                Str = "فني استثنايي"
            Case _All_Course.MotevaseteHerfeiiEstesnaii
                Str = "متوسطه حرفه  اي استثنايي"
            Case _All_Course.PishDaneshgahiEstesnaii
                Str = "پيش دانشگاهي استثنايي"
            Case _All_Course.KarDaneshEstesnaii
                Str = "کاردانش استثنايي"
            Case _All_Course.EdariEstesnaii
                Str = "اداري استثنايي"
            ' The remaining cases map members whose labels name administrative deputy offices
            ' rather than school levels. They still share this same lookup, so whatever displays a
            ' course list built from this enum shows them alongside the levels.
            Case _All_Course.MoavenatAmozeshMotevaseteh
                Str = "معاونت آموزش متوسطه"
            Case _All_Course.MoavenatMosharekatHaiMardomi
                Str = "معاونت مشارکتهاي مردمي ومدا"
            Case _All_Course.MoavenatBanameRiziNiroieEnsani
                Str = "معاونت نرم افزار  ريزي ونيروي ان"
            Case _All_Course.MoamnatOmorShahed
                Str = "معاونت شاهدوايثارگران وامو"
            Case _All_Course.MohavenatPoshtibani
                Str = "معاونت پشتيباني"
            Case _All_Course.RahnamiPishHerfeiEstesnaii
                Str = "راهنمايي پيش حرفه اي استثنايي"
            Case _All_Course.EbtedaiiDoreAvalEstesnaii
                Str = "ابتدايي دوره اول استثنايي"
            Case _All_Course.EbtedaiiDoreDovomEstesnaii
                Str = "ابتدايي دوره دوم استثنايي"
            Case _All_Course.MotevaseteDorAvalEstesnaii
                Str = "متوسطه دوره اول استثنايي"
            Case _All_Course.MotevaseteDorAvalPishHerfeiiEstesnaii
                Str = "متوسطه دوره اول پيش حرفه اي استثنائي"
        End Select
        ' Only a matched label goes through _FixFarsi_Hokm. An unmatched value skips the helper
        ' entirely and yields Nothing, so callers must handle a null result.
        If Str <> String.Empty Then
            Return _FixFarsi_Hokm(Str)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Short three-value lookup for _Course. Each case returns immediately, and these labels are
    ''' not passed through any Farsi fixing helper, unlike GetString_All_Course.
    ''' </summary>
    Public Shared Function GetString_Course(ByVal _Var_Course As ClsGlobal._Course) As String
        Select Case _Var_Course
            Case _Course._Ebtedai
                Return "ابتدایی"
            Case _Course._Motavaseteh
                Return "متوسطه"
            Case _Course._Edari
                Return "اداری"

            ' Any _Course value other than the three listed, including one cast from an
            ' out-of-range integer, yields Nothing.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Maps _Post_Maghamat to the Persian title of a group of official posts. The long titles are
    ''' returned exactly as written, with no trimming or helper call.
    ''' </summary>
    Public Shared Function GetString_Post_Maghamat(ByVal _Var_Post_Maghamat As ClsGlobal._Post_Maghamat) As String
        Select Case _Var_Post_Maghamat
            Case _Post_Maghamat._Moavene_Aval_RoasaieGhova : Return "معاون اول رئيس جمهور،نواب رئيس مجلس شوراي اسلامي واعضا شوراي نگهبان"
            Case _Post_Maghamat._Moavenin_Roasa : Return "وزرا،نمايندگان مجلس شوراي اسلامي ومعاونين رئيس جمهور"
            Case _Post_Maghamat._Moavenin_Vozara : Return "معاونين وزرا"
            Case _Post_Maghamat._Ostandaran_Sofara : Return "استانداران و سفرا"
            Case _Post_Maghamat._RoasaieGhova : Return "رؤساي سه قوه"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Labels the four ways a _Selected_Hokm_For_Bedehi value picks which order is used for a debt
    ''' calculation. Unlisted values give Nothing.
    ''' </summary>
    Public Shared Function GetString_Selected_Hokm_For_Bedehi(ByVal _Var_Selected_Hokm_For_Bedehi As _Selected_Hokm_For_Bedehi) As String
        Select Case _Var_Selected_Hokm_For_Bedehi
            Case _Selected_Hokm_For_Bedehi._Change : Return "تغییر صندوق"
            Case _Selected_Hokm_For_Bedehi._First : Return "نخستین حکم رسمی"
            Case _Selected_Hokm_For_Bedehi._Last_Hokm : Return "آخرین حکم اشتغال"
            Case _Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request : Return "آخرین حکم قبل از تقاضا"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Gives the label for the two _Type_Descrypt choices, _Asc and _AscW. The function only names
    ''' the choice and performs no conversion itself.
    ''' </summary>
    Public Shared Function GetString_Type_Descrypt(ByVal _Var_Type_Descrypt As _Type_Descrypt) As String
        Select Case _Var_Type_Descrypt
            Case _Type_Descrypt._Asc : Return "حرفی"
            Case _Type_Descrypt._AscW : Return "لغتی"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Returns a sentence that explains each rounding mode to the user. Nothing here rounds a
    ''' number; the text only describes the rule chosen elsewhere.
    ''' </summary>
    Public Shared Function GetString_TypeRound(ByVal _Var_TypeRound As _TypeRound) As String
        Select Case _Var_TypeRound
            ' The _Round text describes half-up rounding on the first decimal digit. Read that
            ' way, 12.6 would become 13 and 12.3 would become 12, while _Ceiling always moves up
            ' and _Floor always moves down.
            Case _TypeRound._Round : Return "اگر اولین رقم اعشار 5،6،7،8 یا 9 باشد اولین عدد غیر اعشاری بزرگتر و اگر 1،2،3 یا 4 بود اولین عدد غیر اعشاری کوچکتر در نظر گرفته شود"
            Case _TypeRound._Ceiling : Return "اولین عدد غیر اعشاری بزرگتر در نظر گرفته شود"
            Case _TypeRound._Floor : Return "اولین عدد غیر اعشاری کوچکتر در نظر گرفته شود"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Labels the three bases for the amount used in a debt calculation: an average over the last
    ''' two years of form 580, the last order's total subject to deductions, or the last form-580
    ''' total.
    ''' </summary>
    Public Shared Function GetString_Type_Fi_Hokm_Calc_For_Calc_Bedehi(ByVal _Var_Type_Fi_Hokm_Calc_For_Calc_Bedehi As _Type_Fi_Hokm_Calc_For_Calc_Bedehi) As String
        Select Case _Var_Type_Fi_Hokm_Calc_For_Calc_Bedehi
            Case _Type_Fi_Hokm_Calc_For_Calc_Bedehi._AverageForm580 : Return "میانگین احکام دو سال آخر فرم 580"
            Case _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm : Return "مجموع حقوق و مزایای مشمول کسور آخرین حکم"
            Case _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokmForm580 : Return "مجموع مبالغ آخرین حکم فرم 580"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names the three purposes a _Type_FormFiveOne value can represent. The labels are returned
    ''' exactly as written.
    ''' </summary>
    Public Shared Function GetString_Type_FormFiveOne(ByVal _Var_Type_FormFiveOne As _Type_FormFiveOne) As String
        Select Case _Var_Type_FormFiveOne
            Case _Type_FormFiveOne._For_VaghfehKhedmati : Return "وقفه خدمتی"
            Case _Type_FormFiveOne._For_CurrentHokm : Return "حکم جاری"
            Case _Type_FormFiveOne._For_BedehiKosor : Return "بدهی کسور"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Maps retirement-order change types (establishing, increasing, reducing or cutting family and
    ''' child allowances) to labels. The parameter is named _Var_TypeIFS even though its type is
    ''' _TypeHokmBazneshastegi.
    ''' </summary>
    Public Shared Function GetString_TypeHokmBazneshastegi(ByVal _Var_TypeIFS As _TypeHokmBazneshastegi) As String
        Select Case _Var_TypeIFS
            Case _TypeHokmBazneshastegi._AfzayeshOlad : Return "افزايش اولاد"
            Case _TypeHokmBazneshastegi._BargharariAele : Return "برقراري حق عائله مندي"
            Case _TypeHokmBazneshastegi._BargharariOlad : Return "برقراري كمك هزينه اولاد"
            Case _TypeHokmBazneshastegi._GhateAele : Return "قطع حق عائله مندي"
            Case _TypeHokmBazneshastegi._KaheshOlad : Return "كاهش كمك هزينه اولاد"
            Case _TypeHokmBazneshastegi._GhateOlad : Return "قطع كمك هزينه اولاد"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Token side of the _TypeIFS pair: _And gives "AND" and _Or gives "OR" in upper case, suited
    ''' to joining conditions in a query string. GetString_TypeIFS gives the on-screen label for the
    ''' same value.
    ''' </summary>
    Public Shared Function GetString_TypeIFS_Values(ByVal _Var_TypeIFS As _TypeIFS) As String
        Select Case _Var_TypeIFS
            Case _TypeIFS._And : Return "AND"
            Case _TypeIFS._Or : Return "OR"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Label side of the _TypeIFS pair, returning Persian conjunctions for display. Keep its cases
    ''' in step with GetString_TypeIFS_Values so a shown choice and its token always agree.
    ''' </summary>
    Public Shared Function GetString_TypeIFS(ByVal _Var_TypeIFS As _TypeIFS) As String
        Select Case _Var_TypeIFS
            ' This literal carries a leading space while the _Or label does not, so text built by
            ' concatenating these labels spaces the two cases differently.
            Case _TypeIFS._And : Return " و"
            Case _TypeIFS._Or : Return "یا"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Label side of the _IF pair, giving Persian wording for each comparison kind.
    ''' GetString_IFS_Values gives the token for the same member, so add any new member to both.
    ''' </summary>
    Public Shared Function GetString_IFS(ByVal _Var_IFS As _IF) As String
        Select Case _Var_IFS
            Case _IF._Contains : Return "شامل"
            Case _IF._Equal : Return "مساوی"
            Case _IF._Greater : Return "بزرگ تر"
            Case _IF._GreaterEqual : Return "بزرگ تر و مساوی"
            Case _IF._Lower : Return "كوچك تر"
            Case _IF._LowerEqual : Return "كوچك تر و مساوی"
            Case _IF._NotEqual : Return "مخالف"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Token side of the _IF pair. Each member maps to a fixed operator string, and the result is
    ''' returned unchanged for the caller to place in an expression.
    ''' </summary>
    Public Shared Function GetString_IFS_Values(ByVal _Var_IFS As _IF) As String
        Select Case _Var_IFS
            ' _Contains yields the word "contain" instead of a symbol, so anything assembling an
            ' expression from these tokens cannot treat it like the comparison operators.
            Case _IF._Contains : Return "contain"
            Case _IF._Equal : Return "="
            ' The symbols are paired as written: _Greater gives "<", _GreaterEqual "<=", _Lower
            ' ">" and _LowerEqual ">=". Anything that places operands around these tokens depends
            ' on this exact pairing.
            Case _IF._Greater : Return "<"
            Case _IF._GreaterEqual : Return "<="
            Case _IF._Lower : Return ">"
            Case _IF._LowerEqual : Return ">="
            Case _IF._NotEqual : Return "<>"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Gives the Persian header text for each _Columns_All member. The members are grouped by
    ''' suffix, such as _TbDBedehiKosor, _HokmLastTwoYear, _Tbone to _TbFour and _TbVares, one group
    ''' per record kind. Unlike GetString_All_Course, no Farsi fixing is applied.
    ''' </summary>
    Public Shared Function GetString_Columns_All(ByVal _Var_Columns_All As _Columns_All) As String

        Select Case _Var_Columns_All
            ' The first block covers personal, employment, bank and contact fields of the main
            ' person record. Their labels carry no suffix that names a group.
            Case _Columns_All._Code : Return "شماره پرسنلی"
            Case _Columns_All._Name : Return "نام"
            Case _Columns_All._Family : Return "نام خانوادگی"
            Case _Columns_All._NFather : Return "نام پدر"
            Case _Columns_All._CMeli : Return "كد ملی"
            Case _Columns_All._ShSh : Return "شماره شناسنامه"
            Case _Columns_All._serialSh : Return "سریال شناسنامه"
            Case _Columns_All._DtBorn : Return "تاریخ تولد"
            Case _Columns_All._MSodor : Return "محل صدور"
            Case _Columns_All._Jensiat : Return "جنسیت"
            Case _Columns_All._madrak : Return "مدرك تحصیلی"
            Case _Columns_All._DtMadrak : Return "تاریخ اخذ مدرك تحصیلی"
            Case _Columns_All._ReshteMadrak : Return "رشته تحصیلی"
            Case _Columns_All._Isar : Return "وضعیت ایثارگری"
            Case _Columns_All._Estekhdam : Return "نوع صندوق بازنشستگی"
            Case _Columns_All._dtEstekhdam : Return "تاریخ عضویت صندوق"
            Case _Columns_All._Raste : Return "رسته"

            Case _Columns_All._Post : Return "پست"
            Case _Columns_All._Rotbe : Return "رتبه شغلی"
            Case _Columns_All._Tabaghe : Return "طبقه شغلی"
            Case _Columns_All._Bimeh : Return "تمایا به بیمه تكمیلی"
            Case _Columns_All._MsBargharari : Return "مستند فرم برقراری حقوق"
            Case _Columns_All._dtBazneshastegi : Return "تاریخ بازنشستگی"
            Case _Columns_All._DtFot : Return "تاریخ فوت"
            Case _Columns_All._DtBargharari : Return "تاریخ فرم برقراری حقوق"
            Case _Columns_All._mBargharariHoghogh : Return "محل فرم برقراری حقوق"
            Case _Columns_All._Nbank : Return "نام بانك"
            Case _Columns_All._ShHesab : Return "شماره حساب"
            Case _Columns_All._Nshobe : Return "نام شعبه"
            Case _Columns_All._Cshobe : Return "كد شعبه"
            Case _Columns_All._Adress : Return "آدرس"
            Case _Columns_All._Tel : Return "شماره تلفن"
            Case _Columns_All._Mob : Return "شماره موبایل"
            Case _Columns_All._kPosti : Return "كد پستی"
            Case _Columns_All._ShMostakhdem : Return "شماره مستخدم"
            Case _Columns_All._Sabghe : Return "سال سابقه بازنشستگی"
            Case _Columns_All._Tedad : Return "تعداد افراد تحت پوشش بیمه تكمیلی"
            Case _Columns_All._Month : Return "ماه سابقه بازنشستگی"
            Case _Columns_All._Day : Return "روز سابقه بازنشستگی"
            Case _Columns_All._SeriHarf : Return "حروف سری شناسنامه"
            Case _Columns_All._SeriNumber : Return "عدد سری شناسنامه"
            Case _Columns_All._StateBaz : Return "وضعیت بازنشستگی"
            Case _Columns_All._MBorn : Return "محل تولد"
            Case _Columns_All._TypeEstekhdam : Return "نوع استخدام"
            Case _Columns_All._SalTagrobe : Return "سال سابقه تجربی"
            Case _Columns_All._MahTagrobe : Return "ماه سابقه تجربی"
            Case _Columns_All._RozTagrobe : Return "روز سابقه تجربی"
            Case _Columns_All._SnDaftarKol : Return "شماره دفتر كل"
            Case _Columns_All._SnForm : Return "شماره دبیرخانه فرم 580"
            Case _Columns_All._DtForm : Return "تاریخ دبیرخانه فرم 580"
            Case _Columns_All._GorohTashvighi : Return "گروه تشویقی"
            Case _Columns_All._GorohErfaghi : Return "گروه ارفاقی"
            Case _Columns_All._ID_Mantaghe : Return "كد منطقه"
            Case _Columns_All._Mabna : Return "مبنای محاسبه بدهی كسور بازنشستگی"
            Case _Columns_All._Sahm_Mostakhdem : Return "حقوق نخستین حكم عضویت صندوق بازنشستگی"
            Case _Columns_All._sal : Return "مجموع سال های قابل محاسبه"
            Case _Columns_All._mah : Return "مجموع ماه های قابل محاسبه"
            Case _Columns_All._roz : Return "مجموع روز های قابل محاسبه"
            Case _Columns_All._Type_Bedhi : Return "نوع قانون"
            Case _Columns_All._Sn_HBedehiKosor : Return "شماره دبیرخانه"
            Case _Columns_All._Dt_HBedehiKosor : Return "تاریخ دبیرخانه"
            Case _Columns_All._DtSodor_HBedehiKosor : Return "تاریخ صدور"
            Case _Columns_All._TedadGhest : Return "تعداد قسط"
            Case _Columns_All._FiGhest : Return "مبلغ هر قسط"
            Case _Columns_All._Status : Return "وضعیت"
            Case _Columns_All._Sahm_Mostakhdem_H : Return "مبلغ به حروف"
            ' Members ending in _TbDBedehiKosor label the start, end, description and
            ' year/month/day length of a non-official service period.
            Case _Columns_All._DtStart_TbDBedehiKosor : Return "تاریخ شروع خدمت غیر رسمی"
            Case _Columns_All._DtEnd_TbDBedehiKosor : Return "تاریخ پایان خدمت غیر رسمی"
            Case _Columns_All._Sharhe_TbDBedehiKosor : Return "شرح خدمت غیر رسمی"
            Case _Columns_All._sal_TbDBedehiKosor : Return "سال مدت خدمت غیر رسمی"
            Case _Columns_All._mah_TbDBedehiKosor : Return "ماه مدت خدمت غیر رسمی"
            Case _Columns_All._roz_TbDBedehiKosor : Return "روز مدت خدمت غیر رسمی"
            Case _Columns_All._Type : Return "نوع خدمت غیر رسمی"
            Case _Columns_All._Dt_Register : Return "تاریخ ثبت"
            Case _Columns_All._Sn_Govahi : Return "شماره گواهی خدمت غیر رسمی"
            Case _Columns_All._Dt_Sodor_Govahi : Return "تاریخ صدور گواهی خدمت غیر رسمی"
            ' The _HokmLastTwoYear block and the allowance members that follow label the date
            ' range and pay components of an order. _MSum gives the label for the order total.
            Case _Columns_All._DtStart_HokmLastTwoYear : Return "تاریخ شروع حكم"
            Case _Columns_All._DtEnd_HokmLastTwoYear : Return "تاریخ پایان حكم"
            Case _Columns_All._Per : Return "مدت"
            Case _Columns_All._Shoghl : Return "حق شغل"
            Case _Columns_All._FogholadeModiriat : Return "فوق العاده مدیریت"
            Case _Columns_All._Shaghel : Return "حق شاغل"
            Case _Columns_All._TafavotTatbigh : Return "تفاوت تطبیق"
            Case _Columns_All._FogholadeIsargari : Return "فوق العاده ایثارگری"
            Case _Columns_All._KhGang : Return "خدمت در مناطق جنگی"
            Case _Columns_All._Barjestegi : Return "فوق العاده برجستگی"
            Case _Columns_All._FogholadeShoghl : Return "فوق العاده شغل"
            Case _Columns_All._FogholadeSakhtiKar : Return "فوق العاده سختی كار"
            Case _Columns_All._Tadil : Return "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
            ' These two members get the generic labels "other 1" and "other 2" whatever their
            ' member names suggest, so the names are not a guide to the header text shown.
            Case _Columns_All._FogholadeIsargari51 : Return "سایر 1"
            Case _Columns_All._MabeoTefavoteT2BandZM87Isaragran : Return "سایر 2"
            Case _Columns_All._Vige : Return "فوق العاده ویژه"
            Case _Columns_All._MSum : Return "مجموع حكم"
            Case _Columns_All._Sal_HokmLastTwoYear : Return "سال محاسبه"
            Case _Columns_All._Status_HokmLastTwoYear : Return "وضعیت حكم"
            Case _Columns_All._Type_HokmLastTwoYear : Return "نوع"
            ' The _Tbone to _TbFour blocks repeat one pattern: description, start and end dates,
            ' then day, month and year counts. Extra fields are added where a group needs them,
            ' such as receipt data in _TbFour.
            Case _Columns_All._Sharhe_Tbone : Return "شرح سابقه خدمت"
            Case _Columns_All._StartDate_Tbone : Return "تاریخ شروع سابقه خدمت"
            Case _Columns_All._EndDate_Tbone : Return "تاریخ پایان سابقه خدمت"
            Case _Columns_All._Days_Tbone : Return "تعداد روز سابقه خدمت"
            Case _Columns_All._Month_Tbone : Return "تعداد ماه سابقه خدمت"
            Case _Columns_All._Years_Tbone : Return "تعداد سال سابقه خدمت"
            Case _Columns_All._SharheBime_Tbone : Return "شرح پرداخت بیمه سابقه خدمت"
            Case _Columns_All._DaysBime_Tbone : Return "تعداد روز پرداخت بیمه سابقه خدمت"
            Case _Columns_All._MonthsBime_Tbone : Return "تعداد ماه پرداخت بیمه سابقه خدمت"
            Case _Columns_All._YearsBime_Tbone : Return "تعداد سال پرداخت بیمه سابقه خدمت"
            Case _Columns_All._Sharhe_TbTwo : Return "شرح سوابق خاص خدمتی"
            Case _Columns_All._StartDate_TbTwo : Return "تاریخ شروع سوابق خاص خدمتی"
            Case _Columns_All._EndDate_TbTwo : Return "تاریخ پایان سوابق خاص خدمتی"
            Case _Columns_All._Days_TbTwo : Return "تعداد روز سوابق خاص خدمتی"
            Case _Columns_All._Months_TbTwo : Return "تعداد ماه سوابق خاص خدمتی"
            Case _Columns_All._Years_TbTwo : Return "تعداد سال سوابق خاص خدمتی"
            Case _Columns_All._Sharhe_TbThree : Return "شرح سوابق عدم حضور"
            Case _Columns_All._StartDate_TbThree : Return "تاریخ شروع سوابق عدم حضور"
            Case _Columns_All._EndDate_TbThree : Return "تاریخ پایان سوابق عدم حضور"
            Case _Columns_All._Days_TbThree : Return "تعداد روز سوابق عدم حضور"
            Case _Columns_All._Months_TbThree : Return "تعداد ماه سوابق عدم حضور"
            Case _Columns_All._Years_TbThree : Return "تعداد سال سوابق عدم حضور"
            Case _Columns_All._AccetedInSanavat_TbThree : Return "قابل احتساب در سابقه"
            Case _Columns_All._Sharhe_TbFour : Return "شرح پرداخت كسورات بازنشستگی"
            Case _Columns_All._StartDate_TbFour : Return "تاریخ شروع مدت موردنظر پرداخت كسورات بازنشستگی"
            Case _Columns_All._EndDate_TbFour : Return "تاریخ پایان مدت موردنظر پرداخت كسورات بازنشستگی"
            Case _Columns_All._Days_TbFour : Return "تعداد روز پرداخت كسورات بازنشستگی"
            Case _Columns_All._Months_TbFour : Return "تعداد ماه پرداخت كسورات بازنشستگی"
            Case _Columns_All._Years_TbFour : Return "تعداد سال پرداخت كسورات بازنشستگی"
            Case _Columns_All._DayToDay_TbFour : Return "مجموع روز پرداخت كسورات بازنشستگی"
            Case _Columns_All._DtMadrak_TbFour : Return "تاریخ فیش پرداخت كسورات بازنشستگی"
            Case _Columns_All._SnMadrak_TbFour : Return "شماره فیش پرداخت كسورات بازنشستگی"
            Case _Columns_All._DtVariz_TbFour : Return "تاریخ واریز فیش پرداخت كسورات بازنشستگی"
            Case _Columns_All._Tozih_TbFour : Return "توضیحات پرداخت كسورات بازنشستگی"
            Case _Columns_All._Bedhi_TbFour : Return "نوع پرداخت كسورات بازنشستگی"
            Case _Columns_All._MabKsr_TbFour : Return "مبنای محاسبه كسورات بازنشستگی"
            ' Members ending in _TbVares label heir records, from identity through bank details to
            ' the heir's share in _Sahm_TbVares.
            Case _Columns_All._Name_TbVares : Return "نام وراث"
            Case _Columns_All._Family_TbVares : Return "نام خانوادگی وراث"
            Case _Columns_All._NFather_TbVares : Return "نام  پدر وراث"
            Case _Columns_All._Code_TbVares : Return "كد ملی وراث"
            Case _Columns_All._ShSh_TbVares : Return "شماره شناسنامه وراث"
            Case _Columns_All._MSodor_TbVares : Return "محل صدور شناسنامه وراث"
            Case _Columns_All._DtBorn_TbVares : Return "تاریخ تولد وراث"
            Case _Columns_All._Nesbat_TbVares : Return "نسبت وراث"
            Case _Columns_All._Jensiat_TbVares : Return "جنسیت وراث"
            Case _Columns_All._Danesh_TbVares : Return "وضعیت دانجویی وراث"
            Case _Columns_All._Bandg_TbVares : Return "وضعیت بند ج وراث"
            Case _Columns_All._Nbank_TbVares : Return "نام  بانك وراث"
            Case _Columns_All._ShHesab_TbVares : Return "شماره حساب وراث"
            Case _Columns_All._shobe_TbVares : Return "شعبه بانك وراث"
            Case _Columns_All._Cshobe_TbVares : Return "كد شعبه وراث"
            Case _Columns_All._Shahrestan_TbVares : Return "شهرستان وراث"
            Case _Columns_All._Sahm_TbVares : Return "سهم وراث"
            ' Any unlisted _Columns_All member gives Nothing, so a caller using this as a grid or
            ' report header must handle a null header.
            Case Else : Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' Labels the post named in an appointment notice. Unlike the other lookups, an unmatched value
    ''' does not return Nothing: Str stays String.Empty and is still handed to _FixFarsi.
    ''' </summary>
    Public Shared Function GetString_Post_Eblagh(ByVal _Var_Post_Eblagh As _Post_Eblagh) As String
        ' Starting from String.Empty means _FixFarsi always receives a non-null argument, even
        ' when no case matches.
        Dim Str As String = String.Empty
        Select Case _Var_Post_Eblagh
            Case _Post_Eblagh._Amozegar : Str = "آموزگار"
            Case _Post_Eblagh._Dabir : Str = "دبیر"
            Case _Post_Eblagh._HonarAmoz : Str = "هنرآموز"
            Case _Post_Eblagh._MorabiTarbiati_Ebtedai : Str = "مربی امور تربیتی ابتدایی"
            Case _Post_Eblagh._MorabiTarbiati_Motevasete : Str = "مربی امور تربیتی متوسطه"
            Case _Post_Eblagh._MorabiTarbiati_Rahnami : Str = "مربی امور تربیتی راهنمایی"
            Case _Post_Eblagh._MorabiTarbiati_Rahnami : Str = "مربی امور تربیتی راهنمایی"
            Case _Post_Eblagh._MoraghebSalamat : Str = "مراقب سلامت مدارس"
            Case _Post_Eblagh._MoshaverTahsili : Str = "مشاور تحصیلی"
        End Select
        ' Every path, matched or not, ends in _FixFarsi, so the result is whatever that helper
        ' returns for the collected text.
        Return _FixFarsi(Str)
    End Function
    ''' <summary>
    ''' Token side of the _TypeConection pair: _And gives an inner join clause and _Or a left outer
    ''' join. The returned text is the join keyword only, with no table or ON condition.
    ''' </summary>
    Public Shared Function GetString_TypeConection_Values(ByVal _Var_TypeConection As _TypeConection) As String
        Select Case _Var_TypeConection
            ' The member names follow the AND/OR naming of _TypeIFS, while the text returned is a
            ' join type, so search by the returned clause rather than the member name.
            Case _TypeConection._And : Return "Inner join"
            Case _TypeConection._Or : Return "Left Outer join"
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Label side of the _TypeConection pair, returning Persian conjunctions to show the user.
    ''' Unlike GetString_TypeIFS, the _And label here has no leading space.
    ''' </summary>
    Public Shared Function GetString_TypeConection(ByVal _Var_TypeConection As _TypeConection) As String
        Select Case _Var_TypeConection
            Case _TypeConection._And : Return "و"
            Case _TypeConection._Or : Return "یا"
            Case Else : Return Nothing
        End Select
    End Function
#End Region

End Class
