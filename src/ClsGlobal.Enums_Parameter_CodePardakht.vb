' Declares five enumerations inside the partial ClsGlobal class that give names to integer codes:
' Parameter for settings keys, _Alert, ValidationResult, InputDataTwo, and CodePardakht for
' payment item codes. The file holds no methods or state, so its only behaviour is how Visual
' Basic numbers enum members. Parameter, _Alert and InputDataTwo attach a DescriptionAttribute
' whose text can be read apart from the integer value. CodePardakht gives every member an explicit
' value, so its members can be moved without renumbering. Under Option Strict On an Integer must
' be converted explicitly, for example with CType, before it is used as any of these enums.
Option Strict On
Imports misarel.ClsGlobal.Type_Tarmim

Imports System.Math
Imports System.Data.Common
Imports System.ComponentModel


Imports Microsoft.VisualBasic.FileIO
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX

Partial Public Class ClsGlobal

    ''' <summary>
    ''' Settings keys. Only _Dastgah, _Form580_AutomaticSanavat, _NameZiHesab,
    ''' _PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form, _FormAzKarOftadegi_Noskhe and the
    ''' members from lstParametr on set their value explicitly. Every other
    ''' member is the previous value plus one. Inserting, deleting or reordering a member therefore
    ''' renumbers every member after it, up to the next explicit value. Each member also repeats a
    ''' number as Description text, and the two do not always agree, so check both when adding a
    ''' key.
    ''' </summary>
    Public Enum Parameter As Integer

        ''' <summary>
        ''' Without the explicit 1, the first member would take 0, which _Type_TbPara sets at the
        ''' end of the list. Here the value and the Description text are both 1.
        ''' </summary>
        <Description("1")>
        _Dastgah = 1

        ''' <summary>
        ''' Counted from _Dastgah, this is 2. Through _Calrorio_ShahrestanHogh (7), each value still
        ''' equals its Description text.
        ''' </summary>
        <Description("2")>
        _CodeDastgah

        ''' <summary>
        ''' This member is 3 by counting. It has a separate key from _Calrorio_CodeOstanMantaghe,
        ''' which counts up to 135 further down.
        ''' </summary>
        <Description("3")>
        _Calrorio_OstanMantaghe


        <Description("4")>
        _Calrorio_ShahrestanMantaghe


        <Description("5")>
        _Mantaghe


        <Description("6")>
        _Calrorio_OstanHogh

        <Description("7")>
        _Calrorio_ShahrestanHogh

        ''' <summary>
        ''' From here through _Form580_Hoghogh the integer value is one below the Description text.
        ''' For example, _NameMisarel is 8 but described as "9", and _Form580_Hoghogh is 25 but
        ''' described as "26". No member is described as "8".
        ''' </summary>
        <Description("9")>
        _NameMisarel

        <Description("10")>
        _FamilyMisarel

        <Description("11")>
        _PostMisarel

        <Description("12")>
        _NameHesab


        <Description("13")>
        _FamilyHesab

        <Description("14")>
        _PostHesab

        <Description("15")>
        _NameRiasat

        <Description("16")>
        _FamilyRiasat

        <Description("17")>
        _PostRiasat

        <Description("18")>
        _Darsad_FogholadeBarjestegi

        <Description("19")>
        _Darsad_FogholadeSakhtiKar

        <Description("20")>
        _Darsad_Mahromiat_Az_Tashilat

        <Description("21")>
        _Darsad_Badi_Ab_O_Hava

        <Description("22")>
        _Darsad_Rosta


        <Description("23")>
        _Darsad_Navar_Marzi

        <Description("24")>
        _Darsad_JazbManteghMahrom

        <Description("25")>
        _Form580_ShowHeaderPrs_IN_Form2

        <Description("26")>
        _Form580_Hoghogh

        ''' <summary>
        ''' The explicit 28 skips the values 26 and 27, and no member of this enum takes either one.
        ''' The Description text still reads "27", one below the value.
        ''' </summary>
        <Description("27")>
        _Form580_AutomaticSanavat = 28


        ''' <summary>
        ''' This member counts on from 28 to 29, so the value matches its text again. The match
        ''' holds for every member down to _View_Only_Fi_NotNull. For example, _Form580_PostOne is
        ''' 30 and _Expire is 40.
        ''' </summary>
        <Description("29")>
        _Form580_Show_Sn_Dt_Form

        <Description("30")>
        _Form580_PostOne

        <Description("31")>
        _Form580_PostTwo

        <Description("32")>
        _Form580_NameOne

        <Description("33")>
        _Form580_NameTwo

        <Description("34")>
        _Form580_FamilyOne

        <Description("35")>
        _Form580_FamilyTwo

        <Description("36")>
        _CurrentMantaghe

        <Description("37")>
        _ComputerName

        <Description("38")>
        _Computer_IP

        <Description("39")>
        _SoftVersion

        <Description("40")>
        _Expire

        <Description("41")>
        _Setup
        <Description("42")>
        _ViewWelcome

        <Description("43")>
        _StartSn


        <Description("44")>
        _EndSn


        <Description("45")>
        _PishvandSn


        <Description("46")>
        _PasvandSn

        <Description("47")>
        _BedehiKosor_Print_Pish


        <Description("48")>
        _BedehiKosor_Print_OK


        <Description("49")>
        _BedehiOKosor_Noskhe

        <Description("50")>
        _Form580_FogholadeIsargari51_Delete

        <Description("51")>
        _Form580_Noskhe


        <Description("52")>
        _Update_Form580

        <Description("53")>
        _BedehiKosor_Simple

        <Description("54")>
        _ServerName

        <Description("55")>
        _UserName

        <Description("56")>
        _Password

        <Description("57")>
        _IsConnectPajohesh_baz

        <Description("58")>
        _PrintOKForm580

        <Description("59")>
        _BedehiKosor_IsConnectPajohesh

        <Description("60")>
        _Ostan

        <Description("61")>
        _Form580_TafavotTatbigh_Sum_All_Item

        <Description("62")>
        _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige

        <Description("63")>
        _Form580_TafavotTatbigh_By_FirstHokm88

        <Description("64")>
        _Form580_Vige_Calc_By_LastZaribYear

        <Description("65")>
        _Form580_Vige_Calc_By_TafavotTatbigh


        <Description("66")>
        _Form580_Vige_Calc_By_Shoghl_1

        <Description("67")>
        _Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear

        <Description("68")>
        _Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh

        <Description("69")>
        _Form580_Shoghl_Calc_All_By_Mutiply_1

        <Description("70")>
        _Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1

        <Description("71")>
        _Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option

        <Description("72")>
        _Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option

        <Description("73")>
        _Form580_Vige_Hokm_Mabna_Calc_by_Option

        <Description("74")>
        _Form580_Shoghl_Hokm_Mabna_Calc_by_Option

        <Description("75")>
        _AddMonthLastDaysOnMonths

        <Description("76")>
        _Form580_Vige_Calc_By_Software

        <Description("77")>
        _Form580_TafavotBandYe98_Calc_By_Software

        <Description("78")>
        _Form580_TafavotBandYe98_Calc_By_Shoghl_1

        <Description("79")>
        _Form580_Tadil_Or_BandAlef_Calc_By_Software

        <Description("80")>
        _Form580_Hokm_1400_Calc_By_Shoghl_1


        <Description("81")>
        _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97

        <Description("82")>
        _Form580_Tadil_Or_BandAlef_Subract_5000

        <Description("83")>
        _Form580_FogholadeSakhtiKar_Defined

        <Description("84")>
        _Form580_TafavotBandYe98_Calc_by_Only_13970102

        <Description("85")>
        _Form580_Hokm_1400_Calc_By_Sabet_Hoghogh

        <Description("86")>
        _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear

        <Description("87")>
        _Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form


        <Description("88")>
        _Form580_Hokm_1400_Calc_By_Software


        <Description("89")>
        _Form580_Hokm_1400_Exist_In_Form

        <Description("90")>
        _ViewDataHokm


        <Description("91")>
        _Form580_Vige_NoCalc_Show_Alert


        <Description("92")>
        _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102

        <Description("93")>
        _Default_Year


        <Description("94")>
        _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797


        <Description("95")>
        _Form580_Vige_Calc_1400_By_Zarib_1399


        <Description("96")>
        _BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh


        <Description("97")>
        _Form580_Vige_By_KhGang


        <Description("98")>
        _Form580_Replace_Rotbe_GradeRotbe

        <Description("99")>
        _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show

        <Description("100")>
        _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc

        <Description("101")>
        _Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400

        <Description("102")>
        _Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400

        <Description("103")>
        _Form580_RotbeBandi_Show

        <Description("104")>
        _Form580_RotbeBandi_Calc


        <Description("105")>
        _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi

        <Description("106")>
        _Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi

        <Description("107")>
        _Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12

        ''' <summary>
        ''' Counting from _Form580_Show_Sn_Dt_Form = 29 gives 108 here, which is the same integer
        ''' that _NameZiHesab sets explicitly on the next member.
        ''' </summary>
        <Description("108")>
        _View_Only_Fi_NotNull

        ''' <summary>
        ''' The explicit 108 equals the counted value of _View_Only_Fi_NotNull. A Parameter holding
        ''' 108 therefore compares equal to both names, and a comparison or Select Case on the value
        ''' cannot tell them apart.
        ''' </summary>
        <Description("108")>
        _NameZiHesab = 108

        ''' <summary>
        ''' Counting resumes from 108, giving 109 here. Value and Description text stay equal
        ''' through _HazineSafar_Show_Sn_Dt_Form (225), so _Form580_Tarmim is 112 and _TypeDataBase
        ''' is 183.
        ''' </summary>
        <Description("109")>
        _FamilyZiHesab

        <Description("110")>
        _PostZiHesab


        <Description("111")>
        _Form580_RotbeBandi_14000701

        <Description("112")>
        _Form580_Tarmim


        <Description("113")>
        _Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib

        <Description("114")>
        _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim

        <Description("115")>
        _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98


        <Description("116")>
        _Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401


        <Description("117")>
        _Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401

        <Description("118")>
        _Form580_Tadil_Or_BandAlef_Calc_By_Score97


        <Description("119")>
        _Form580_TafavotBandYe98_Calc_By_Score98

        <Description("120")>
        _Form580_TafavotBandYe98_MaxValue_Equal_LastYear

        <Description("121")>
        _Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101

        <Description("122")>
        _Form580_RotbeBandi_From_14010101

        <Description("123")>
        _Form580_Shoghl_RoundType

        <Description("124")>
        _Form580_Vige_RoundType

        <Description("125")>
        _Form580_RotbeBandi_RoundType

        <Description("126")>
        _Form580_Shaghel_RoundType

        <Description("127")>
        _Form580_FogholAdeModiriat_RoundType

        <Description("128")>
        _Form580_RotbeBandi_14010101_View_Hokm_14000701

        <Description("129")>
        _Form580_RotbeBandi_14010101_View_Hokm_14000631

        <Description("130")>
        _Calrorio_IsConnect

        <Description("131")>
        _Calrorio_UserName

        <Description("132")>
        _Calrorio_Password

        <Description("133")>
        _Calrorio_NameRegisterInfo

        <Description("134")>
        _Calrorio_FamilyRegisterInfo

        <Description("135")>
        _Calrorio_CodeOstanMantaghe

        <Description("136")>
        _Calrorio_CodeShahrestanMantaghe

        <Description("137")>
        _Calrorio_CodeOstanHogh

        <Description("138")>
        _Calrorio_CodeShahrestanHogh

        <Description("139")>
        _View_History

        <Description("140")>
        _View_FormRegisterCalrorio_By_Ok


        <Description("141")>
        _EndDateLicense

        <Description("142")>
        _Form580_FogholadeTakhassosi_Show


        <Description("143")>
        _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1

        <Description("144")>
        _Form580_Shoghl_Score_RoundType

        <Description("145")>
        _Form580_Average_Hoghogh_RoundType

        <Description("146")>
        _Form580_HadeaghlDaryafti_By_Last_Year


        <Description("147")>
        _BedehiKosor_TopSnDtDarbirKhane


        <Description("148")>
        _Form580_Shaghel_Olaviate_By_Fi

        <Description("149")>
        _Form580_Tadil_Or_BandAlef_Plus_Score_0_5

        <Description("150")>
        _Form580_Tadil_Or_BandAlef_Max_Fi

        <Description("151")>
        _Form580_Tadil_Or_BandAlef_Zarib_RoundType


        <Description("152")>
        _Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType


        <Description("153")>
        _Form580_Tadil_Or_BandAlef_Zarib_Round_Digit

        <Description("154")>
        _Form580_TafavotBandYe98_Calc_By_TafavotTatbigh

        <Description("155")>
        _Form580_TafavotBandYe98_Max_Fi


        <Description("156")>
        _Form580_TafavotBandYe98_Calc_Aelemandi


        <Description("157")>
        _Form580_TafavotBandYe98_Calc_Olad


        <Description("158")>
        _Form580_TafavotBandYe98_Calc_ToseaYafteh

        <Description("159")>
        _Form580_TafavotBandYe98_Calc_BadiAbohava


        <Description("160")>
        _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi


        <Description("161")>
        _Form580_TafavotBandYe98_Calc_Sayer

        <Description("162")>
        _Form580_FogholAdeIsargari_RoundType


        <Description("163")>
        _Form580_Calc_All_By_Amozeshi

        <Description("164")>
        _Form580_FogholadeModiriat_Defined

        <Description("165")>
        _Form580_Vige_For_Education_By_Max_Score

        <Description("166")>
        _Form_Five_One_VaghfeKhedmati_PrintOK

        <Description("167")>
        _Form580_FogholadeHemayatGhazaei_Show

        <Description("168")>
        _Form580_FogholadeHemayatGhazaei_Calc

        <Description("169")>
        _Form580_FogholadeHemayatGhazaei_From_Date

        <Description("170")>
        _Form580_FogholadeTakhassosi_From_Date

        <Description("171")>
        _Form580_Tarmim_From_Date

        <Description("172")>
        _Form580_Calc_Sanavat_InForm2_By_Bime_36

        <Description("173")>
        _Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim

        <Description("174")>
        _Form580_TafavotBandYe98_Show

        <Description("175")>
        _Form580_Vige_Calc_By_Tarmim

        <Description("176")>
        _Form580_Vige_Calc_By_Tarmim_From_Date

        ''' <summary>
        ''' These four keys are consecutive, 177 to 180. Inserting a member anywhere above them, as
        ''' far up as _NameZiHesab, would shift all four.
        ''' </summary>
        <Description("177")>
        _Calrorio_CodePardakht_Sayer1

        <Description("178")>
        _Calrorio_CodePardakht_Sayer2

        <Description("179")>
        _Calrorio_CodePardakht_Sayer3

        <Description("180")>
        _Calrorio_CodePardakht_Sayer4

        <Description("181")>
        _MaxValue_For_Sodor_Form

        <Description("182")>
        _Counter_Not_Identify_License


        <Description("183")>
        _TypeDataBase


        <Description("184")>
        _IS_Main


        <Description("185")>
        _Date_Max

        <Description("186")>
        _Date_Max_For_Edition


        <Description("187")>
        _Form580_FogholadeKhas_Show


        <Description("188")>
        _Form580_FogholadeKhas_Calc

        <Description("189")>
        _Form580_FogholadeKhas_From_Date


        <Description("190")>
        _Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm


        <Description("191")>
        _Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm


        <Description("192")>
        _Form580_FogholadeMashaghelKhadamati_Show


        <Description("193")>
        _Form580_FogholadeMashaghelKhadamati_Calc


        <Description("194")>
        _Form580_FogholadeMashaghelKhadamati_From_Date


        <Description("195")>
        _Form_Five_One_Show_Sn_Dt_Form


        <Description("196")>
        _BedehiKosor_Show_Sn_Dt_Form


        <Description("197")>
        _Form_580_Fit_Item_Info_By_Last_Hokm_In


        <Description("198")>
        _BackUp_Operated_By_Setup_Edtion


        <Description("199")>
        _Form580_TafavotBandYe98_Only_For_Khadamat


        <Description("200")>
        _LastDateSoftwareModdified


        <Description("201")>
        _MoafiatAzKosor_Noskhe


        <Description("202")>
        _AddressDownloadSoftwareOne


        <Description("203")>
        _CaptionVersionSoftware


        <Description("204")>
        _BedehiKosor_Set_Type_Fi_For_Janbazan


        <Description("205")>
        _BedehiKosor_Set_Type_Fi_For_Razmandegan


        <Description("206")>
        _BedehiKosor_Set_Type_Fi_For_Estesnaii


        <Description("207")>
        _Set_Location_Report_Prs


        <Description("208")>
        _AddressDownloadReportOne


        <Description("209")>
        _Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor

        <Description("210")>
        _PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh


        <Description("211")>
        _PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht


        <Description("212")>
        _PadashPaianKhedmatVaZakhireMorkhasi_Noskhe


        <Description("213")>
        _MoafiatAzKosor_Print_Pish


        <Description("214")>
        _MoafiatAzKosor_Print_OK

        <Description("215")>
        _PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish


        <Description("216")>
        _PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok

        <Description("217")>
        _HazineSafar_CodePardakht

        <Description("218")>
        _BedehiKosor_CodePardakht

        <Description("219")>
        _AddressDownloadReportTwo

        <Description("220")>
        _AddressDownloadSoftwareTwo

        <Description("221")>
        _DirectFromAddressDownload

        <Description("222")>
        _HazineSafar_Noskhe

        <Description("223")>
        _HazineSafar_Print_Pish

        <Description("224")>
        _HazineSafar_Print_OK

        ''' <summary>
        ''' This is the last counted member before the jump to 261. Its value is 225.
        ''' </summary>
        <Description("225")>
        _HazineSafar_Show_Sn_Dt_Form


        ''' <summary>
        ''' 261, the first number after every Tb20 type in use (Sal_Tahsili is 260), so that this
        ''' setting is stored apart from _HazineSafar_Show_Sn_Dt_Form (225).
        ''' _FormAzKarOftadegi_Noskhe is set back to 226.
        ''' </summary>
        <Description("261")>
        _PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form = 261


        ''' <summary>
        ''' Without the explicit 226, this member would count on from 261 and become 262. The
        ''' members after it count 227 upward from here.
        ''' </summary>
        <Description("226")>
        _FormAzKarOftadegi_Noskhe = 226

        <Description("227")>
        _FormAzKarOftadegi_Print_OK

        <Description("228")>
        _FormAzKarOftadegi_Show_Sn_Dt_Form

        <Description("229")>
        _MoafiatAzKosor_Show_Sn_Dt_Form

        <Description("230")>
        _Form_Five_One_Print_Pish


        <Description("231")>
        _Form_Five_One_Print_OK

        <Description("232")>
        _FormAzKarOftadegi_TypeBimari

        <Description("233")>
        _FormAzKarOftadegi_NazarShora

        <Description("234")>
        _FormAzKarOftadegi_NazarMahalKhedmat

        <Description("235")>
        _Form_Five_One_Noskhe


        <Description("236")>
        _Set_Location_BackUp

        ''' <summary>
        ''' This is the last counted member, at 237, so values 238 to 256 are free. Adding a 20th
        ''' member after this one would reach 257 and collide with lstParametr.
        ''' </summary>
        <Description("237")>
        _Form580_Vige_Calc_230Edari_By_School


        ''' <summary>
        ''' The members from here down have explicit values and no DescriptionAttribute. A lookup of
        ''' their Description text therefore finds no attribute, unlike every member above.
        ''' </summary>
        lstParametr = 257
        Olad = 258
        RRotbe = 259
        Sal_Tahsili = 260
        ''' <summary>
        ''' A Parameter variable that is never assigned holds 0, and that value matches only this
        ''' member. No other member of the enum is 0.
        ''' </summary>
        _Type_TbPara = 0
    End Enum

    ''' <summary>
    ''' No member is 0, so an unassigned _Alert variable matches neither name. Here the Description
    ''' texts repeat the member names rather than numbers.
    ''' </summary>
    Public Enum _Alert As Integer

        <Description("None")>
        None = 1

        <Description("khata")>
        khata = 2

    End Enum


    ''' <summary>
    ''' The enum has no As clause, so its underlying type is Integer. Because Valid is 0, a
    ''' ValidationResult variable that is never assigned reads as Valid. The values run from 0 to 10
    ''' with none repeated.
    ''' </summary>
    Public Enum ValidationResult
        Valid = 0
        IsNull = 1
        InVaild = 2
        IsGreat = 3
        IsEqual = 4
        IsLess = 5
        IsEqualGreat = 6
        IsEqualLess = 7
        IsNotEqual = 8
        ISLike = 9
        ISRepeat = 10
    End Enum
    ''' <summary>
    ''' Each Description text equals its value (1 to 3). No member is 0, so an unassigned
    ''' InputDataTwo matches no name.
    ''' </summary>
    Public Enum InputDataTwo As Integer
        <Description("1")>
        _ByCodepardakht = 1
        <Description("2")>
        _ByAllItemHokm = 2
        <Description("3")>
        _ByForm580 = 3
    End Enum

    ''' <summary>
    ''' Every member sets its value explicitly and has no DescriptionAttribute. The declared order
    ''' differs from the numeric order, for example 113 and 0 appear near the end. Enum.GetValues
    ''' lists the members sorted by value, not in the order written here.
    ''' </summary>
    Public Enum CodePardakht
        ''' <summary>
        ''' The values from 1 to 100 are contiguous and each is used once. The next value after 100
        ''' is 109.
        ''' </summary>
        HoghoghMabna = 1
        FogholadeShoghl = 2
        ''' <summary>
        ''' Names that look alike carry different codes. TafavotTabiigh is 3,
        ''' TafavotTatbighHedeaghlAfzayesh is 23 and TafavotTatbigh is 90. Likewise HoghoghMabna is
        ''' 1 while HoghoghMabnaT is 44.
        ''' </summary>
        TafavotTabiigh = 3
        FogholadeSakhtiKar = 4
        MahrimiatRosta = 5
        FogholAdeKharejAzMarkaz = 6
        Badi_Ab_O_Hava = 7
        mahromiat_Az_Tashilat = 8
        FogholAdeMahalKhedmat = 9
        FogholAdeMakhsos = 10
        AeleMandi = 11
        olad = 12
        HadeaghlDaryafti = 13
        HoghoghSabet = 14
        MablaghGharardadSaati = 15
        HoghoghAmadeBeKhedmat = 16
        HaghNavarMarzi = 17
        HaghSeraiedari = 18
        haghKeshik = 19
        KomakHazineMaskan = 20
        HaghModiriatVaMoavenat = 21
        AfzayeshJezeBBand11 = 22
        TafavotTatbighHedeaghlAfzayesh = 23
        KhadamatDarManateghJangZadeh = 24
        HaghSarparasti = 25
        HaghMasoliat = 26
        FogholadeIsargariMade51 = 27
        FogholAdeNobatKari = 28
        HaghNobatDomModirOMoaven = 29
        fogholAdeTadil = 30
        MabeTafavotMade39 = 31
        TafavotTatbighIsargaran = 32
        FogholAdeJazbHiatOmana = 33
        HaghNavarMarziPeimani = 34
        HaghKeshikPeimani = 35
        HaghSeraiedariPeimani = 36
        fogholadeBadiAb_O_HavaPeimani = 37
        FogholAdeMahromiatAzTashilatZendegi = 38
        FogholAdeMahalKhedmatPeimani = 39
        HaghShir = 40
        HaghMaskanPeimani = 41
        KomakHazinehKharebar = 42
        haghFani = 43
        HoghoghMabnaT = 44
        FogholadeShoghlT = 45
        HaghMasoliatT = 46
        FogholAdeBarjestegiT = 47
        Shoghl_Herfei = 48
        AfzayeshSanavatiBasij = 49
        AfzayeshSanavati = 50
        fogholadeManateghKamtarToseaYafeth = 51
        TafavotTatbighModiriat = 52
        FogholadeTakhassosiMVizheh = 53
        ''' <summary>
        ''' FogholAdeBarjestegi is 54. FogholAdeBarjestegiT, declared above, is a separate code at
        ''' 47.
        ''' </summary>
        FogholAdeBarjestegi = 54
        HagholZahmehIsarGaran = 55
        FogholadeTakhassosiNobatDom = 56
        FogholAdeJazbModiran = 57
        JazbManateghMahrom = 58
        TafavotHoghoghBaHiatAlemi = 59

        FogholAdeEstesNai = 60

        FogholadeTakhassosiNobatDomKhedmatGozaran = 61
        FogholAdeVizhieHeatelmi = 62
        fogholadeJazb = 63
        MahromiatAzMatab = 64

        FogholAdeJazebHiatelmi = 65

        FogholAdeVizheh = 66
        FogholAdeVizhehModiran = 67
        FogholAdeModiriatHeatElmi = 68
        FogholAdeTazminAnbarDari = 69
        haghTanzifSarbazMoalem = 70
        haghDaroSarbazMoalem = 71
        haghLebasSarbazMoalem = 72
        haghKharebarSarbazMoalem = 73
        HaghTashilatJanbazi = 74
        PayeSarbazi = 75

        HaghHozorDarJebhe = 76

        FogholAdeNeshanhaiDolai = 77

        NerkhRotbe = 78

        MozdeBasiji = 79

        MozdeShoghl = 80
        MozdePayeSanavat = 81
        HaghTashilatAzadegi = 82
        FogholAdeMadrakTashili = 83
        FogholadeTakhassosiDasgahGhBand2 = 84
        TarmimFogholAdeJazb = 85
        HaghShoghl = 86
        FogholAdeModiriat = 87
        HaghShaghel = 88
        FogholAdeJazbTatbighi = 89
        TafavotTatbigh = 90
        FogholAdeIsargari = 91
        TafavotTatbighKalanShahr = 92
        TafavotTatbighMaghamat = 93
        FogholAdeVizhehAzMabda = 94
        SakhtiKarAzMabda = 95
        FogholAdeJazbAzMabda = 96
        FogholAdeShoghlAzMabda = 97
        HoghoghSalGhabl = 98
        HoghoghGorohOPayesal69 = 99
        TafavotTatbighHamtaraziHeatElmi = 100
        ''' <summary>
        ''' The values 101 to 108 are skipped, so this member continues at 109 after
        ''' TafavotTatbighHamtaraziHeatElmi (100).
        ''' </summary>
        haghGhaza = 109
        haghService = 110
        TafavotTatbighSal90 = 111
        FogholadeTakhassosi = 112
        ''' <summary>
        ''' The value goes from 112 to 114 here. The 113 in between is FogholadeMashaghelKhadamati,
        ''' declared further down.
        ''' </summary>
        MabeoTefavoteT2BandZM87Isaragran = 114
        TafavotBandYe98 = 115
        Tadil = 116

        FogholadeB_1_M_68_ManateghAmaliati_Gharardadi = 117
        HaghTabagheShoghli_ManateghAmaliati_Gharardadi = 118
        Sayer_GharardadKarMoaian = 119

        tatbigh_J_1_B_Alef_T_12_1399 = 120

        FogholadeHemayatGhazai = 121

        tatbigh_J_3_B_Alef_T_12_1400 = 122

        KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 123

        Tatbigh_J_1_B_Alef_T_12_1401 = 124

        FogholadeRotbeBandi = 125

        Tarmim = 126

        Tatbigh_J_1_B_Alef_T_12_1402 = 127

        Tatbigh_J_1_B_Alef_T_12_1403 = 128

        ''' <summary>
        ''' This member fills 113, the gap between FogholadeTakhassosi (112) and
        ''' MabeoTefavoteT2BandZM87Isaragran (114). It is placed out of numeric order, which is
        ''' harmless because the value is explicit.
        ''' </summary>
        FogholadeMashaghelKhadamati = 113
        FogholadeKhas = 129


        ''' <summary>
        ''' An unassigned CodePardakht variable holds 0 and so reads as _None.
        ''' </summary>
        _None = 0
        ''' <summary>
        ''' The values from 130 to 136 continue after FogholadeKhas (129). None of them repeats a
        ''' value above, so every member of this enum is distinct.
        ''' </summary>
        MaxHaghShoghl_Year = 130
        SumFi_Hoghogh = 131
        TarminBime = 132
        Saftype_Fi_Minus = 133
        _KosoratImal_Code = 134
        _EzafeKar_Code = 135
        _EyabZahab_Code = 136
        ''' <summary>
        ''' This value is far above every other code but still fits the Integer range, whose maximum
        ''' is 2147483647.
        ''' </summary>
        _P_1388 = 13880101
        _508 = 508
    End Enum


End Class
