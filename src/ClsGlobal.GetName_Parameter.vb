' Maps each Parameter value to one fixed text key with a single Select Case, and does nothing
' else. It keeps no state, reads or writes no storage, and needs no earlier call. Each matched
' case returns a string literal, so a given member yields the same key on every call. Most keys
' repeat the member name and a few drop its prefix or use other text. Every key returned begins
' with an underscore, and any value without a case falls through to Nothing.
Imports System.IO.Ports
Imports System.Management
Imports System.Drawing.Printing

Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports Janus.Windows
Imports System.Data.OleDb
Imports System.IO.File
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic

Partial Public Class ClsGlobal

#Region " Method "

#Region "Get_Name_Parameter (Function)"


	''' <summary>
	''' Returns the fixed key under which a setting is saved and read back. Changing any returned
	''' string, even by one character, means a value already saved under the old key is no longer
	''' found under the new one. Keys must also stay distinct, because two members returning the
	''' same text would read and write a single shared value.
	''' </summary>
	Public Shared Function GetName_Parameter(ByVal _Var_Parameter As Parameter) As String
		' Cases are tested top to bottom and the first match wins. If two Parameter members ever
		' share an underlying value, both get the key of the earlier case, so moving cases around
		' can change which key such a member maps to.
		Select Case _Var_Parameter
			' In most cases the key is the member name itself: Parameter._Dastgah gives
			' "_Dastgah". The cases that differ are marked below and must keep their current text,
			' or the values already saved under them are lost.
			Case Parameter._Dastgah
				Return "_Dastgah"
			Case Parameter._CodeDastgah
				' "_CodeDastgah" is a separate key from "_Dastgah" above, so the two settings hold
				' separate values. Because one text ends with the other, only matching whole keys,
				' not by suffix or substring, keeps them apart.
				Return "_CodeDastgah"
			' The member's Calrorio_ prefix is not part of this key: Parameter._Calrorio_OstanMantaghe is
			' saved as "_OstanMantaghe". The next case and the two Hogh cases below drop it the
			' same way.
			Case Parameter._Calrorio_OstanMantaghe
				Return "_OstanMantaghe"
			Case Parameter._Calrorio_ShahrestanMantaghe
				Return "_ShahrestanMantaghe"
			Case Parameter._Mantaghe
				' Parameter._Mantaghe keeps its plain name as key. "_Mantaghe", "_OstanMantaghe",
				' "_ShahrestanMantaghe" and "_CurrentMantaghe" further down are four separate
				' keys, so setting one leaves the other three as they were.
				Return "_Mantaghe"
			' This key also drops the prefix, so Parameter._Calrorio_OstanHogh is saved as
			' "_OstanHogh" and Parameter._Calrorio_ShahrestanHogh as "_ShahrestanHogh".
			Case Parameter._Calrorio_OstanHogh
				Return "_OstanHogh"
			Case Parameter._Calrorio_ShahrestanHogh
				Return "_ShahrestanHogh"
			Case Parameter._NameMisarel
				' The Misarel, Hesab and Riasat blocks each map their Name, Family and Post
				' members to "_Name", "_Family" or "_Post" followed by the block word, for example
				' Parameter._PostRiasat to "_PostRiasat". The pattern is not computed; only the
				' literals written here fix each key.
				Return "_NameMisarel"
			Case Parameter._FamilyMisarel
				Return "_FamilyMisarel"
			Case Parameter._PostMisarel
				Return "_PostMisarel"
			Case Parameter._NameHesab
				Return "_NameHesab"
			Case Parameter._FamilyHesab
				Return "_FamilyHesab"
			Case Parameter._PostHesab
				Return "_PostHesab"
			Case Parameter._NameRiasat
				Return "_NameRiasat"
			Case Parameter._FamilyRiasat
				Return "_FamilyRiasat"
			Case Parameter._PostRiasat
				Return "_PostRiasat"
			Case Parameter._Darsad_FogholadeBarjestegi
				' The seven _Darsad_ keys share the "_Darsad_" prefix and keep every underscore of
				' the member name, so Parameter._Darsad_Badi_Ab_O_Hava is saved as
				' "_Darsad_Badi_Ab_O_Hava", not in a shortened form.
				Return "_Darsad_FogholadeBarjestegi"
			Case Parameter._Darsad_FogholadeSakhtiKar
				Return "_Darsad_FogholadeSakhtiKar"
			Case Parameter._Darsad_Mahromiat_Az_Tashilat
				Return "_Darsad_Mahromiat_Az_Tashilat"
			Case Parameter._Darsad_Badi_Ab_O_Hava
				Return "_Darsad_Badi_Ab_O_Hava"
			Case Parameter._Darsad_Rosta
				Return "_Darsad_Rosta"
			Case Parameter._Darsad_Navar_Marzi
				Return "_Darsad_Navar_Marzi"
			Case Parameter._Darsad_JazbManteghMahrom
				Return "_Darsad_JazbManteghMahrom"
			Case Parameter._Form580_ShowHeaderPrs_IN_Form2
				' Keys for Form580 settings start with "_Form580_", and the rest copies the
				' member, such as "_Form580_ShowHeaderPrs_IN_Form2" with its capital IN. Members
				' that carry Form580 elsewhere in the name, like Parameter._Update_Form580 and
				' Parameter._PrintOKForm580, do not get this prefix.
				Return "_Form580_ShowHeaderPrs_IN_Form2"
			Case Parameter._Form580_Hoghogh
				Return "_Form580_Hoghogh"
			Case Parameter._Form580_AutomaticSanavat
				Return "_Form580_AutomaticSanavat"
			Case Parameter._Form580_Show_Sn_Dt_Form
				Return "_Form580_Show_Sn_Dt_Form"
			Case Parameter._Form580_PostOne
				' The One and Two members form three pairs (Post, Name and Family). Each member of
				' a pair has its own key, so the first and second entries are stored apart.
				Return "_Form580_PostOne"
			Case Parameter._Form580_PostTwo
				Return "_Form580_PostTwo"
			Case Parameter._Form580_NameOne
				Return "_Form580_NameOne"
			Case Parameter._Form580_NameTwo
				Return "_Form580_NameTwo"
			Case Parameter._Form580_FamilyOne
				Return "_Form580_FamilyOne"
			Case Parameter._Form580_FamilyTwo
				Return "_Form580_FamilyTwo"
			Case Parameter._CurrentMantaghe
				' Parameter._CurrentMantaghe maps to "_CurrentMantaghe", a key of its own that
				' shares only its trailing word with "_Mantaghe".
				Return "_CurrentMantaghe"
			Case Parameter._ComputerName
				Return "_ComputerName"
			Case Parameter._Computer_IP
				' "_ComputerName" has no inner underscore while "_Computer_IP" has one, each
				' copying its member exactly. A key built by joining "_Computer_" with a suffix
				' would match only the second.
				Return "_Computer_IP"
			Case Parameter._SoftVersion
				Return "_SoftVersion"
			Case Parameter._Expire
				Return "_Expire"
			Case Parameter._Setup
				Return "_Setup"
			Case Parameter._ViewWelcome
				Return "_ViewWelcome"
			Case Parameter._StartSn
				' The four Sn keys, "_StartSn", "_EndSn", "_PishvandSn" and "_PasvandSn", are
				' returned one by one with no link between them. This function does not relate
				' them or check that a start value comes before an end value.
				Return "_StartSn"
			Case Parameter._EndSn
				Return "_EndSn"
			Case Parameter._PishvandSn
				Return "_PishvandSn"
			Case Parameter._PasvandSn
				Return "_PasvandSn"
			Case Parameter._BedehiKosor_Print_Pish
				' The BedehiKosor print keys end in "_Print_Pish" and "_Print_OK", the same
				' endings used later for the MoafiatAzKosor and HazineSafar blocks. Each key
				' carries its own block prefix, so these settings stay apart.
				Return "_BedehiKosor_Print_Pish"
			Case Parameter._BedehiKosor_Print_OK
				Return "_BedehiKosor_Print_OK"
			Case Parameter._BedehiKosor_TopSnDtDarbirKhane
				Return "_BedehiKosor_TopSnDtDarbirKhane"
			' This key reads "_BedehiOKosor_", not "_BedehiKosor_", matching its member. A search
			' or prefix filter on "_BedehiKosor_" will miss this setting.
			Case Parameter._BedehiOKosor_Noskhe
				Return "_BedehiOKosor_Noskhe"
			Case Parameter._Form580_FogholadeIsargari51_Delete
				Return "_Form580_FogholadeIsargari51_Delete"
			Case Parameter._Form580_Noskhe
				Return "_Form580_Noskhe"
			Case Parameter._Update_Form580
				Return "_Update_Form580"
			Case Parameter._BedehiKosor_Simple
				Return "_BedehiKosor_Simple"
			Case Parameter._ServerName
				Return "_ServerName"
			Case Parameter._UserName
				Return "_UserName"
			Case Parameter._Password
				' The function returns only the name of the setting, here "_Password", and never
				' the value kept under it. "_UserName" and "_Password" are separate from
				' "_Calrorio_UserName" and "_Calrorio_Password" further down, so the two pairs
				' hold separate values.
				Return "_Password"
			Case Parameter._IsConnectPajohesh_baz
				Return "_IsConnectPajohesh_baz"
			Case Parameter._PrintOKForm580
				Return "_PrintOKForm580"
			Case Parameter._BedehiKosor_IsConnectPajohesh
				' "_IsConnectPajohesh_baz" and "_BedehiKosor_IsConnectPajohesh" differ in both
				' prefix and ending, so they are two settings, and neither is derived from the
				' other here.
				Return "_BedehiKosor_IsConnectPajohesh"
			Case Parameter._Ostan
				' Parameter._Ostan gives the short key "_Ostan". It is distinct from
				' "_OstanMantaghe" and "_OstanHogh" near the top, even though both of those begin
				' with the same text.
				Return "_Ostan"
			Case Parameter._Form580_TafavotTatbigh_Sum_All_Item
				Return "_Form580_TafavotTatbigh_Sum_All_Item"
			' Keys keep the member spelling character for character, including "Mutiply" here and
			' in the other multiply keys. Lookups must use exactly this text.
			Case Parameter._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige
				Return "_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige"
			Case Parameter._Form580_TafavotTatbigh_By_FirstHokm88
				Return "_Form580_TafavotTatbigh_By_FirstHokm88"
			Case Parameter._Form580_Vige_Calc_By_LastZaribYear
				Return "_Form580_Vige_Calc_By_LastZaribYear"
			Case Parameter._Form580_Vige_Calc_By_TafavotTatbigh
				Return "_Form580_Vige_Calc_By_TafavotTatbigh"
			Case Parameter._Form580_Vige_Calc_By_Shoghl_1
				Return "_Form580_Vige_Calc_By_Shoghl_1"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear
				' Many Tadil_Or_BandAlef keys differ only in their last words, as
				' "_Calc_By_LastZaribYear" against "_Calc_By_TafavotTatbigh". Each is a separate
				' setting, so a typo in one ending points it at a different key or at none.
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Score97
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_Score97"
			Case Parameter._Form580_Shoghl_Calc_All_By_Mutiply_1
				Return "_Form580_Shoghl_Calc_All_By_Mutiply_1"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1"
			Case Parameter._Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option
				Return "_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option"
			Case Parameter._Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option
				Return "_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option"
			Case Parameter._Form580_Vige_Hokm_Mabna_Calc_by_Option
				Return "_Form580_Vige_Hokm_Mabna_Calc_by_Option"
			Case Parameter._Form580_Shoghl_Hokm_Mabna_Calc_by_Option
				Return "_Form580_Shoghl_Hokm_Mabna_Calc_by_Option"
			Case Parameter._AddMonthLastDaysOnMonths
				Return "_AddMonthLastDaysOnMonths"
			Case Parameter._Form580_Vige_Calc_By_Software
				Return "_Form580_Vige_Calc_By_Software"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_Software
				Return "_Form580_TafavotBandYe98_Calc_By_Software"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_Shoghl_1
				Return "_Form580_TafavotBandYe98_Calc_By_Shoghl_1"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Software
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_Software"
			Case Parameter._Form580_Hokm_1400_Calc_By_Shoghl_1
				Return "_Form580_Hokm_1400_Calc_By_Shoghl_1"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97"
			Case Parameter._Form580_Tadil_Or_BandAlef_Subract_5000
				' As with "Mutiply", the key keeps the member's "Subract" spelling. The digits at
				' its end are plain text within the key, not a number the function uses.
				Return "_Form580_Tadil_Or_BandAlef_Subract_5000"
			Case Parameter._Form580_FogholadeSakhtiKar_Defined
				Return "_Form580_FogholadeSakhtiKar_Defined"
			Case Parameter._Form580_TafavotBandYe98_Calc_by_Only_13970102
				' Digits in this key are part of the fixed text. It uses a lower-case "by", while
				' the similar Tadil_Or_BandAlef key further down is written
				' "_Calc_By_Only_Tadil13970102", so the two spellings are not interchangeable.
				Return "_Form580_TafavotBandYe98_Calc_by_Only_13970102"
			Case Parameter._Form580_Hokm_1400_Calc_By_Sabet_Hoghogh
				Return "_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh"
			Case Parameter._Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear
				Return "_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form
				Return "_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form"
			Case Parameter._Form580_Hokm_1400_Calc_By_Software
				Return "_Form580_Hokm_1400_Calc_By_Software"
			Case Parameter._Form580_Hokm_1400_Exist_In_Form
				Return "_Form580_Hokm_1400_Exist_In_Form"
			Case Parameter._ViewDataHokm
				Return "_ViewDataHokm"
			Case Parameter._Form580_Vige_NoCalc_Show_Alert
				Return "_Form580_Vige_NoCalc_Show_Alert"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102"
			Case Parameter._Default_Year
				' Parameter._Default_Year maps to "_Default_Year"; the function only names the
				' setting and supplies no year itself.
				Return "_Default_Year"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797
				' The ByScoreTarmim key further down is this full text followed by
				' "_ByScoreTarmim", so a lookup by prefix would find both settings, while an exact
				' lookup finds one.
				Return "_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797"
			Case Parameter._Form580_Vige_Calc_1400_By_Zarib_1399
				Return "_Form580_Vige_Calc_1400_By_Zarib_1399"
			Case Parameter._BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh
				Return "_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh"
			Case Parameter._Form580_Vige_By_KhGang
				Return "_Form580_Vige_By_KhGang"
			Case Parameter._Form580_Replace_Rotbe_GradeRotbe
				Return "_Form580_Replace_Rotbe_GradeRotbe"
			Case Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show
				Return "_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show"
			Case Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc
				Return "_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400
				Return "_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401
				Return "_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401"
			Case Parameter._Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400
				Return "_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400"
			Case Parameter._Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401
				' Here the key reads "_Calc_forAfter1401" with a lower-case "for", while the three
				' neighbouring keys use "ForAfter". Code that builds these keys by swapping the
				' year in one text would miss this one.
				Return "_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_Score98
				Return "_Form580_TafavotBandYe98_Calc_By_Score98"
			Case Parameter._Form580_TafavotBandYe98_MaxValue_Equal_LastYear
				Return "_Form580_TafavotBandYe98_MaxValue_Equal_LastYear"
			Case Parameter._Form580_RotbeBandi_Show
				Return "_Form580_RotbeBandi_Show"
			Case Parameter._Form580_RotbeBandi_Calc
				' RotbeBandi keys come in several forms: _Show, _Calc, _RoundType and dated ones
				' such as "_Form580_RotbeBandi_14000701" and "_Form580_RotbeBandi_From_14010101".
				' Each string is its own setting.
				Return "_Form580_RotbeBandi_Calc"
			Case Parameter._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi
				Return "_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi"
			Case Parameter._Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi
				Return "_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi"
			Case Parameter._Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12
				Return "_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12"
			Case Parameter._View_Only_Fi_NotNull
				' The View keys ("_ViewWelcome", "_ViewDataHokm", "_View_History", this one) do
				' not share one naming form. Some put an underscore after View and some do not, so
				' each must be looked up as written.
				Return "_View_Only_Fi_NotNull"
			Case Parameter._FamilyZiHesab
				Return "_FamilyZiHesab"
			Case Parameter._PostZiHesab
				Return "_PostZiHesab"
			Case Parameter._Form580_RotbeBandi_14000701
				Return "_Form580_RotbeBandi_14000701"
			Case Parameter._Form580_Tarmim
				Return "_Form580_Tarmim"
			Case Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib
				Return "_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib"
			Case Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101
				Return "_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101"
			Case Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim
				Return "_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim"
			Case Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor
				Return "_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim
				Return "_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98
				Return "_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98"
			Case Parameter._Form580_RotbeBandi_From_14010101
				Return "_Form580_RotbeBandi_From_14010101"
			' This key differs entirely from the member name: Parameter._Form580_Shoghl_RoundType
			' is saved under "_RoundToUp_Shoghl". Reading it by "_Form580_Shoghl_RoundType" finds
			' no saved value.
			Case Parameter._Form580_Shoghl_RoundType
				Return "_RoundToUp_Shoghl"
			Case Parameter._Form580_Vige_RoundType
				' Apart from the Shoghl exception just above, the RoundType members keep their own
				' names as keys, so Parameter._Form580_Vige_RoundType gives
				' "_Form580_Vige_RoundType".
				Return "_Form580_Vige_RoundType"
			Case Parameter._Form580_RotbeBandi_RoundType
				Return "_Form580_RotbeBandi_RoundType"
			Case Parameter._Form580_Shaghel_RoundType
				Return "_Form580_Shaghel_RoundType"
			Case Parameter._Form580_FogholAdeModiriat_RoundType
				' This key writes "FogholAde" with a capital A, as the member does, while keys
				' such as "_Form580_FogholadeModiriat_Defined" use "Fogholade". Under exact
				' matching these spellings never meet.
				Return "_Form580_FogholAdeModiriat_RoundType"
			Case Parameter._Form580_RotbeBandi_14010101_View_Hokm_14000701
				Return "_Form580_RotbeBandi_14010101_View_Hokm_14000701"
			Case Parameter._Form580_RotbeBandi_14010101_View_Hokm_14000631
				Return "_Form580_RotbeBandi_14010101_View_Hokm_14000631"
			' From here on the _Calrorio_ members keep the prefix in their keys, unlike the four
			' location members near the top. "_Calrorio_CodeOstanMantaghe" and "_OstanMantaghe" are
			' separate keys that hold separate values.
			Case Parameter._Calrorio_IsConnect
				Return "_Calrorio_IsConnect"
			Case Parameter._Calrorio_UserName
				Return "_Calrorio_UserName"
			Case Parameter._Calrorio_Password
				Return "_Calrorio_Password"
			Case Parameter._Calrorio_NameRegisterInfo
				Return "_Calrorio_NameRegisterInfo"
			Case Parameter._Calrorio_FamilyRegisterInfo
				Return "_Calrorio_FamilyRegisterInfo"
			Case Parameter._Calrorio_CodeOstanMantaghe
				Return "_Calrorio_CodeOstanMantaghe"
			Case Parameter._Calrorio_CodeShahrestanMantaghe
				Return "_Calrorio_CodeShahrestanMantaghe"
			Case Parameter._Calrorio_CodeOstanHogh
				Return "_Calrorio_CodeOstanHogh"
			Case Parameter._View_History
				Return "_View_History"
			Case Parameter._View_FormRegisterCalrorio_By_Ok
				' Parameter._View_FormRegisterCalrorio_By_Ok has "Calrorio" inside the key rather
				' than as its prefix, so it is not among the keys that begin with "_Calrorio_".
				Return "_View_FormRegisterCalrorio_By_Ok"
			Case Parameter._Form580_FogholadeTakhassosi_Show
				Return "_Form580_FogholadeTakhassosi_Show"
			Case Parameter._Form580_FogholadeTakhassosi_From_Date
				Return "_Form580_FogholadeTakhassosi_From_Date"
			Case Parameter._Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1
				Return "_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1"
			' This is a separate setting from Parameter._Form580_Shoghl_RoundType, whose key is
			' "_RoundToUp_Shoghl". The two must not be merged or given the same key.
			Case Parameter._Form580_Shoghl_Score_RoundType
				Return "_Form580_Shoghl_Score_RoundType"
			Case Parameter._Form580_Average_Hoghogh_RoundType
				Return "_Form580_Average_Hoghogh_RoundType"
			Case Parameter._Form580_HadeaghlDaryafti_By_Last_Year
				Return "_Form580_HadeaghlDaryafti_By_Last_Year"
			Case Parameter._Form580_FogholadeKhas_Show
				' The FogholadeKhas, FogholadeMashaghelKhadamati and FogholadeHemayatGhazaei
				' blocks each give separate _Show, _Calc and _From_Date keys, so each of the three
				' values in a block is stored apart from the other two.
				Return "_Form580_FogholadeKhas_Show"
			Case Parameter._Form580_FogholadeKhas_Calc
				Return "_Form580_FogholadeKhas_Calc"
			Case Parameter._Form580_FogholadeKhas_From_Date
				Return "_Form580_FogholadeKhas_From_Date"
			Case Parameter._Form580_FogholadeMashaghelKhadamati_Show
				Return "_Form580_FogholadeMashaghelKhadamati_Show"
			Case Parameter._Form580_FogholadeMashaghelKhadamati_Calc
				Return "_Form580_FogholadeMashaghelKhadamati_Calc"
			Case Parameter._Form580_FogholadeMashaghelKhadamati_From_Date
				Return "_Form580_FogholadeMashaghelKhadamati_From_Date"
			Case Parameter._Form580_Tadil_Or_BandAlef_Plus_Score_0_5
				Return "_Form580_Tadil_Or_BandAlef_Plus_Score_0_5"
			Case Parameter._Form580_Tadil_Or_BandAlef_Max_Fi
				Return "_Form580_Tadil_Or_BandAlef_Max_Fi"
			Case Parameter._Form580_Tadil_Or_BandAlef_Zarib_RoundType
				Return "_Form580_Tadil_Or_BandAlef_Zarib_RoundType"
			Case Parameter._Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType
				Return "_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType"
			Case Parameter._Form580_Tadil_Or_BandAlef_Zarib_Round_Digit
				' "_Zarib_RoundType", "_Zarib_Table_RoundType" and "_Zarib_Round_Digit" are three
				' separate settings side by side; the last one ends in Round_Digit rather than
				' RoundType.
				Return "_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_TafavotTatbigh
				Return "_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh"
			Case Parameter._Form580_TafavotBandYe98_Max_Fi
				Return "_Form580_TafavotBandYe98_Max_Fi"
			Case Parameter._Form580_TafavotBandYe98_Calc_Aelemandi
				' The TafavotBandYe98_Calc_ members for Aelemandi, Olad, ToseaYafteh, BadiAbohava
				' and Sayer each get their own key, so each of those parts is stored and switched
				' on its own.
				Return "_Form580_TafavotBandYe98_Calc_Aelemandi"
			Case Parameter._Form580_TafavotBandYe98_Calc_Olad
				Return "_Form580_TafavotBandYe98_Calc_Olad"
			Case Parameter._Form580_TafavotBandYe98_Calc_ToseaYafteh
				Return "_Form580_TafavotBandYe98_Calc_ToseaYafteh"
			Case Parameter._Form580_TafavotBandYe98_Calc_BadiAbohava
				Return "_Form580_TafavotBandYe98_Calc_BadiAbohava"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi
				Return "_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi"
			Case Parameter._Form580_TafavotBandYe98_Calc_Sayer
				Return "_Form580_TafavotBandYe98_Calc_Sayer"
			Case Parameter._Form580_Shaghel_Olaviate_By_Fi
				Return "_Form580_Shaghel_Olaviate_By_Fi"
			Case Parameter._Form580_FogholAdeIsargari_RoundType
				Return "_Form580_FogholAdeIsargari_RoundType"
			Case Parameter._Form580_Calc_All_By_Amozeshi
				Return "_Form580_Calc_All_By_Amozeshi"
			Case Parameter._Form580_FogholadeModiriat_Defined
				Return "_Form580_FogholadeModiriat_Defined"
			Case Parameter._Form580_Vige_For_Education_By_Max_Score
				Return "_Form580_Vige_For_Education_By_Max_Score"
			Case Parameter._Form_Five_One_VaghfeKhedmati_PrintOK
				' This key starts with "_Form_Five_One_" rather than "_Form580_", so it is not
				' among the keys that share the Form580 prefix.
				Return "_Form_Five_One_VaghfeKhedmati_PrintOK"
			Case Parameter._Form580_FogholadeHemayatGhazaei_Show
				Return "_Form580_FogholadeHemayatGhazaei_Show"
			Case Parameter._Form580_FogholadeHemayatGhazaei_Calc
				Return "_Form580_FogholadeHemayatGhazaei_Calc"
			Case Parameter._Form580_FogholadeHemayatGhazaei_From_Date
				Return "_Form580_FogholadeHemayatGhazaei_From_Date"
			Case Parameter._Form580_Tarmim_From_Date
				' "_Form580_Tarmim_From_Date" is separate from "_Form580_Tarmim" earlier in the
				' list; this function does not tie one to the other.
				Return "_Form580_Tarmim_From_Date"
			Case Parameter._Form580_Calc_Sanavat_InForm2_By_Bime_36
				Return "_Form580_Calc_Sanavat_InForm2_By_Bime_36"
			Case Parameter._Form580_TafavotBandYe98_Show
				Return "_Form580_TafavotBandYe98_Show"
			Case Parameter._Form580_Vige_Calc_By_Tarmim
				Return "_Form580_Vige_Calc_By_Tarmim"
			Case Parameter._Form580_Vige_Calc_By_Tarmim_From_Date
				Return "_Form580_Vige_Calc_By_Tarmim_From_Date"
			Case Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm
				Return "_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm"
			Case Parameter._Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm
				Return "_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm"
			Case Parameter._Form580_TafavotBandYe98_Only_For_Khadamat
				Return "_Form580_TafavotBandYe98_Only_For_Khadamat"
			' The key text matches the member name exactly, including "Edtion". Keep the two in
			' step when looking the value up by string.
			Case Parameter._BackUp_Operated_By_Setup_Edtion
				Return "_BackUp_Operated_By_Setup_Edtion"
			Case Parameter._MoafiatAzKosor_Noskhe
				Return "_MoafiatAzKosor_Noskhe"
			Case Parameter._BedehiKosor_Set_Type_Fi_For_Estesnaii
				Return "_BedehiKosor_Set_Type_Fi_For_Estesnaii"
			Case Parameter._BedehiKosor_Set_Type_Fi_For_Janbazan
				Return "_BedehiKosor_Set_Type_Fi_For_Janbazan"
			Case Parameter._BedehiKosor_Set_Type_Fi_For_Razmandegan
				Return "_BedehiKosor_Set_Type_Fi_For_Razmandegan"
			Case Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe
				Return "_PadashPaianKhedmatVaZakhireMorkhasi_Noskhe"
			Case Parameter._MoafiatAzKosor_Print_Pish
				' The MoafiatAzKosor, PadashPaianKhedmatVaZakhireMorkhasi, HazineSafar and
				' FormAzKarOftadegi blocks use "_Noskhe" and print keys the same way BedehiKosor
				' does, each under its own prefix.
				Return "_MoafiatAzKosor_Print_Pish"
			Case Parameter._MoafiatAzKosor_Print_OK
				Return "_MoafiatAzKosor_Print_OK"
			Case Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish
				Return "_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish"
			Case Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok
				' This key ends in "_Print_Ok" with a lower-case k, unlike "_Print_OK" in the
				' sibling blocks. It copies its member, so a case-sensitive lookup must use this
				' exact text.
				Return "_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok"
			Case Parameter._HazineSafar_Noskhe
				Return "_HazineSafar_Noskhe"
			Case Parameter._HazineSafar_Print_Pish
				Return "_HazineSafar_Print_Pish"
			Case Parameter._HazineSafar_Print_OK
				Return "_HazineSafar_Print_OK"
			Case Parameter._FormAzKarOftadegi_Noskhe
				Return "_FormAzKarOftadegi_Noskhe"
			Case Parameter._FormAzKarOftadegi_Print_OK
				Return "_FormAzKarOftadegi_Print_OK"
			' Any member without a case, including one newly added to Parameter, returns Nothing
			' rather than raising an error. A caller that saves or reads with that result then has
			' no key to work with, so every new Parameter member needs its own case here.
			Case Else
				' Because the result type is String, Nothing here is a null reference. Every real
				' key returned above starts with an underscore, so a caller can tell an unmatched
				' member from any real key.
				Return Nothing
		End Select
	End Function

#End Region

#End Region

End Class
