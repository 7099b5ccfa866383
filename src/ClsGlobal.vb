' Holds program-wide state as Public Shared fields. These include column-name strings, default
' percentages, rounding modes, and show/calculate flags and start dates that choose among
' alternative calculation rules for Form580 and related forms. They also hold the session's
' current user, unit, year and region. Every field is mutable and shared, so a value set anywhere
' is seen by every later reader for the life of the process. Two builders return T-SQL text that
' wraps a column or parameter in SQL Server's EncryptByPassPhrase or DecryptByPassPhrase with
' ClsDataBase._Keys as the passphrase; callers splice that text into commands and must supply any
' @parameter it names. A last helper turns a _Type_FormAzkarOftadegi value into label text.
Imports System.Security.Cryptography
Imports System.io
Imports System.Data.SqlClient
Partial Public Class ClsGlobal
    Public Shared _HashNumberCalrorio As String = "0"
    ''' <summary>
    ''' Separators are kept as Strings rather than Char, and like every field here they are writable
    ''' at run time, so a change affects all later readers.
    ''' </summary>
    Public Shared _Dt_Seplator As String = "/"
    Public Shared _Double_Seplator As String = "."
    Public Shared _Type_Software As Integer = 1
#Region "نام فیلدها جدول ها"
    ''' <summary>
    ''' Each field holds the text of a column name so queries can refer to the field instead of a
    ''' literal. _NameHesab, _FamilyHesab and _NameMshesab all hold "Mshesab" but are separate
    ''' fields, so changing one leaves the others as they are.
    ''' </summary>
    Public Shared _InfoHokm As String = "InfoHokm"
    Public Shared _NameModir As String = "Modir"
    Public Shared _NamePostModir As String = "PostModir"
    Public Shared _NameDastgah As String = "Dastgah"
    Public Shared _NameCDastgah As String = "CDastgah"
    Public Shared _NameMantaghe As String = "Mantaghe"
    Public Shared _NameNedari As String = "Nedari"
    Public Shared _NamePostHerasat As String = "PostHerasat"
    Public Shared _NameMsHerasat As String = "MsHerasat"
    Public Shared _NamePostMisarel As String = "PostMisarel"
    Public Shared _NameMsMisarel As String = "MsMisarel"
    Public Shared _NameMisarel As String = "NameMisarel"
    Public Shared _FamilyMisarel As String = "FamilyMisarel"
    Public Shared _NameHesab As String = "Mshesab"
    Public Shared _FamilyHesab As String = "Mshesab"
    Public Shared _NamePosthesab As String = "Posthesab"
    Public Shared _NameMshesab As String = "Mshesab"
    Public Shared _NameOstan As String = "Ostan"
    Public Shared _NameShahrestan As String = "Shahrestan"
    Public Shared _NameOstanHogh As String = "OstanHogh"
    Public Shared _NameShahrestanHogh As String = "ShahrestanHogh"
    Public Shared _NameZiHesab As String = "NameZiHesab"
    Public Shared _FamilyZiHesab As String = "FamilyZiHesab"
    Public Shared _PostZiHesab As String = "PostZiHesab"
    Public Shared _NameMsVahed As String = "MsVahed"
    Public Shared _NameVahed As String = "Vahed"
    Public Shared _NamePostMsVahed As String = "PostMsVahed"
    Public Shared _NameCurrentDate As String = "CurrentDate"
    ''' <summary>
    ''' Unlike _NameCurrentDate, which holds a name, this holds a value as a String and starts at
    ''' "0".
    ''' </summary>
    Public Shared _CurrentDate As String = "0"
    Public Shared _AvHogh As String = "AvHogh"
    Public Shared _Hogh As String = "Hogh"
#End Region
    Public Shared _Exe_Year As Integer = 1393

#Region "دو متغیر برای درصد ها استفاده شود جاده های حقوق"
    ''' <summary>
    ''' All seven percentages default to 10 and are Integer, so only whole percentages can be held.
    ''' </summary>
    Public Shared _Darsad_FogholadeBarjestegi As Integer = 10
    Public Shared _Darsad_FogholadeSakhtiKar As Integer = 10
    Public Shared _Darsad_Mahromiat_Az_Tashilat As Integer = 10
    Public Shared _Darsad_Badi_Ab_O_Hava As Integer = 10
    Public Shared _Darsad_Rosta As Integer = 10
    Public Shared _Darsad_Navar_Marzi As Integer = 10
    Public Shared _Darsad_JazbManateghMahrom As Integer = 10
#End Region

#Region "تنظیمات آنی فرم ها"
    ''' <summary>
    ''' Visibility settings use the _Visible enum and both start hidden; the Boolean settings below
    ''' start False.
    ''' </summary>
    Public Shared _Form580_ShowHeaderPrs_IN_Form2 As _Visible = _Visible.Hide
    Public Shared _Form5802_Hoghogh As _Visible = _Visible.Hide
    Public Shared _Form580_Sanavat_Automatic As _Form580_AutomaticSanavat = _Form580_AutomaticSanavat._Disable
    Public Shared _Form580_Show_Sn_Dt_Form As Boolean = False
    Public Shared _Form_Five_One_Show_Sn_Dt_Form As Boolean = False
    Public Shared _BedehiKosor_Show_Sn_Dt_Form As Boolean = False
#End Region


    Public Shared _BedehiKosor_Simple As Boolean = True

    Public Shared _Tabigh_Sum_All_Item As Boolean = True
    ' اگر بخواهیم برای بازنشسته نشان بدهد
    Public Shared _CurrentUser As Int64 = -1
    Public Shared _Current_DataBase As _TypeDataBase = _TypeDataBase.Network

    Public Shared _Current_Software As _Faraiand = _Faraiand.Bazneshastegi
    Public Shared _Current_Vahed As Int64 = -1
    Public Shared _Show_Maratabe As Boolean = True
    Public Shared _CurrentYears As Int64 = -1
    ''' <summary>
    ''' -1 is stored even though the type is the _Manategh enum, so the starting value need not
    ''' match any named member.
    ''' </summary>
    Public Shared _CurrentMantaghe As _Manategh = -1

    Public Shared _BedehiKosor_Print_Pish As Boolean = False
    Public Shared _BedehiKosor_Print_OK As Boolean = False
    Public Shared _BedehiKosor_TopSnDtDarbirKhane As Boolean = False

    Public Shared _PrintOKForm580 As Boolean = False

    Public Shared _Form_Five_One_VaghfeKhedmati_PrintOK As Boolean = True
    Public Shared _IsConnectPajohesh As Boolean = False
    Public Shared _BedehiKosor_IsConnectPajohesh As Boolean = False

    Public Shared _Num_Rotbe As Integer = 9
#Region "تنظیمات فرم شماره 2"
    ' برای تبصیر 1امت 230بازنشسته عادی اگر بخواهیم سنوات را با فرمول فرم 2 و بخش بیمه 36ماه محاسبه نمائیم این حالت را true قرار دهید
    Public Shared _Form580_Calc_Sanavat_InForm2_By_Bime_36 As Boolean = False
#End Region
    Public Shared _Execute_109 As Boolean = False
#Region "فرم 580"
#Region "فوق العاده شغل"
    Public Shared _Form580_FogholadeSakhtiKar_Defined As Boolean = False
    Public Shared _Form580_FogholadeModiriat_Defined As Boolean = False
    Public Shared _ViewDataHokm As Boolean = False
    Public Shared _Form580_HadeaghlDaryafti_By_Last_Year As Boolean = False
#Region "در عمل فوق العاده شغل برای سالی که کارمزدی منعکس نشده است صفر در نظر گرفته می شود و محاسبات بر مبنای آن انجام می شود اما کار درستی نمی باشد"
    ' برای عمل به تبصره 2 حتما از همین نظر گرفته شود
    Public Shared _Form580_Shoghl_Calc_All_By_Mutiply_1 As Boolean = False
    Public Shared _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige As Boolean = False
    Public Shared _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi As Boolean = False
    Public Shared _Form580_Shoghl_Hokm_Mabna_Calc_by_Option As Boolean = False
    Public Shared _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 As Boolean = False

#End Region
    ''' <summary>
    ''' Each quantity has its own rounding mode, so switching one (for example to another _TypeRound
    ''' member) does not affect the others; all start at _Round.
    ''' </summary>
    Public Shared _Form580_Shoghl_Score_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_Shoghl_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_Average_Hoghogh_RoundType As _TypeRound = _TypeRound._Round

#End Region
#Region "فوق العاده ویژه"
    ''' <summary>
    ''' Among the Vige options, this one and none of the others shown here starts True, so it is the
    ''' rule in force unless settings change it.
    ''' </summary>
    Public Shared _Form580_Vige_Calc_By_LastZaribYear As Boolean = True
    Public Shared _Form580_Vige_Calc_By_TafavotTatbigh As Boolean = False
    Public Shared _Form580_Vige_Calc_By_Software As Boolean = False
    Public Shared _Form580_Vige_Calc_By_Shoghl_1 As Boolean = False
    Public Shared _Form580_Vige_NoCalc_Show_Alert As Boolean = False

    Public Shared _Form580_Vige_By_KhGang As Boolean = False
    Public Shared _Form580_Vige_Hokm_Mabna_Calc_by_Option As Boolean = False
    Public Shared _Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi As Boolean = False
    Public Shared _Form580_Vige_Calc_1400_By_Zarib_1399 As Boolean = False
    Public Shared _Form580_Vige_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_Vige_For_Education_By_Max_Score As Boolean = False

#Region "تنظيمات تعميم ويژه"
    Public Shared _Form580_Vige_Calc_By_Tarmim As Boolean = False
    ''' <summary>
    ''' Date settings in this class are eight-digit Int64 values such as 19991230 and 14010701, not
    ''' DateTime values; most _From_Date fields start at 19991230.
    ''' </summary>
    Public Shared _Form580_Vige_Calc_By_Tarmim_From_Date As Int64 = 19991230
#End Region
#End Region
#Region "طبقه شغلی"
    Public Shared _Form580_TafavotTatbigh_By_FirstHokm88 As Boolean = False
    Public Shared _Form580_Shaghel_Olaviate_By_Fi As Boolean = False
    Public Shared _AddMonthLastDaysOnMonths As Boolean = False
#End Region
#Region "تفاوت تطبیق یا بند الف"
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_Software As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Subract_5000 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Plus_Score_0_5 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Max_Fi As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Zarib_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType As _TypeRound = _TypeRound._Round
    ''' <summary>
    ''' Number of digits used together with the two rounding modes above; default 4.
    ''' </summary>
    Public Shared _Form580_Tadil_Or_BandAlef_Zarib_Round_Digit As Integer = 4
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option As Boolean = False
    ''' <summary>
    ''' Starts True while the matching TafavotBandYe98 setting below starts False, so the two
    ''' sections do not share this behavior by default.
    ''' </summary>
    Public Shared _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear As Boolean = True
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_Score97 As Boolean = False
    Public Shared _Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm As Boolean = False
#End Region
#Region "تفاوت بند یه 98"
    Public Shared _Form580_TafavotBandYe98_Show As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_Software As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_by_Only_13970102 As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_Shoghl_1 As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 As Boolean = False
    Public Shared _Form580_TafavotBandYe98_MaxValue_Equal_LastYear As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_Score98 As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_TafavotTatbigh As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Max_Fi As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_Aelemandi As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_Olad As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_ToseaYafteh As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_BadiAbohava As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_Sayer As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm As Boolean = False
    Public Shared _Form580_TafavotBandYe98_Only_For_Khadamat As Boolean = False
#End Region
#Region "تفاوت تطبیق با ماده ی 12 تبصره 1"
    Public Shared _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show As Boolean = False
    Public Shared _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc As Boolean = False
    Public Shared _Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib As Boolean = False
    Public Shared _Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 As Boolean = False
    Public Shared _Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim As Boolean = False
    Public Shared _Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor As Boolean = False
#End Region

#Region "پایه حقوق"
#Region "حالتی کاربر هزار کم کند"
    ''' <summary>
    ''' The nested #Region blocks only group lines in the editor; these four flags are independent
    ''' Booleans and none depends on another in code.
    ''' </summary>
    Public Shared _Form580_Hokm_1400_Exist_In_Form As Boolean = False
#Region "در حالتی که کاربر حکم را برای انطباق داده است نرم افزار محاسبه نماید"
    Public Shared _Form580_Hokm_1400_Calc_By_Software As Boolean = False
#Region "نرم افزار آخرین حکم را برای محاسبه در نظر می گیرد"
    Public Shared _Form580_Hokm_1400_Calc_By_Sabet_Hoghogh As Boolean = False
#Region "حکم موقتی نر نظر گرفته شود"
    Public Shared _Form580_Hokm_1400_Calc_By_Shoghl_1 As Boolean = False
#End Region
#End Region
#End Region
#End Region
#End Region
#Region "فوق العاده حمایت غذایی"
    ''' <summary>
    ''' Several allowances follow a pattern of a _Show flag, a _Calc flag and a _From_Date start
    ''' date. Each part is set on its own, so showing an item does not by itself switch on its
    ''' calculation.
    ''' </summary>
    Public Shared _Form580_FogholadeHemayatGhazaei_Show As Boolean = False

#Region "ظرفیت انتخاب فوق العاده حمایت از خانواده"
    Public Shared _Form580_FogholadeHemayatGhazaei_Calc As Boolean = False
#End Region
    Public Shared _Form580_FogholadeHemayatGhazaei_From_Date As Int64 = 19991230

#End Region
#Region "فوق العاده صلاحیتهای آماری"
    ''' <summary>
    ''' Statistical-grade settings: show and calculate flags plus switches tied to particular
    ''' eight-digit dates, all False by default; the rounding mode defaults to _Round.
    ''' </summary>
    Public Shared _Form580_RotbeBandi_Show As Boolean = False
    Public Shared _Form580_RotbeBandi_Calc As Boolean = False
    Public Shared _Form580_RotbeBandi_14000701 As Boolean = False
    Public Shared _Form580_RotbeBandi_From_14010101 As Boolean = False
    Public Shared _Form580_RotbeBandi_14010101_View_Hokm_14000701 As Boolean = False
    Public Shared _Form580_RotbeBandi_14010101_View_Hokm_14000631 As Boolean = False
    Public Shared _Form580_RotbeBandi_RoundType As _TypeRound = _TypeRound._Round
#End Region
#Region "جمع تفاوت بند یه 98 در تفاوت تطبیق  با ماده 12 تبصره 1"
    Public Shared _Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 As Boolean = False
#End Region
    Public Shared _Form580_FogholadeIsargari51_Delete As Boolean = False
    Public Shared _Default_Year As Integer = 0
#End Region
    Public Shared _BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh As Boolean = False
    Public Shared _Form580_Replace_Rotbe_GradeRotbe As Boolean = False
    Public Shared _View_Only_Fi_NotNull As Boolean = False
#Region "تنظيمات تعميم"
    Public Shared _Form580_Tarmim As Boolean = False
    Public Shared _Form580_Tarmim_From_Date As Int64 = 14010701
#End Region
#Region "فوق العاده تخصصی"
    ''' <summary>
    ''' This allowance has a _Show flag and a start date but no _Calc flag among the fields shown.
    ''' </summary>
    Public Shared _Form580_FogholadeTakhassosi_Show As Boolean = False
    Public Shared _Form580_FogholadeTakhassosi_From_Date As Int64 = 19991230
#Region "نوع ورودی داده های آماری"

    ''' <summary>
    ''' Selects how the second group of statistical data is entered; defaults to the _ByForm580
    ''' member.
    ''' </summary>
    Public Shared _InputDataTwo As InputDataTwo = InputDataTwo._ByForm580

#End Region
#End Region
#Region "فوق العاده های خاص"

#End Region
#Region "فوق العاده خاص"
    Public Shared _Form580_FogholadeKhas_Show As Boolean = False

#Region "ظرفیت انتخاب فوق العاده خاص"
    Public Shared _Form580_FogholadeKhas_Calc As Boolean = False
#End Region
    Public Shared _Form580_FogholadeKhas_From_Date As Int64 = 19991230

#End Region
#Region "تاریخ اجرای فوق العاده مشاغل خدماتی"
    Public Shared _Form580_FogholadeMashaghelKhadamati_Show As Boolean = False

#Region "ظرفیت انتخاب فوق العاده مشاغل خدماتی"
    Public Shared _Form580_FogholadeMashaghelKhadamati_Calc As Boolean = False
#End Region
    Public Shared _Form580_FogholadeMashaghelKhadamati_From_Date As Int64 = 19991230

#End Region

    Public Shared _Form580_Shaghel_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_FogholAdeModiriat_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_FogholAdeIsargari_RoundType As _TypeRound = _TypeRound._Round
    Public Shared _Form580_Calc_All_By_Amozeshi As Boolean = False
    Public Shared _Form580_Vige_Calc_230Edari_By_School As Boolean = False

#Region "ثبت برومه در سی اس پی ـف کارگزین های ماین"
    ''' <summary>
    ''' The connection flag starts False and the four text values start as empty strings.
    ''' </summary>
    Public Shared _Calrorio_IsConnect As Boolean = False
    Public Shared _Calrorio_UserName As String = ""
    Public Shared _Calrorio_Password As String = ""
    Public Shared _Calrorio_NameRegisterInfo As String = ""
    Public Shared _Calrorio_FamilyRegisterInfo As String = ""
#End Region

    Public Shared _View_History As Boolean = False
#Region "نمایش فرم های کارمند و فرم ثبت نام به صورتهای مخفی و آشکار    بعدی به حالت قبلی اگر want=true تنظیم  گردد"
    Public Shared _View_FormRegisterCalrorio_By_Ok As Boolean = False
    Public Shared _View_Takafol As Boolean = True
#End Region
#Region "تاریخ اتمام مدت اعتبار لایسنس جاری به صورت دریافتی از وب سایت"
    ' مقدار آن برای بازنشستگان و برای وظیفه 13010701 هست 
    ' و برای وظیفه 13000101
    Public Shared _End_Date_License As Int64 = 13000101
#End Region
#Region "تاریخ جاری نرم افزار وب"
    ''' <summary>
    ''' The web-supplied current date is a String starting at "0", while the maximum dates below are
    ''' Int64 starting at 0, so the two kinds are not directly comparable without conversion.
    ''' </summary>
    Public Shared _Date_Current_From_Web As String = "0"
#End Region
    ''' <summary>
    ''' Count of days, default 120.
    ''' </summary>
    Public Shared _Max_Days_To_Register_From_CurrentDays As Integer = 120
#Region "تاریخ وب بلندترین تاریخ"
    ''' <summary>
    ''' _Date_Max and _Date_Max_For_Edition are separate values; setting one does not set the other.
    ''' </summary>
    Public Shared _Date_Max As Int64 = 0
    Public Shared _Date_Max_For_Edition As Int64 = 0


#End Region
#Region "ثبت نام به سیستم سی اس پی اف برای کارگزین ماین نمایش داده شود یا خیر"
#Region "حالتی که بین الاومر قرار بوده به صورت اعمال و حذف های پیاپی باشد"
    Public Shared _Calrorio_Show_BtnRegister As Boolean = False
#End Region
#Region "نمایش سابقه بیمه تکمیلی به سی اس پی اف"
    
#Region "ارسال سابقه بیمه تکمیلی به سی اس پی اف"
    ' نمایش سابقه بیمه تکمیلی
    Public Shared _Calrorio_ShowBimeTakmili As Boolean = False
#End Region
#End Region
#End Region

    Public Shared _Compare_Erfagh_Period_Four As Boolean = True

    Public Shared _Date_Tarmim_Oprand_In_Vige_In_Hokm As Int64 = 19991230

    Public Shared _Add_30_Darsad_Aele_Olad_1404 As Boolean = False

#Region "متغير حداكثر سقف ارقام سنوات سال جاري"
    Public Shared _Max_Value_For_Sodor_Current_Year As Integer = 0

#End Region

#Region "تبصره 2 فرع ج ماده 36 و تبصره 3"
#Region "نوع عملکرد"
    ' 0 => نقطه فی ابتدای مدت زمان اجرا باشد
    ' 1 => نقطه فی انتهای مدت زمان اجرا باشد
    Public Shared _Form_580_Fit_Item_Info_By_Last_Hokm_In As Boolean = False

#End Region
#End Region
#Region "حالت محاسبه برای انتخاب نقطه فی"
    ''' <summary>
    ''' Three categories each hold their own choice of rule, all starting at _LastHokm, so each can
    ''' be changed alone.
    ''' </summary>
    Public Shared _BedehiKosor_Set_Type_Fi_For_Estesnaii As _Type_Fi_Hokm_Calc_For_Calc_Bedehi = _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm
    Public Shared _BedehiKosor_Set_Type_Fi_For_Janbazan As _Type_Fi_Hokm_Calc_For_Calc_Bedehi = _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm
    Public Shared _BedehiKosor_Set_Type_Fi_For_Razmandegan As _Type_Fi_Hokm_Calc_For_Calc_Bedehi = _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm

   
#End Region
#Region "ـــــــــــــــــــــــبدهی مخصوص"
    ''' <summary>
    ''' Print settings come in pairs, a _Pish flag and an _OK flag per form, all starting False.
    ''' </summary>
    Public Shared _MoafiatAzKosor_Print_Pish As Boolean = False
    Public Shared _MoafiatAzKosor_Print_OK As Boolean = False

#End Region
#Region "پاداش منج و هدیه اعیاد"
    Public Shared _PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish As Boolean = False
    Public Shared _PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok As Boolean = False
#End Region
    Public Shared _HazineSafar_Print_Pish As Boolean = False
    Public Shared _HazineSafar_Print_OK As Boolean = False
    Public Shared _ShowTakafol As Boolean = False
#Region "تنظیمات وب"
    ''' <summary>
    ''' Starts as String.Empty.
    ''' </summary>
    Public Shared _MyComputerName As String = String.Empty
    Public Shared _Current_Type_WebPage As _Type_WebPage = _Type_WebPage._Kgsoftir
    ''' <summary>
    ''' The loaded page type starts at _None while the current type starts at a named member, so the
    ''' two differ until the loaded value is assigned.
    ''' </summary>
    Public Shared _Loaded_Type_WebPage As _Type_WebPage = _Type_WebPage._None
#End Region
#Region "دریافت رمز شده"
#Region "لبه سلکت کنوش  "
    ''' <summary>
    ''' Returns a T-SQL fragment that decrypts a column, in one of three shapes chosen by
    ''' _Var_TypeItem. Other _TypeItem values return an empty string. The convert to nvarchar(max)
    ''' reads the decrypted varbinary as Unicode text, so values must have been encrypted from
    ''' nvarchar data, as the parameters built by _GetString_EncryptByPassPhrase are when bound as
    ''' nvarchar, for the text to come back intact.
    ''' </summary>
    Public Shared Function _GetString_DecryptByPassPhrase(ByVal _Var_ColumnName As String, ByVal _Var_ColumnCaption As String, Optional ByVal _Var_TypeItem As _TypeItem = _TypeItem._Select_Condition, Optional ByVal _Var_Is_Coalesce_IN As Boolean = False, Optional ByVal _Var_DataType As String = "", Optional ByVal _Var_ColumnCaption_is_value As Boolean = False) As String
        Dim _Result As String = String.Empty
        Select Case _Var_TypeItem
            ' Join form: with _Var_ColumnCaption_is_value the decrypted column is compared with
            ' the caption as a quoted literal without the N prefix. Otherwise the bare decrypted
            ' expression is returned for the caller to complete.
            Case _TypeItem._Join_Condition
                If _Var_ColumnCaption_is_value Then
                    _Result = "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))='" & _Var_ColumnCaption & "'"
                Else
                    _Result = "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))"
                End If
                Return _Result
            ' Default shape, since _Var_TypeItem is optional.
            Case _TypeItem._Select_Condition
               
                If _Var_ColumnCaption_is_value Then
                    ' Only a data type of "string" in any letter case gets an N'...' Unicode
                    ' literal; any other type, including an empty one, gets a plain '...' literal.
                    If _Var_DataType.ToLower = "string" Then
                        _Result = "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))=N'" & _Var_ColumnCaption & "'"
                    Else
                        _Result = "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))='" & _Var_ColumnCaption & "'"
                    End If
                Else
                    ' Example: column "C" and caption "Id" give
                    ' convert(nvarchar(max),DecryptByPassPhrase('…',C))=@Id, so the command must
                    ' carry a parameter named @Id.
                    _Result = "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))=@" & _Var_ColumnCaption

                End If
                Return _Result

            ' Column-list shape, optionally wrapped in Coalesce and optionally aliased by the
            ' caption.
            Case _TypeItem._Select_Hedear


                ' Coalesce( is opened only when both _Var_Is_Coalesce_IN is set and a data type is
                ' given. IIf evaluates both branches, which is harmless here because both are
                ' plain strings.
                _Result = IIf(_Var_Is_Coalesce_IN And _Var_DataType <> "", "Coalesce(", "") & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))"
                ' Closing text matches the opening above. With Coalesce on but no data type,
                ' nothing was opened and every ElseIf fails, so nothing is appended. Example:
                ' column "N", caption "Name", type "String" gives
                ' Coalesce(convert(nvarchar(max),DecryptByPassPhrase('…',N)),'') as Name.
                If _Var_Is_Coalesce_IN Then
                    If _Var_DataType.ToLower = "string" Then
                        _Result &= ",'')"
                    ElseIf _Var_DataType.ToLower = "long" Or _Var_DataType.ToLower = "double" Then
                        _Result &= ",'0')"
                    ElseIf _Var_DataType.ToLower = "boolean" Then
                        _Result &= ",'False')"
                    ElseIf _Var_DataType.ToLower <> "" Then
                        _Result &= ",'0')"
                    End If
                End If

                ' The alias is added whether or not Coalesce was used; with an empty caption the
                ' expression is returned without a name.
                _Result &= IIf(_Var_ColumnCaption <> "", " as " & _Var_ColumnCaption, "")
                Return _Result
            ' _Insert_Value, _Update_Value and any other value give an empty string from this
            ' method.
            Case Else
                Return _Result
        End Select

    End Function
#End Region
#End Region
#Region "ذخیره رمزشده"
    ''' <summary>
    ''' Builds the write-side fragments that pair with _GetString_DecryptByPassPhrase. Both use
    ''' ClsDataBase._Keys, so data written through these fragments can be read back by that method
    ''' only while the key is unchanged. The caller must add a parameter named @ followed by
    ''' _Var_ColumnCaption.
    ''' </summary>
    Public Shared Function _GetString_EncryptByPassPhrase(ByVal _Var_ColumnName As String, ByVal _Var_ColumnCaption As String, ByVal _Var_TypeItem As _TypeItem) As String
        Dim _Result As String = String.Empty
        Select Case _Var_TypeItem
            Case _TypeItem._Select_Condition
                ' This compares the decrypted column with the parameter named by the caption.
                Return "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Var_ColumnName & "))=@" & _Var_ColumnCaption
            ' Value for an INSERT values list; _Var_ColumnName is not used in this case.
            Case _TypeItem._Insert_Value
                Return "EncryptByPassPhrase('" & ClsDataBase._Keys & "',@" & _Var_ColumnCaption & ")"
            ' Example: column "Pass" and caption "P" give Pass=EncryptByPassPhrase('…',@P), ready
            ' for an UPDATE SET list.
            Case _TypeItem._Update_Value
                Return _Var_ColumnName & "=EncryptByPassPhrase('" & ClsDataBase._Keys & "',@" & _Var_ColumnCaption & ")"
            ' Any other _TypeItem value gives an empty string.
            Case Else
                Return _Result
        End Select

    End Function
#End Region
#Region "انواع فرم های آزاد یا اضطراری"
    ''' <summary>
    ''' Maps the _79 and _80 members to their label text; any other value leaves the result empty.
    ''' </summary>
    Public Shared Function GetString_Type_FormAzkarOftadegi(ByVal _Var_Type_FormAzkarOftadegi As _Type_FormAzkarOftadegi) As String
        Dim _Result As String = String.Empty
        Select Case _Var_Type_FormAzkarOftadegi
            Case _Type_FormAzkarOftadegi._79
                _Result = "ماده 79"
            Case _Type_FormAzkarOftadegi._80
                _Result = "ماده 80"
        End Select
        ' Every result, including the empty one, passes through _FixFarsi_Hokm before it is
        ' returned.
        Return _FixFarsi_Hokm(_Result)
    End Function
#End Region
End Class
