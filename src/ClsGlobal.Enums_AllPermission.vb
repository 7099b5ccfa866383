' Defines five nested enums of ClsGlobal that give fixed integer codes to permissions, to the
' kinds listed in _AllTypeHokm, to courses, to banks and to base tables. Every member has an
' explicit initializer, so each code is set by its own line and not by its position. Reordering
' lines leaves values unchanged, but editing a number changes the value that any comparison or
' cast elsewhere sees. The underlying type of each enum is Integer, because none names another
' type.
Partial Public Class ClsGlobal
 
    ''' <summary>
    ''' No member of this enum equals 0, so a freshly declared variable of this type, which starts
    ''' at 0, matches no named permission until it is assigned. Codes run from 1 up to 240. The
    ''' highest, 240, is the last member, so the next free code is 241.
    ''' </summary>
    Enum _AllPermission
        ''' <summary>
        ''' The first blocks take consecutive codes in line order, 1 to 35. The exception is the two
        ''' _Print_BedehiKosor members below, which are numbered out of sequence.
        ''' </summary>
        _SodorRequestTashvigh = 1
        _OKPrsTashvigh = 2
        _OKTextTashvigh = 3
        _OKTashvighKartabl = 4
        _PrintTashvigh = 5

        _SodorPishNevisSoratJalase = 6
        _OKFinalSoratjalase = 7
        _PrintSoratjalase = 8
        _OpinionMasavabe = 9
        _ViewALLSoratjalse = 10
        _ViewPrivateSoratjalse = 11

        _ViewAllFaraiand = 12
        _ViewPrivateFaraiand = 13
        _OKTashvighJalase = 14

        _Sodor_Form580_All = 15
        _Sodor_Form580_Bazneshastegi = 16
        _Sodor_Form580_Fot = 17
        _Sodor_Form580_Vares = 18

        _Print_Form580_All = 19
        _Print_Form580_Bazneshastegi_All = 20
        _Print_Form580_Fot_All = 21
        _Print_Form580_Vares_All = 22

        _Sodor_BedehiKosor_All = 23
        _Sodor_BedehiKosor_All_Pish = 24
        _Sodor_BedehiKosor_All_OK = 25
        _Print_BedehiKosor_All = 26
        ''' <summary>
        ''' These two members sit with the other _BedehiKosor_All entries by name, but their codes
        ''' are 41 and 42, not 27 and 28. The hokm members below take 27 to 40. Grouping in the
        ''' source therefore says nothing about numeric order.
        ''' </summary>
        _Print_BedehiKosor_All_Pish = 41
        _Print_BedehiKosor_All_OK = 42

        _SodorHokmKhadamat = 27
        _SodorHokmKhadamatTatbigh = 28
        _SodorHokmKhadamatSayer = 29
        _PrintHokmKhadamat = 30

        _SodorHokmHamahang = 31
        _PrintHokmHamahang = 32

        _SodorHokmHamahangVaghfe = 33
        _PrintHesabdariVaghfe = 34

        _EkhtesasShomarehAndDate = 35
        _InfoPrs = 36
        _InsertPrs = 37
        _EditPrs = 38
        _Conditions = 39
        _OutFromTbErga = 40
        ''' <summary>
        ''' The code jumps from 40 to 43 here because 41 and 42 are already taken by the two
        ''' _Print_BedehiKosor members above.
        ''' </summary>
        _User = 43
        _Permission = 44
        _Options = 45


        _Sodor_Form580_All_Pish = 62
        _Sodor_Form580_Bazneshastegi_Pish = 46
        _Sodor_Form580_Fot_Pish = 47
        _Sodor_Form580_Vares_Pish = 48

        _Sodor_Form580_All_OK = 63
        _Sodor_Form580_Bazneshastegi_OK = 49
        _Sodor_Form580_Fot_OK = 50
        _Sodor_Form580_Vares_OK = 51

        _Print_Form580_Bazneshastegi_Pish = 52
        _Print_Form580_Fot_Pish = 53
        _Print_Form580_Vares_Pish = 54

        _Print_Form580_Bazneshastegi_OK = 53
        _Print_Form580_Fot_OK = 54
        _Print_Form580_Vares_OK = 55

        ''' <summary>
        ''' From here the codes again follow line order. They run from 56 to 70.
        ''' </summary>
        _Recieve_Prs = 56
        _Recieve_Hokm = 57
        _Recieve_502 = 58
        _BackUp = 59
        _Restore = 60
        _Send_Data_To_Upper = 61
        _Recieve_Data_From_Lower = 62
        _Print_Form580_All_OK = 63
        _Print_Form580_All_Pish = 64
        _Register_Hagh_Tadris = 65
        _Register_Score_FogholadeSakhtiKar = 66
        _Post = 67
        _Register_Takafol = 68
        _Register_HistoryModiriat = 69
        _ReshtehShoghli = 70

        '################Vaghfe Khedmat

        _SodorHokmVaghfeKhedmati_All = 71
        _SodorHokmVaghfeKhedmati_Pish = 72
        _SodorHokmVaghfeKhedmati_OK = 73

        ''' <summary>
        ''' Each feature section from 71 on lists Sodor, then Delete, then Print. Each verb has an
        ''' All, Pish and OK or Ok variant, on consecutive codes. This section has one extra member,
        ''' _PrintHokmVaghfeKhedmati_Hesab = 80. Its Print entries therefore run from 77 to 80, and
        ''' the next section starts at 81 instead of 80.
        ''' </summary>
        _Delete_HokmVaghfeKhedmati_All = 74
        _Delete_HokmVaghfeKhedmati_Pish = 75
        _Delete_HokmVaghfeKhedmati_OK = 76

        _PrintHokmVaghfeKhedmati_All = 77
        _PrintHokmVaghfeKhedmati_Pish = 78
        _PrintHokmVaghfeKhedmati_OK = 79
        _PrintHokmVaghfeKhedmati_Hesab = 80

        ''' <summary>
        ''' This section keeps the nine-code pattern. It runs 81–83 for Sodor, 84–86 for Delete and
        ''' 87–89 for Print.
        ''' </summary>
        _Sodor_Form_Five_One_VaghfeKhedmati_All = 81
        _Sodor_Form_Five_One_VaghfeKhedmati_Pish = 82
        _Sodor_Form_Five_One_VaghfeKhedmati_OK = 83

        _Delete_Form_Five_One_VaghfeKhedmati_All = 84
        _Delete_Form_Five_One_VaghfeKhedmati_Pish = 85
        ''' <summary>
        ''' Suffixes are mixed here, _OK on the Sodor line but _Ok on Delete and Print. [Enum].Parse
        ''' and similar name lookups are case-sensitive by default, so each name must be spelled
        ''' exactly as declared.
        ''' </summary>
        _Delete_Form_Five_One_VaghfeKhedmati_Ok = 86

        _Print_Form_Five_One_VaghfeKhedmati_All = 87
        _Print_Form_Five_One_VaghfeKhedmati_Pish = 88
        _Print_Form_Five_One_VaghfeKhedmati_Ok = 89

        '################Made 10

        _Sodor_MadeTen_All = 90
        _Sodor_MadeTen_Pish = 91
        _Sodor_MadeTen_OK = 92

        _Delete_MadeTen_All = 93
        _Delete_MadeTen_Pish = 94
        _Delete_MadeTen_Ok = 95

        _Print_MadeTen_All = 96
        _Print_MadeTen_Pish = 97
        _Print_MadeTen_Ok = 98

        ''' <summary>
        ''' These three single members, 99 to 101, sit between the 90–98 section and the 102–110
        ''' section. Any code that treats a range such as 90–110 as one feature would also catch
        ''' them.
        ''' </summary>
        _RegisterToCalrorio = 99
        _Recieve_Calrorio = 100
        _Match_Post_By_Xpost = 101

        '################Calrorio
        _SodorHokm_All = 102
        _SodorHokm_Pish = 103
        _SodorHokm_OK = 104

        _Delete_Hokm_All = 105
        _Delete_Hokm_Pish = 106
        _Delete_Hokm_Ok = 107
        _PrintHokm_All = 108
        _PrintHokm_Pish = 109
        _PrintHokm_Ok = 110

        ''' <summary>
        ''' This member takes 111, the first code after the 102–110 section, before the next
        ''' nine-code section starts at 112.
        ''' </summary>
        _Register_Score_FogholadeModiriat = 111

        '################Janbazan 
        _Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All = 112
        _Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish = 113
        _Sodor_BedehiKosor_SanavatErfaghi_Janbazan_OK = 114

        _Delete_BedehiKosor_SanavatErfaghi_Janbazan_All = 115
        _Delete_BedehiKosor_SanavatErfaghi_Janbazan_Pish = 116
        _Delete_BedehiKosor_SanavatErfaghi_Janbazan_Ok = 117

        _Print_BedehiKosor_SanavatErfaghi_Janbazan_All = 118
        _Print_BedehiKosor_SanavatErfaghi_Janbazan_Pish = 119
        _Print_BedehiKosor_SanavatErfaghi_Janbazan_Ok = 120

        '################Form 51 ==> Hokm Jari

        _Sodor_Form_Five_One_CurrentHokm_All = 121
        _Sodor_Form_Five_One_CurrentHokm_Pish = 122
        _Sodor_Form_Five_One_CurrentHokm_OK = 123

        _Delete_Form_Five_One_CurrentHokm_All = 124
        _Delete_Form_Five_One_CurrentHokm_Pish = 125
        _Delete_Form_Five_One_CurrentHokm_Ok = 126

        _Print_Form_Five_One_CurrentHokm_All = 127
        _Print_Form_Five_One_CurrentHokm_Pish = 128
        _Print_Form_Five_One_CurrentHokm_Ok = 129

        '################Form 51 ==> BedehiKosor

        _Sodor_Form_Five_One_BedehiKosor_All = 130
        _Sodor_Form_Five_One_BedehiKosor_Pish = 131
        _Sodor_Form_Five_One_BedehiKosor_OK = 132

        _Delete_Form_Five_One_BedehiKosor_All = 133
        _Delete_Form_Five_One_BedehiKosor_Pish = 134
        _Delete_Form_Five_One_BedehiKosor_Ok = 135

        _Print_Form_Five_One_BedehiKosor_All = 136
        _Print_Form_Five_One_BedehiKosor_Pish = 137
        _Print_Form_Five_One_BedehiKosor_Ok = 138

        '################Sodor_Form51_All

        _Sodor_Form_Five_One_All = 139
        _Sodor_Form_Five_One_All_Pish = 140
        _Sodor_Form_Five_One_All_OK = 141

        _Delete_Form_Five_One_All = 142
        _Delete_Form_Five_One_All_Pish = 143
        _Delete_Form_Five_One_All_OK = 144

        _Print_Form_Five_One_All = 145
        _Print_Form_Five_One_All_Pish = 146
        _Print_Form_Five_One_All_Ok = 147

        '################Razmandegan

        _Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_All = 148
        _Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_Pish = 149
        _Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_OK = 150

        _Delete_BedehiKosor_SanavatErfaghi_Razmandegan_All = 151
        _Delete_BedehiKosor_SanavatErfaghi_Razmandegan_Pish = 152
        _Delete_BedehiKosor_SanavatErfaghi_Razmandegan_Ok = 153

        _Print_BedehiKosor_SanavatErfaghi_Razmandegan_All = 154
        _Print_BedehiKosor_SanavatErfaghi_Razmandegan_Pish = 155
        _Print_BedehiKosor_SanavatErfaghi_Razmandegan_Ok = 156

        '################GhirRasmi TamamVaght

        _Sodor_BedehiKosor_GhirRasmi_TamamVaght_All = 157
        _Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish = 158
        _Sodor_BedehiKosor_GhirRasmi_TamamVaght_OK = 159

        _Delete_BedehiKosor_GhirRasmi_TamamVaght_All = 160
        _Delete_BedehiKosor_GhirRasmi_TamamVaght_Pish = 161
        _Delete_BedehiKosor_GhirRasmi_TamamVaght_Ok = 162

        _Print_BedehiKosor_GhirRasmi_TamamVaght_All = 163
        _Print_BedehiKosor_GhirRasmi_TamamVaght_Pish = 164
        _Print_BedehiKosor_GhirRasmi_TamamVaght_Ok = 165

        '################HaghTadris PParehVaght

        _Sodor_BedehiKosor_Hagh_Tadris_ParehVaght = 166
        ''' <summary>
        ''' The Sodor, Delete and Print members in this section have no _All suffix on their base
        ''' entries, unlike the neighbouring sections. A lookup that builds names by appending _All
        ''' would not find them.
        ''' </summary>
        _Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_Pish = 167
        _Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_OK = 168

        _Delete_BedehiKosor_Hagh_Tadris_ParehVaght = 169
        _Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Pish = 170
        _Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Ok = 171

        _Print_BedehiKosor_Hagh_Tadris_ParehVaght = 172
        _Print_BedehiKosor_Hagh_Tadris_ParehVaght_Pish = 173
        _Print_BedehiKosor_Hagh_Tadris_ParehVaght_Ok = 174

        '################SanavatErfaghi_Estesnaii

        _Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_All = 175
        _Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_Pish = 176
        _Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_OK = 177

        _Delete_BedehiKosor_SanavatErfaghi_Estesnaii_All = 178
        _Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Pish = 179
        _Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Ok = 180

        _Print_BedehiKosor_SanavatErfaghi_Estesnaii_All = 181
        _Print_BedehiKosor_SanavatErfaghi_Estesnaii_Pish = 182
        _Print_BedehiKosor_SanavatErfaghi_Estesnaii_Ok = 183

        ''' <summary>
        ''' This single member takes 184, the code after the 175–183 section. The following section
        ''' therefore begins at 185.
        ''' </summary>
        _Option_Calrorio = 184


        ''' <summary>
        ''' From 185 on, each section again holds exactly nine codes. The starts fall at 185, 194,
        ''' 203, 212, 221 and 230; for example, 194 + 9 = 203.
        ''' </summary>
        _Sodor_BedehiKosor_Nehzat_All = 185
        _Sodor_BedehiKosor_Nehzat_Pish = 186
        _Sodor_BedehiKosor_Nehzat_OK = 187

        _Delete_BedehiKosor_Nehzat_All = 188
        _Delete_BedehiKosor_Nehzat_Pish = 189
        _Delete_BedehiKosor_Nehzat_Ok = 190

        _Print_BedehiKosor_Nehzat_All = 191
        _Print_BedehiKosor_Nehzat_Pish = 192
        _Print_BedehiKosor_Nehzat_Ok = 193

        _Sodor_MoafiatAzKosor_All = 194
        _Sodor_MoafiatAzKosor_Pish = 195
        _Sodor_MoafiatAzKosor_OK = 196

        _Delete_MoafiatAzKosor_All = 197
        _Delete_MoafiatAzKosor_Pish = 198
        _Delete_MoafiatAzKosor_Ok = 199

        _Print_MoafiatAzKosor_All = 200
        _Print_MoafiatAzKosor_Pish = 201
        _Print_MoafiatAzKosor_Ok = 202

        _Sodor_BedehiKosor_SanavatErfaghi_Esarat_All = 203
        _Sodor_BedehiKosor_SanavatErfaghi_Esarat_Pish = 204
        _Sodor_BedehiKosor_SanavatErfaghi_Esarat_OK = 205

        _Delete_BedehiKosor_SanavatErfaghi_Esarat_All = 206
        _Delete_BedehiKosor_SanavatErfaghi_Esarat_Pish = 207
        _Delete_BedehiKosor_SanavatErfaghi_Esarat_Ok = 208

        _Print_BedehiKosor_SanavatErfaghi_Esarat_All = 209
        _Print_BedehiKosor_SanavatErfaghi_Esarat_Pish = 210
        _Print_BedehiKosor_SanavatErfaghi_Esarat_Ok = 211

        _Sodor_PadashPaianKhedmatVaZakhireMorkhasi_All = 212
        _Sodor_PadashPaianKhedmatVaZakhireMorkhasi_Pish = 213
        _Sodor_PadashPaianKhedmatVaZakhireMorkhasi_OK = 214

        _Delete_PadashPaianKhedmatVaZakhireMorkhasi_All = 215
        _Delete_PadashPaianKhedmatVaZakhireMorkhasi_Pish = 216
        _Delete_PadashPaianKhedmatVaZakhireMorkhasi_Ok = 217

        _Print_PadashPaianKhedmatVaZakhireMorkhasi_All = 218
        _Print_PadashPaianKhedmatVaZakhireMorkhasi_Pish = 219
        _Print_PadashPaianKhedmatVaZakhireMorkhasi_Ok = 220

        _Sodor_FormAzKarOftadegi_All = 221
        _Sodor_FormAzKarOftadegi_Pish = 222
        _Sodor_FormAzKarOftadegi_OK = 223

        _Delete_FormAzKarOftadegi_All = 224
        _Delete_FormAzKarOftadegi_Pish = 225
        _Delete_FormAzKarOftadegi_Ok = 226

        _Print_FormAzKarOftadegi_All = 227
        _Print_FormAzKarOftadegi_Pish = 228
        _Print_FormAzKarOftadegi_Ok = 229

        _Sodor_HazineSafar_All = 230
        _Sodor_HazineSafar_Pish = 231
        _Sodor_HazineSafar_OK = 232

        _Delete_HazineSafar_All = 233
        _Delete_HazineSafar_Pish = 234
        _Delete_HazineSafar_Ok = 235

        _Print_HazineSafar_All = 236
        _Print_HazineSafar_Pish = 237
        _Print_HazineSafar_Ok = 238

        ''' <summary>
        ''' These two report members take 239 and 240, right after the 230–238 section.
        ''' </summary>
        _Report_PadashPaianKhedmatVaZakhireMorkhasi = 239
        _Report_MorkhasiBedoneHoghogh_KhishFarmaei = 240

    End Enum

    ''' <summary>
    ''' _Test is 0, so an unassigned variable of this enum type reads as _Test, not as an unset
    ''' value. The main run goes from 0 to 25 without gaps.
    ''' </summary>
    Enum _AllTypeHokm
        _Test = 0
        _Bazneshastegi = 1
        _Fot = 2
        _Change = 3

        ''' <summary>
        ''' Codes 4 to 10 are all kinds whose names begin with _BedehiKosor. A range test such as
        ''' value &gt;= 4 And value &lt;= 10 selects exactly them, while
        ''' _BedehiKosor_GhirRasmi_Sarbazi_After_14030501 lies far outside at 10001.
        ''' </summary>
        _BedehiKosor_All = 4
        _BedehiKosor_GhirRasmi = 5
        _BedehiKosor_Hagh_Tadris = 6
        _BedehiKosor_Erfaghi_Estesnaii = 7
        _BedehiKosor_Erfaghi_Razmande = 8
        _BedehiKosor_SanavatErfaghi_Janbazan = 9
        _BedehiKosor_GhirRasmi_Nehzat_After_1402 = 10
        _MoafiatAzKosor = 11
        _Sodor_Hokm = 12
        _Sodor_HokmVaghfeKhedmati = 13
        _Sodor_Form_Five_One_VaghfeKhedmati = 14
        _Sodor_Form_Five_One_CurrentHokm = 15
        _Sodor_Form_Five_One_BedehiKosor = 16
        _Register_Takafol = 17
        _Register_History_FogholadeModiriat = 18
        _Register_History_Gangzadeh = 19
        _Register_Hagh_Tadris = 20
        _MadeTen = 21
        _BedehiKosor_Erfaghi_Esarat = 22
        _PadashPaianKhedmatVaZakhireMorkhasi = 23
        _HazineSafar = 24
        _FormAzKarOftadegi = 25


        ''' <summary>
        ''' These two codes are set well apart from the 0–25 run. A check like value &lt;= 25 treats
        ''' them differently from every kind above. Enum.GetValues returns them after 41 to 46,
        ''' because it sorts by value.
        ''' </summary>
        _header_without_DtRegister = 10000
        _BedehiKosor_GhirRasmi_Sarbazi_After_14030501 = 10001

        ' Column lists that ClsPrintAllFormView._GetSqlCommand names; no form is of these kinds.
        _Sanavat_ByFormType = 41
        _Shart2_Khedmat_Moadel = 42
        _Test2 = 45
        _Test3 = 46
    End Enum

    ''' <summary>
    ''' No member is 0, so an unassigned variable of this type matches no course. Codes 21–24, 28–29
    ''' and 38 are unused.
    ''' </summary>
    Enum _All_Course
        Estesnaii = 1
        PishDabestani = 2
        Ebtedaii = 3
        rahnamaii = 4
        motavaseteAmmomi = 5
        HonarestanFani = 6
        bazarganiHerfeii = 7
        keshavarzi = 8
        TabiatMoalmDosaleRostaii = 9
        TabiatMoalmCharsaleRostaii = 10
        MarakezTarbiatMoalemAli = 11
        AmoazshKadeFani = 12
        zemKhedmat = 13
        DaneshgahFarhangian = 14
        EbtedaiiDoreAval = 15
        EbtedaiiDoreDovom = 16
        TarbiatDabirFaniStar = 17
        MotahedKhedmatDabiriStar = 18
        MotevaseteDorAval = 19
        Edari = 20

        'Estesnaii
        KarDanesh = 25
        PishDaneshgahi = 26
        KardaniPivasteh = 27

        ''' <summary>
        ''' This section runs from 30 to 39 but skips 38. A loop that steps through every integer in
        ''' this range would hit one value that has no name.
        ''' </summary>
        kodakestanEstesnaii = 30
        EbtedaiiEstesnaii = 31
        rahnamiEstesnaii = 32
        MotevasteEstesnaii = 33
        FaniEstesnaii = 34
        MotevaseteHerfeiiEstesnaii = 35
        PishDaneshgahiEstesnaii = 36
        KarDaneshEstesnaii = 37
        EdariEstesnaii = 39

        ''' <summary>
        ''' These five members take 40 to 44. The following entries continue at 45 through 49, one
        ''' or two to a line.
        ''' </summary>
        MoavenatAmozeshMotevaseteh = 40
        MoavenatMosharekatHaiMardomi = 41
        MoavenatBanameRiziNiroieEnsani = 42
        MoamnatOmorShahed = 43
        MohavenatPoshtibani = 44

        RahnamiPishHerfeiEstesnaii = 45

        EbtedaiiDoreAvalEstesnaii = 46
        EbtedaiiDoreDovomEstesnaii = 47
        MotevaseteDorAvalEstesnaii = 48

        MotevaseteDorAvalPishHerfeiiEstesnaii = 49


        ''' <summary>
        ''' From 50 to 73 the names appear in alphabetical order, each one code higher than the line
        ''' before. A new name should take a code after 73 rather than being slotted in
        ''' alphabetically and renumbering the rest. Renumbering would shift the integer behind
        ''' every later member.
        ''' </summary>
        _Arshad = 50
        _Arshad_Sepah = 51
        _Grohban_Darjehdar = 52
        _Modir_Arshad = 53
        _Modir_Arshad_Sepah = 54
        _Modir_Daraje_Do = 55
        _Modir_Daraje_Do_Daften = 56
        _Modir_Daraje_Do_Sepah = 57
        _Modir_Daraje_Se = 58
        _Modir_Daraje_Se_Sepah = 59
        _Modir_Daraje_Yek = 60
        _Modir_Daraje_Yek_Sepah = 61
        _Mutakhaselin_Arshad = 62
        _Mutakhaselin_Grohban_Darjehdar = 63
        _Mutakhaselin_Modir_Arshad = 64
        _Mutakhaselin_Modir_Daraje_Do = 65
        _Mutakhaselin_Modir_Daraje_Do_Daften = 66
        _Mutakhaselin_Modir_Daraje_Do_Sepah = 67
        _Mutakhaselin_Modir_Daraje_Se = 68
        _Mutakhaselin_Modir_Daraje_Se_Sepah = 69
        _Mutakhaselin_Modir_Daraje_Yek = 70
        _Mutakhaselin_Modir_Daraje_Yek_Sepah = 71
        _Mutakhaselin_Padegan_Mavaradlar = 72
        _Padegan_Mavaradlar = 73
    End Enum

    ''' <summary>
    ''' Codes run from 1 to 8 in line order. As there is no 0 member, a default-valued variable of
    ''' this type names no bank.
    ''' </summary>
    Enum _Bank
        Meli = 1
        Saderat = 2
        Mellat = 3
        sepah = 4
        keshavarzi = 5
        parsian = 6
        pasargad = 7
        shahr = 8
    End Enum

    ''' <summary>
    ''' GroookoCore = 0 and Customer = 31 are written after the 1–30 run, but each takes the value
    ''' of its own initializer. Enum.GetValues sorts by value, so GroookoCore comes first and
    ''' Customer last. A zero-initialized variable of this type equals GroookoCore.
    ''' </summary>
    Enum _BaseTables
        _XCity = 1
        _XDec = 2
        _XDEGREE = 3
        _XEduField = 4
        _XHokm = 5
        _XHokmType = 6
        _XInc = 7
        _XIncScreen = 8
        _XIsar = 9
        _XIsarRel = 10
        _XJOBHAMS = 11
        _XLaw = 12
        _XMadrak = 13
        _XMadrakExtra = 14
        _XMartial = 15
        _XMilitary = 16
        _XPost = 17
        _XProv2 = 18
        _XProv = 19
        _xRasteh = 20
        _XRESHJOB = 21
        _XRotbeh = 22
        _XSex = 23
        _XSort = 24
        _XState = 25
        _XUNITS = 26
        _XWorkState = 27
        _XDastgah = 28
        ''' <summary>
        ''' _Post and _ReshteShoghli continue the count at 29 and 30 after the X-prefixed members.
        ''' Any code that maps these values to table names by stripping a prefix has to handle them
        ''' separately.
        ''' </summary>
        _Post = 29
        _ReshteShoghli = 30
        GroookoCore = 0
        Customer = 31
    End Enum

End Class
