Imports System.ComponentModel

Partial Public Class ClsGlobal
    ''' <summary>
    ''' Type of the zero rows that the debt rate computation adds to Tb31 (no period type).
    ''' </summary>
    Public Enum _enTypeCodingTb31
        System_Zero_Item_For_Computing_Of_Rate = 0
    End Enum
    ''' <summary>
    ''' Status of a debt header (Tb32.Col612): Active is _StateHokm._New.
    ''' </summary>
    Public Enum enuTb32Col612
        Active = 1
    End Enum

    ''' <summary>
    ''' Tb20 type ids (Type_TbPara, Col106) as ClsParameterAccess lists them. The values are those of Parameter:
    ''' _Form580_ColN is N and _X_ColNNN1 is NNN; ids above 237 are not written by any form yet.
    ''' </summary>
    Public Enum _Type_Parameter
        _colSHenoorMashmool = 17
        _colShteb = 18
        _colShemame = 19
        _colSMamoor = 20
        _colSHazineSafar = 21
        _colSPadashTolid = 22
        _colSMaliatBarandomadKol = 23
        _Form580_Col24 = 24
        _Form580_Col25 = 25
        _Form580_Col28 = 28
        _Form580_Col29 = 29
        _Form580_Col30 = 30
        _Form580_Col31 = 31
        _Form580_Col32 = 32
        _Form580_Col33 = 33
        _Form580_Col34 = 34
        _Form580_Col35 = 35
        _Form580_Col36 = 36
        _Software_ID = 39
        _colDabirKhane_Address = 43
        _colDabirKhane_NameMediriat = 44
        _colDabirKhane_NameSherkat = 45
        _colDabirKhane_SherkatZaminKhamood = 46
        _Form580_Col47 = 47
        _Form580_Col48 = 48
        _colPreFormatURL = 49
        _Form580_Col50 = 50
        _colRahname = 51
        _Form580_Col53 = 53
        _Form580_Col54 = 54
        _Form580_Col55 = 55
        _Form580_Col56 = 56
        _Form580_Col57 = 57
        _Form580_Col58 = 58
        _Form580_Col59 = 59
        _Form580_Col61 = 61
        _Form580_Col62 = 62
        _Form580_Col63 = 63
        _Form580_Col64 = 64
        _Form580_Col65 = 65
        _Form580_Col66 = 66
        _Form580_Col67 = 67
        _Form580_Col68 = 68
        _Form580_Col69 = 69
        _Form580_Col70 = 70
        _Form580_Col71 = 71
        _Form580_Col72 = 72
        _Form580_Col73 = 73
        _Form580_Col74 = 74
        _Form580_Col75 = 75
        _Form580_Col76 = 76
        _Form580_Col77 = 77
        _Form580_Col78 = 78
        _Form580_Col79 = 79
        _Form580_Col80 = 80
        _Form580_Col81 = 81
        _Form580_Col82 = 82
        _Form580_Col83 = 83
        _Form580_Col84 = 84
        _Form580_Col85 = 85
        _Form580_Col86 = 86
        _Form580_Col87 = 87
        _Form580_Col88 = 88
        _Form580_Col89 = 89
        _Form580_Col90 = 90
        _Form580_Col91 = 91
        _Form580_Col92 = 92
        _Form580_Col93 = 93
        _Form580_Col94 = 94
        _Form580_Col95 = 95
        _Form580_Col96 = 96
        _Form580_Col97 = 97
        _Form580_Col98 = 98
        _Form580_Col99 = 99
        _Form580_Col100 = 100
        _Form580_Col101 = 101
        _Form580_Col102 = 102
        _Form580_Col103 = 103
        _Form580_Col104 = 104
        _Form580_Col105 = 105
        _Form580_Col106 = 106
        _Form580_Col107 = 107
        _Form580_Col108 = 108
        _Form580_Col111 = 111
        _Form580_Col112 = 112
        _Form580_Col113 = 113
        _Form580_Col114 = 114
        _Form580_Col115 = 115
        _Form580_Col116 = 116
        _Form580_Col117 = 117
        _Form580_Col118 = 118
        _Form580_Col119 = 119
        _Form580_Col120 = 120
        _Form580_Col121 = 121
        _Form580_Col122 = 122
        _Form580_Col123 = 123
        _Form580_Col124 = 124
        _Form580_Col125 = 125
        _Form580_Col126 = 126
        _Form580_Col127 = 127
        _Form580_Col128 = 128
        _Form580_Col129 = 129
        _Form580_Col130 = 130
        _Form580_Col131 = 131
        _Form580_Col132 = 132
        _Form580_Col133 = 133
        _Form580_Col134 = 134
        _Form580_Col135 = 135
        _Form580_Col136 = 136
        _Form580_Col137 = 137
        _Form580_Col138 = 138
        _Form580_Col139 = 139
        _Form580_Col140 = 140
        _LisansTaimin_Tarikh = 141
        _Form580_Col142 = 142
        _Form580_Col143 = 143
        _Form580_Col144 = 144
        _Form580_Col145 = 145
        _Form580_Col146 = 146
        _Form580_Col147 = 147
        _Form580_Col148 = 148
        _Form580_Col149 = 149
        _Form580_Col150 = 150
        _Form580_Col151 = 151
        _Form580_Col152 = 152
        _Form580_Col153 = 153
        _Form580_Col154 = 154
        _Form580_Col155 = 155
        _Form580_Col156 = 156
        _Form580_Col157 = 157
        _Form580_Col158 = 158
        _Form580_Col159 = 159
        _Form580_Col160 = 160
        _Form580_Col161 = 161
        _Form580_Col162 = 162
        _Form580_Col163 = 163
        _Form580_Col164 = 164
        _Form580_Col165 = 165
        _Form580_Col167 = 167
        _Form580_Col168 = 168
        _Form580_Col169 = 169
        _Form580_Col170 = 170
        _Form580_Col171 = 171
        _Form580_Col172 = 172
        _Form580_Col173 = 173
        _Form580_Col174 = 174
        _Form580_Col175 = 175
        _Form580_Col176 = 176
        _Calrorio_TarikhShorou = 177
        _Calrorio_TedadHoze = 178
        _Calrorio_TedadOsstan = 179
        _Calrorio_Mablagh = 180
        _LisansTahnsel_Tarikh = 181
        _LisansBehAfzar_Tarikh = 182
        _LisansBehAfzar_Version = 183
        _LisansMaliat_Tarikh = 184
        _LisansMaliat_Version = 185
        _LisansTarh_Version = 186
        _Form580_Col187 = 187
        _Form580_Col188 = 188
        _Form580_Col189 = 189
        _Form580_Col190 = 190
        _Form580_Col191 = 191
        _Form580_Col192 = 192
        _Form580_Col193 = 193
        _Form580_Col194 = 194
        _colLoginPassword = 195
        _colLoginName = 196
        _Form580_Col197 = 197
        _Form580_Col199 = 199
        _colRahnameChapi = 201
        _LisansModiriat_Tarikh = 202
        _LisansTarh_Tarikh = 203
        _BedehiKosor_NerkhMokarar = 204
        _BedehiKosor_Modat = 205
        _BedehiKosor_NerkhGheirMokarar = 206
        _Form580_Col207 = 207
        _LisansHogogh_Tarikh = 208
        _Form580_Col209 = 209
        _PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh = 210
        _PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht = 211
        _colRahnameKarbaran = 212
        _MoafiatAzKosor_Col2131 = 213
        _MoafiatAzKosor_Col2141 = 214
        _PadashPaianKhedmatVaZakhireMorkhasi_Col2151 = 215
        _PadashPaianKhedmatVaZakhireMorkhasi_Col2161 = 216
        _HazineSafar_CodePardakht = 217
        _BedehiKosor_CodePardakht = 218
        _LisansHoghogh_Tarikh = 219
        _LisansKarpardazi_Tarikh = 220
        _LisansSepordan_Tarikh = 221
        _colServer = 222
        _HazineSafar_Col2231 = 223
        _HazineSafar_Col2241 = 224
        _colLoginTimeout = 225
        _colSoftVersion = 226
        _FormAzKarOftadegiCol2271 = 227
        _colShomareHesaabe = 228
        _colAghlamKhamood = 229
        _colAghlamMashood = 230
        _colAghlamMokatea = 231
        _colTarazname = 235
        _Form580_Col236 = 236
        _Form580_Col237 = 237
        _colTarazNameShart = 245
        _colUpdateMajazOnline = 246
        _colVersionClient = 247
        _colAghlamHazine = 248
        _colAghlamNagd = 249
        _colEtebarat = 250
        _colTahrokat = 251
        _colTarazNamehOmoomi = 252
        _colScheduleDarayiha = 253
        _colTedadKarkonan = 254
        _colMofasalZakhayer = 255
        _colLettersZero = 256
    End Enum
    ''' <summary>
    ''' Tb20 type ids of the licence rows (values of Parameter; the _Modiran rows have no Parameter key yet).
    ''' </summary>
    Public Enum _TypeParameterList
        _Region = Parameter._Mantaghe
        _NamEmisarel = Parameter._NameMisarel
        _FamilyMisarel = Parameter._FamilyMisarel
        _PostMisarel = Parameter._PostMisarel
        _NameERiasat = Parameter._NameRiasat
        _FamilyRiasat = Parameter._FamilyRiasat
        _PostRiasat = Parameter._PostRiasat
        _ComputerName = Parameter._ComputerName
        _IpType = Parameter._Computer_IP
        _SoftVersion = Parameter._SoftVersion
        _EndDateLicense = Parameter._EndDateLicense
        _MaxValue = Parameter._MaxValue_For_Sodor_Form
        _Counter_Not_Identify_License = Parameter._Counter_Not_Identify_License
        _TypeDataBase = Parameter._TypeDataBase
        _IS_Main = Parameter._IS_Main
        _Date_Max = Parameter._Date_Max
        _Date_Max_For_Edition = Parameter._Date_Max_For_Edition
        _Address_Download_softwareOne = Parameter._AddressDownloadSoftwareOne
        _CaptionVersionSoftware = Parameter._CaptionVersionSoftware
        _AddressDownloadReportOne = Parameter._AddressDownloadReportOne
        _AddressDownloadReportTwo = Parameter._AddressDownloadReportTwo
        _Address_Download_softwareTwo = Parameter._AddressDownloadSoftwareTwo
        _DirectFromAddressDownload = Parameter._DirectFromAddressDownload
        _NameMisarel_Modiran = 238
        _Family_Misarel_Modiran = 239
        _Post_Misarel_Modiran = 240
        _Name_Riasat_Modiran = 241
        _Family_Riasat_Modiran = 242
        _Post_Riasat_Modiran = 243
    End Enum
    ''' <summary>
    ''' Tb20 type ids fetched for the licence key (values of Parameter).
    ''' </summary>
    Public Enum TypeFechParameter
        Region = Parameter._Mantaghe
        NameMisarel = Parameter._NameMisarel
        FamilyMisarel = Parameter._FamilyMisarel
        PostMisarel = Parameter._PostMisarel
        NameRiasat = Parameter._NameRiasat
        FamilyRiasat = Parameter._FamilyRiasat
        PostRiasat = Parameter._PostRiasat
        PostOne = Parameter._Form580_PostOne
        PostTwo = Parameter._Form580_PostTwo
        NameOne = Parameter._Form580_NameOne
        NameTwo = Parameter._Form580_NameTwo
        FamilyOne = Parameter._Form580_FamilyOne
        FamilyTwo = Parameter._Form580_FamilyTwo
        NameComputer = Parameter._ComputerName
        IP = Parameter._Computer_IP
        VersionSoftware = Parameter._SoftVersion
        EndDateLicense = Parameter._EndDateLicense
        MaxValue = Parameter._MaxValue_For_Sodor_Form
        TypeDataBase = Parameter._TypeDataBase
        IS_Main = Parameter._IS_Main
        Date_Max = Parameter._Date_Max
        Date_Max_For_Edition = Parameter._Date_Max_For_Edition
        AddressDownloadSoftwareOne = Parameter._AddressDownloadSoftwareOne
        CaptionVersionSoftware = Parameter._CaptionVersionSoftware
        AddressDownloadReportOne = Parameter._AddressDownloadReportOne
        AddressDownloadReportTwo = Parameter._AddressDownloadReportTwo
        AddressDownloadSoftwareTwo = Parameter._AddressDownloadSoftwareTwo
        DirectFromAddressDownload = Parameter._DirectFromAddressDownload
    End Enum
    ''' <summary>
    ''' Tb20 type ids of the TbEncryptDecrypt reference rows (values of Parameter).
    ''' </summary>
    Public Enum _TypeTable
        _Reference_Region_TbEncryptDecrypt = Parameter._Mantaghe
        _Reference_NameMisarel_TbEncryptDecrypt = Parameter._NameMisarel
        _Reference_FamilyMisarel_TbEncryptDecrypt = Parameter._FamilyMisarel
        _Reference_PostMisarel_TbEncryptDecrypt = Parameter._PostMisarel
        _Reference_NameRiasat_TbEncryptDecrypt = Parameter._NameRiasat
        _Reference_FamilyRiasat_TbEncryptDecrypt = Parameter._FamilyRiasat
        _Reference_PostRiasat_TbEncryptDecrypt = Parameter._PostRiasat
        _Reference_Form580_PostOne_TbEncryptDecrypt = Parameter._Form580_PostOne
        _Reference_Form580_PostTwo_TbEncryptDecrypt = Parameter._Form580_PostTwo
        _Reference_Form580_NameOne_TbEncryptDecrypt = Parameter._Form580_NameOne
        _Reference_Form580_NameTwo_TbEncryptDecrypt = Parameter._Form580_NameTwo
        _Reference_Form580_FamilyOne_TbEncryptDecrypt = Parameter._Form580_FamilyOne
        _Reference_Form580_FamilyTwo_TbEncryptDecrypt = Parameter._Form580_FamilyTwo
        _Reference_NameComputer_TbEncryptDecrypt = Parameter._ComputerName
        _Reference_IP_TbEncryptDecrypt = Parameter._Computer_IP
        _Reference_VersionSoftware_TbEncryptDecrypt = Parameter._SoftVersion
        _Reference_EndDateLicense_TbEncryptDecrypt = Parameter._EndDateLicense
        _Reference_MaxValue_TbEncryptDecrypt = Parameter._MaxValue_For_Sodor_Form
        _Reference_TypeDataBase_TbEncryptDecrypt = Parameter._TypeDataBase
        _Reference_IS_Main_TbEncryptDecrypt = Parameter._IS_Main
        _Reference_Date_Max_TbEncryptDecrypt = Parameter._Date_Max
        _Reference_Date_Max_For_Edition_TbEncryptDecrypt = Parameter._Date_Max_For_Edition
        _Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = Parameter._AddressDownloadSoftwareOne
        _Reference_CaptionVersionSoftware_TbEncryptDecrypt = Parameter._CaptionVersionSoftware
        _Reference_AddressDownloadReportOne_TbEncryptDecrypt = Parameter._AddressDownloadReportOne
        _Reference_AddressDownloadReportTwo_TbEncryptDecrypt = Parameter._AddressDownloadReportTwo
        _Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = Parameter._AddressDownloadSoftwareTwo
        _Reference_DirectFromAddressDownload_TbEncryptDecrypt = Parameter._DirectFromAddressDownload
    End Enum
    ''' <summary>
    ''' Tb20 type ids of the site licence table (values of Parameter).
    ''' </summary>
    Public Enum _TypeParameterTable
        _VersionSoftware = Parameter._SoftVersion
        _EndDateLicense = Parameter._EndDateLicense
        _MaxValue = Parameter._MaxValue_For_Sodor_Form
        _IS_Main = Parameter._IS_Main
        _Date_Max = Parameter._Date_Max
        _Date_Max_For_Edition = Parameter._Date_Max_For_Edition
        _AddressDownloadSoftwareOne = Parameter._AddressDownloadSoftwareOne
        _CaptionVersionSoftware = Parameter._CaptionVersionSoftware
        _AddressDownloadReportOne_TbPara = Parameter._AddressDownloadReportOne
        _AddressDownloadReportTwo_TbPara = Parameter._AddressDownloadReportTwo
        _AddressDownloadSoftwareTwo = Parameter._AddressDownloadSoftwareTwo
        _DirectFromAddressDownload = Parameter._DirectFromAddressDownload
    End Enum
    ''' <summary>
    ''' Tb20 type id of the software version (Parameter._SoftVersion).
    ''' </summary>
    Public Enum _Type_TbParameter
        _VersionSoftware = Parameter._SoftVersion
    End Enum
    ''' <summary>
    ''' Tb20 type ids of the pay-code option rows (Parameter._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht; 244 is new).
    ''' </summary>
    Public Enum _TypeParameter
        _TbHPadashPaianKhedmatVaZakhireMorkhasi = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht
        _Parameter_Domain_MisarelByCalculation = 244
    End Enum
    ''' <summary>
    ''' Event codes of the salary-slip and addition rows in the input header table (Tb37.EventCode). They lie above every
    ''' _TypeHokm code, so decrees never match them.
    ''' </summary>
    Public Enum _TypeEventOfHokm
        _Kashf_Hoghogh_Dolati = 1101
        _Kashf_Hoghogh_SajamKarmandan = 1102
        _Kashf_Hoghogh_Jadid = 1103
        _Ezafat_En_Haghogh = 1104
        _Ezafat_En_Preorder = 1105
        _Ezafat_En_ProvissionalHukm = 1106
        _Ezafat_De_Formal = 1107
    End Enum
    ''' <summary>
    ''' Record types of Tb31.Col302 that are no debt period; they lie above every _TypeGovahiBedehiKosor value.
    ''' </summary>
    Public Enum _TypeRecord
        _HHokm_Pensioner = 101
        _HHokm_Qazaii = 102
        _HHokm_Shahid = 103
        _HHokm_Obahhah = 104
        _HHokm_TadilQaraTrTabdilNahadTarh = 105
        _HHokm_Result = 106
    End Enum
    ''' <summary>
    ''' Event type of a debt header (Type_Event), one for each _TypeBedehiKosor kind.
    ''' </summary>
    Public Enum _TypeEvent
        _CalcBedehiKosor = 1
        _Mahkout = 2
        _Elam = 3
        _Mokatb = 4
        _Hokm = 5
        _KartabelConq_Fotolocat = 6
        _KartabelConq_Fotomovabl = 7
        _Modiriat = 8
        _Sayer = 9
    End Enum
    ''' <summary>
    ''' Input header types (Type_TbInputHeaderAllHokm, Col2130) left out of the decree input.
    ''' </summary>
    Public Enum TypeHokm
        RamzaniUse = 1101
    End Enum
    ''' <summary>
    ''' Kinds of pay code that the bonus pay-code list leaves out.
    ''' </summary>
    Public Enum _TypeType_CodePardakht
        _Sayer = 1101
        _Maliat_Bar_Arzesheafzoode = 1102
        _aaa = 1103
        _dayer_bar = 1104
        _Hagh_Bime = 1105
    End Enum
    ''' <summary>
    ''' Event codes (Col1063) of input headers that match no decree. They lie above every _TypeHokm code.
    ''' </summary>
    Public Enum MatchHokm
        SazHokm_HokmNiroyKarmand = 1111
        Edam_In_Halat_TaEmin_Shoghl = 1112
        Estelam_SgdShoghl = 1113
        Estelam_SgdShoghl_Hoghogh = 1114
        Sanavat_Motamam = 1115
        VorodDarIrane = 1116
    End Enum
    ''' <summary>
    ''' Event codes (Col1063) of input headers; the decree ones equal _TypeHokm (Fot, Bazneshastegi, AzkarOftade,
    ''' BazneshastegiGhablAzMoed).
    ''' </summary>
    Public Enum EventCode
        Vafat = 14
        BazNeshastegi = 5
        Azkar = 6
        BazNeshastegiGovahiPz = 221
        SayerAstandar = 1121
    End Enum
    ''' <summary>
    ''' Event code of the end-of-service certificate rows.
    ''' </summary>
    Public Enum TypeDate
        GovahiPayan = 1131
    End Enum
    ''' <summary>
    ''' Input kind of a detail row (Col2129): the main input and its later updates.
    ''' </summary>
    Public Enum _InputType
        _MainInputType = 1
        _Update = 2
    End Enum
    ''' <summary>
    ''' Input kind of a detail row (Col2129) that cancels an earlier one; 1 and 2 are _InputType.
    ''' </summary>
    Public Enum TypeCodePardakht
        Cancel = 3
    End Enum
    ''' <summary>
    ''' Event codes (Col1063) of input headers that the 84-86 input reads; they lie above every _TypeHokm code.
    ''' </summary>
    Public Enum _EventCode
        _Jadid = 1141
        _Barg_Estefa = 1142
        _Barg_Tatilat = 1143
        _Mazad = 1144
        _Daim_Kar = 1145
        _Keshidan_Vozife = 1146
        _Mamoriyat = 1147
        _S_Baz_Khedmati = 1148
        _Tatil = 1149
    End Enum
    ''' <summary>
    ''' Pay-code groups of the 84-86 input (Tb77).
    ''' </summary>
    Public Enum _CodePardakht
        _Jari = 1
        _Sanavat = 2
        _MinuseMashmool = 3
        _Pasandaz = 4
        _Prim = 5
    End Enum
    ''' <summary>
    ''' Pay codes of the Hamahang debt decree (FrmInsertHokmBedehiHamahang): codes of _Item_CodePardakht_MashmolKosor.
    ''' </summary>
    Public Enum _Item_CodePardakht
        Hoghugh = _Item_CodePardakht_MashmolKosor._HoghoghMabna
        FogholadeShoghl = _Item_CodePardakht_MashmolKosor._FogholadeShoghl
        MozayaEstesaghamatShoghli = _Item_CodePardakht_MashmolKosor._TafavotTabiigh
        MozayaSanavati = _Item_CodePardakht_MashmolKosor._AfzayeshSanavati
        MozayaTahsilaat = _Item_CodePardakht_MashmolKosor._FogholAdeBarjestegi
        Taavin = _Item_CodePardakht_MashmolKosor._HadeaghlDaryafti
    End Enum
    Public Enum _Type_Bedehi
        Erfaghi_Type7 = _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
    End Enum
    ''' <summary>
    ''' Given where _Calc_Hadeaghal_Daryafti_Base takes the marital state (FrmBedhiOKosorAll.Calc_Bedehi.vb).
    ''' </summary>
    Public Enum _Type_Keshavarzi
        _Tamin_Ejtemaei = _Taahol._None
    End Enum

    ''' <summary>
    ''' Caption of an enum value that has no Persian title: the member name without its leading
    ''' underscore, the other underscores as spaces. Values without a member give their number.
    ''' </summary>
    Public Shared Function _GetString_Enum(ByVal _Var As [Enum]) As String
        Return _Var.ToString.Trim("_"c).Replace("_", " ")
    End Function
    ''' <summary>
    ''' The number in Persian words (1250 gives "یک هزار و دویست و پنجاه"), for amounts and row numbers.
    ''' </summary>
    Public Shared Function GetString_Numeric(ByVal _Var_Number As Long) As String
        If _Var_Number = 0 Then Return "صفر"
        If _Var_Number < 0 Then Return "منفی " & GetString_Numeric(-_Var_Number)
        Dim _Yekan() As String = {"", "یک", "دو", "سه", "چهار", "پنج", "شش", "هفت", "هشت", "نه", "ده", "یازده", "دوازده", "سیزده", "چهارده", "پانزده", "شانزده", "هفده", "هجده", "نوزده"}
        Dim _Dahgan() As String = {"", "", "بیست", "سی", "چهل", "پنجاه", "شصت", "هفتاد", "هشتاد", "نود"}
        Dim _Sadgan() As String = {"", "یکصد", "دویست", "سیصد", "چهارصد", "پانصد", "ششصد", "هفتصد", "هشتصد", "نهصد"}
        Dim _Scale() As String = {"", " هزار", " میلیون", " میلیارد", " هزار میلیارد", " میلیون میلیارد", " میلیارد میلیارد"}
        Dim _Parts As New List(Of String)
        Dim _Level As Integer = 0
        Do While _Var_Number > 0
            Dim _Three As Integer = CInt(_Var_Number Mod 1000)
            If _Three > 0 Then
                Dim _Words As New List(Of String)
                If _Three >= 100 Then _Words.Add(_Sadgan(_Three \ 100))
                If _Three Mod 100 >= 20 Then
                    _Words.Add(_Dahgan((_Three Mod 100) \ 10))
                    If _Three Mod 10 > 0 Then _Words.Add(_Yekan(_Three Mod 10))
                ElseIf _Three Mod 100 > 0 Then
                    _Words.Add(_Yekan(_Three Mod 100))
                End If
                _Parts.Insert(0, String.Join(" و ", _Words) & _Scale(_Level))
            End If
            _Var_Number \= 1000
            _Level += 1
        Loop
        Return String.Join(" و ", _Parts)
    End Function
    ''' <summary>
    ''' The letter that names clause number _Var_Number (1 is "الف", 2 is "ب"); past the alphabet, the number itself.
    ''' </summary>
    Public Shared Function GetString_Horof(ByVal _Var_Number As Integer) As String
        Dim _Horof() As String = {"الف", "ب", "پ", "ت", "ث", "ج", "چ", "ح", "خ", "د", "ذ", "ر", "ز", "ژ", "س", "ش", "ص", "ض", "ط", "ظ", "ع", "غ", "ف", "ق", "ک", "گ", "ل", "م", "ن", "و", "ه", "ی"}
        If _Var_Number >= 1 And _Var_Number <= _Horof.Length Then Return _Horof(_Var_Number - 1)
        Return CStr(_Var_Number)
    End Function
    Public Shared Function GetString_Type_Calc_PadashPaianKhedmat(ByVal _Var As _Type_Calc_PadashPaianKhedmat) As String
        Select Case _Var
            Case _Type_Calc_PadashPaianKhedmat._All
                Return "سنوات خام"
            Case _Type_Calc_PadashPaianKhedmat._Ghanon
                Return "سنوات بر حسب قانون"
            Case _Type_Calc_PadashPaianKhedmat._By_Select_Options
                Return "سنوات بر حسب تنظیمات تعیین شده در نرم افزار"
            Case _Type_Calc_PadashPaianKhedmat._By_Select_User
                Return "سنوات مورد تایید کارگزین"
            Case _Type_Calc_PadashPaianKhedmat._All_Bedehi
                Return "همه بدهی ها"
            Case _Type_Calc_PadashPaianKhedmat._Erfagci_Estesnaii_Type5
                Return "ارفاقی استثنائی نوع 5"
            Case _Type_Calc_PadashPaianKhedmat._All_Prs_14030501
                Return "همه پرسنل از 1403/05/01"
            Case _Type_Calc_PadashPaianKhedmat.PadashPaianKhedmat_After_1402
                Return "پاداش پایان خدمت بعد از 1402"
            Case _Type_Calc_PadashPaianKhedmat.ErfaghiEsarat
                Return "ارفاقی اسارت"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_TypeSazman(ByVal _Var As _TypeSazman) As String
        Select Case _Var
            Case _TypeSazman._Nehzat
                Return "نهضت سوادآموزی"
            Case _TypeSazman._AmozeshOParvaresh
                Return "آموزش و پرورش"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_TypePadashPaianKhedmat(ByVal _Var As _TypePadashPaianKhedmat) As String
        Select Case _Var
            Case _TypePadashPaianKhedmat._Bazneshastegi
                Return "بازنشستگی"
            Case _TypePadashPaianKhedmat._Bazkharid
                Return "بازخرید"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_TypeHokm(ByVal _Var As _TypeHokm) As String
        Select Case _Var
            Case _TypeHokm.HokmMajaziTolidShodeTavasoteSystem
                Return "حکم مجازی تولید شده توسط سیستم"
            Case _TypeHokm.SabtAvalieh
                Return "ثبت اولیه"
            Case _TypeHokm.FaseleKhedmati
                Return "فاصله خدمتی"
            Case _TypeHokm.BedonHoghogh
                Return "مرخصی بدون حقوق"
            Case _TypeHokm.khedmatZirParcham
                Return "خدمت زیر پرچم"
            Case _TypeHokm.Bazneshastegi
                Return "بازنشستگی"
            Case _TypeHokm.AzkarOftade
                Return "از کار افتادگی"
            Case _TypeHokm.EnfesalMoaghat
                Return "انفصال موقت"
            Case _TypeHokm.Ekhrag
                Return "اخراج"
            Case _TypeHokm.Ghibat
                Return "غیبت"
            Case _TypeHokm.Fot
                Return "فوت"
            Case _TypeHokm.AmadeBeKhedmatTaSixMonth
                Return "آماده به خدمت تا شش ماه"
            Case _TypeHokm.AmadeBeKhedmatExtraSixMonth
                Return "آماده به خدمت بیش از شش ماه"
            Case _TypeHokm.EnteghalDaemKhoroji
                Return "انتقال دائم خروجی"
            Case _TypeHokm.GheibatMovagah
                Return "غیبت موجه"
            Case _TypeHokm.MaamoriatBedonHefzPostSazmsni
                Return "مأموریت بدون حفظ پست سازمانی"
            Case _TypeHokm.EnteghalmOVAGHATKhoroji
                Return "انتقال موقت خروجی"
            Case _TypeHokm.MamorTahsil
                Return "مأمور به تحصیل"
            Case _TypeHokm.EshteghalTamamVaght
                Return "اشتغال تمام وقت"
            Case _TypeHokm.NimeBanovanLess
                Return "نیمه وقت بانوان (کمتر)"
            Case _TypeHokm.NimeBanovanHigh
                Return "نیمه وقت بانوان (بیشتر)"
            Case _TypeHokm.EnteghalmOVAGHATVorodi
                Return "انتقال موقت ورودی"
            Case _TypeHokm.EnteghalDaemvORODI
                Return "انتقال دائم ورودی"
            Case _TypeHokm.HokmHoghoghi
                Return "حکم حقوقی"
            Case _TypeHokm.MamorTahsilNime
                Return "مأمور به تحصیل نیمه وقت"
            Case _TypeHokm.EstekhdamPeimani
                Return "استخدام پیمانی"
            Case _TypeHokm.EstekhdamAzmiyeshi
                Return "استخدام آزمایشی"
            Case _TypeHokm.EstekhdamGhatai
                Return "استخدام قطعی"
            Case _TypeHokm.EhtesabSanavat
                Return "احتساب سنوات"
            Case _TypeHokm.GheibatGhirMovagah
                Return "غیبت غیر موجه"
            Case _TypeHokm.bargharariKomakHazineOlad
                Return "برقراری کمک هزینه اولاد"
            Case _TypeHokm.ErteghaeGoroh
                Return "ارتقاء گروه"
            Case _TypeHokm.TaghirHoghoghVaMazaia
                Return "تغییر حقوق و مزایا"
            Case _TypeHokm.Entesab
                Return "انتصاب"
            Case _TypeHokm.bargharariHaghModiriat
                Return "برقراری حق مدیریت"
            Case _TypeHokm.erteghaGorohMadrak
                Return "ارتقاء گروه بر اثر مدرک"
            Case _TypeHokm.bargharariAaeleMandi
                Return "برقراری کمک هزینه عائله مندی"
            Case _TypeHokm.GhataeKomakHazineAalemandi
                Return "قطع کمک هزینه عائله مندی"
            Case _TypeHokm.AfzayeshKomakHazineOlad
                Return "افزایش کمک هزینه اولاد"
            Case _TypeHokm.kaheshKomakHazinehOlad
                Return "کاهش کمک هزینه اولاد"
            Case _TypeHokm.ghateFogholAdeMahromiatRosta
                Return "قطع فوق العاده محرومیت روستا"
            Case _TypeHokm.HamtaraziBaHeiatAelmi
                Return "هم ترازی با هیئت علمی"
            Case _TypeHokm.emalMadralkTahsili
                Return "اعمال مدرک تحصیلی"
            Case _TypeHokm.KaheshMahromiatRosta
                Return "کاهش محرومیت روستا"
            Case _TypeHokm.PayanMamoriat
                Return "پایان مأموریت"
            Case _TypeHokm.KhedmatTaThreeFourVaghtLess
                Return "خدمت سه چهارم وقت (کمتر)"
            Case _TypeHokm.KhedmatTaThreeFourVaghtHigh
                Return "خدمت سه چهارم وقت (بیشتر)"
            Case _TypeHokm.EslahiehHokm
                Return "اصلاحیه حکم"
            Case _TypeHokm.EetaieGorohTashvighi
                Return "اعطای گروه تشویقی"
            Case _TypeHokm.MaamoriatBaPardakhtHoghoghAzMabda
                Return "مأموریت با پرداخت حقوق از مبدأ"
            Case _TypeHokm.MaamorBeOrganYaSazman
                Return "مأمور به ارگان یا سازمان"
            Case _TypeHokm.EetaieGorohErfaghi
                Return "اعطای گروه ارفاقی"
            Case _TypeHokm.EataieSanavatErfaghi
                Return "اعطای سنوات ارفاقی"
            Case _TypeHokm.TaghirSandoghBazneshastegi
                Return "تغییر صندوق بازنشستگی"
            Case _TypeHokm.BazneshastegiGhablAzMoed
                Return "بازنشستگی پیش از موعد"
            Case _TypeHokm.EetaieTabagheShoghli
                Return "اعطای طبقه شغلی"
            Case _TypeHokm.EetaieRotbeShoghli
                Return "اعطای رتبه شغلی"
            Case _TypeHokm.EetaieTabagheShoghliTashvighi
                Return "اعطای طبقه شغلی تشویقی"
            Case _TypeHokm.kasrHoghoghMazaya_Band_J_Made_9_Takalofat
                Return "کسر حقوق و مزایا بند ج ماده 9 قانون رسیدگی به تخلفات"
            Case _TypeHokm.BargharaiFogholadeRotbebandi
                Return "برقراری فوق العاده رتبه بندی"
            Case _TypeHokm.BedehiBazneshastegi
                Return "بدهی بازنشستگی"
            Case _TypeHokm.PadashPaianKhedmat
                Return "پاداش پایان خدمت"
            Case _TypeHokm.ErteghaeGoroh_Past
                Return "ارتقاء گروه (سال های گذشته)"
            Case _TypeHokm.EetaieTabagheShoghli_past
                Return "اعطای طبقه شغلی (سال های گذشته)"
            Case _TypeHokm.None
                Return "نامشخص"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_TypeGhanon(ByVal _Var As _TypeGhanon) As String
        Select Case _Var
            Case _TypeGhanon.Before70
                Return "قبل از سال 70"
            Case _TypeGhanon.Hamahang
                Return "نظام هماهنگ پرداخت"
            Case _TypeGhanon.Khadamat
                Return "مدیریت خدمات کشوری"
            Case _TypeGhanon.Sayer
                Return "سایر"
            Case _TypeGhanon.Before40
                Return "قبل از سال 40"
            Case _TypeGhanon.Before52
                Return "قبل از سال 52"
            Case _TypeGhanon.Before54
                Return "قبل از سال 54"
            Case _TypeGhanon.Bazneshastegi
                Return "بازنشستگی"
            Case _TypeGhanon.HeysetGhazayi
                Return "هیئت قضایی"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_TypeBedehiKosor(ByVal _Var As _TypeBedehiKosor) As String
        Select Case _Var
            Case _TypeBedehiKosor.None
                Return "نامشخص"
            Case _TypeBedehiKosor.GhirRasmi_TamamVaght
                Return "سنوات خدمت غیر رسمی تمام وقت"
            Case _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                Return "سنوات خدمت غیر رسمی حق التدریس پاره وقت"
            Case _TypeBedehiKosor.Erfaghi_Estesnaii
                Return "سنوات ارفاقی خدمت رسمی استثنائی"
            Case _TypeBedehiKosor.Erfaghi_Razmande
                Return "سنوات ارفاقی رزمندگان"
            Case _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                Return "سنوات ارفاقی جانبازان و فرزندان شهداء"
            Case _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                Return "خدمت غیر رسمی سربازی بعد از 1403/05/01"
            Case _TypeBedehiKosor.GhirRasmi_Nehzat_After_1402
                Return "خدمت غیر رسمی نهضت بعد از 1402"
            Case _TypeBedehiKosor.Erfaghi_Esarat
                Return "سنوات ارفاقی اسارت"
            Case _TypeBedehiKosor._Sud
                Return "سود"
            Case _TypeBedehiKosor._Mahkcom
                Return "محکوم"
            Case _TypeBedehiKosor._Elam
                Return "اعلام"
            Case _TypeBedehiKosor._Dargozar
                Return "درگذر"
            Case _TypeBedehiKosor._Hokm
                Return "حکم"
            Case _TypeBedehiKosor._ConqueredAsset
                Return "دارایی تصرف شده"
            Case _TypeBedehiKosor._MovableAsset
                Return "دارایی منقول"
            Case _TypeBedehiKosor._Modiriat
                Return "مدیریت"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_TypeBazneshastegi(ByVal _Var As _TypeBazneshastegi) As String
        Select Case _Var
            Case _TypeBazneshastegi._None
                Return "نامشخص"
            Case _TypeBazneshastegi._Bazneshastegi
                Return "بازنشستگی"
            Case _TypeBazneshastegi._Fot
                Return "فوت"
            Case _TypeBazneshastegi._Change
                Return "تغییر وراث"
            Case _TypeBazneshastegi.SanavateErfaghiyan
                Return "سنوات ارفاقی"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Taahol(ByVal _Var As _Taahol) As String
        Select Case _Var
            Case _Taahol.mojarrad
                Return "مجرد"
            Case _Taahol.Moteaahel
                Return "متاهل"
            Case _Taahol.Moail
                Return "معیل"
            Case _Taahol.Motakafel
                Return "متکفل"
            Case _Taahol.Motallaghe
                Return "مطلقه"
            Case _Taahol._None
                Return "نامشخص"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Status_Wife(ByVal _Var As _Status_Wife) As String
        Select Case _Var
            Case _Status_Wife._Fot
                Return "فوت شده"
            Case _Status_Wife._Malol
                Return "معلول"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Status_Tashvigh(ByVal _Var As _Status_Tashvigh) As String
        Select Case _Var
            Case _Status_Tashvigh._Pishnad
                Return "پیشنهاد"
            Case _Status_Tashvigh._Erja
                Return "ارجاع"
            Case _Status_Tashvigh._OK
                Return "تایید"
            Case _Status_Tashvigh.Nothing_Status
                Return "نامشخص"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Status_Faraiand(ByVal _Var As _Status_Faraiand) As String
        Select Case _Var
            Case _Status_Faraiand._Beginer
                Return "آغاز کننده"
            Case _Status_Faraiand._Ok
                Return "تایید کننده"
            Case _Status_Faraiand._Ender
                Return "پایان دهنده"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_StateHokm(ByVal _Var As _StateHokm) As String
        Select Case _Var
            Case _StateHokm._None
                Return "نامشخص"
            Case _StateHokm._Pish
                Return "پیش نویس"
            Case _StateHokm._New
                Return "جدید"
            Case _StateHokm._Edit
                Return "ویرایش"
            Case _StateHokm._Edited
                Return "ویرایش شده"
            Case _StateHokm._Delete
                Return "حذف"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Seri_Shenasname(ByVal _Var As _Seri) As String
        Select Case _Var
            Case _Seri.alef
                Return "الف"
            Case _Seri.be
                Return "ب"
            Case _Seri.pe
                Return "پ"
            Case _Seri.te
                Return "ت"
            Case _Seri.se
                Return "ث"
            Case _Seri.je
                Return "ج"
            Case _Seri.che
                Return "چ"
            Case _Seri.he
                Return "ح"
            Case _Seri.khe
                Return "خ"
            Case _Seri.de
                Return "د"
            Case _Seri.ze
                Return "ذ"
            Case _Seri.re
                Return "ر"
            Case _Seri.zze
                Return "ز"
            Case _Seri.zhe
                Return "ژ"
            Case _Seri.sse
                Return "س"
            Case _Seri.she
                Return "ش"
            Case _Seri.ssse
                Return "ص"
            Case _Seri.zzze
                Return "ض"
            Case _Seri.tte
                Return "ط"
            Case _Seri.zzzze
                Return "ظ"
            Case _Seri.ain
                Return "ع"
            Case _Seri.ghin
                Return "غ"
            Case _Seri.fe
                Return "ف"
            Case _Seri.ghe
                Return "ق"
            Case _Seri.ke
                Return "ک"
            Case _Seri.ge
                Return "گ"
            Case _Seri.le
                Return "ل"
            Case _Seri.mee
                Return "م"
            Case _Seri.ne
                Return "ن"
            Case _Seri.ve
                Return "و"
            Case _Seri.hhe
                Return "ه"
            Case _Seri.ye
                Return "ی"
            Case _Seri.yek
                Return "یک"
            Case _Seri.doo
                Return "دو"
            Case _Seri.seh
                Return "سه"
            Case _Seri.chahar
                Return "چهار"
            Case _Seri.pang
                Return "پنج"
            Case _Seri.shish
                Return "شش"
            Case _Seri.haft
                Return "هفت"
            Case _Seri.hasht
                Return "هشت"
            Case _Seri.noh
                Return "نه"
            Case _Seri.dah
                Return "ده"
            Case _Seri.almosana
                Return "المثنی"
            Case _Seri.afghani
                Return "افغانی"
            Case _Seri.eraghi
                Return "عراقی"
            Case _Seri.sayer
                Return "سایر"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_RotbeHerfei_Hokm(ByVal _Var As _RotbeHerfei_hokm) As String
        Select Case _Var
            Case _RotbeHerfei_hokm.None
                Return "مقدماتی"
            Case _RotbeHerfei_hokm.Paye
                Return "پایه"
            Case _RotbeHerfei_hokm.Arshad
                Return "ارشد"
            Case _RotbeHerfei_hokm.Khobreh
                Return "خبره"
            Case _RotbeHerfei_hokm.Aali
                Return "عالی"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_RotbeHerfei(ByVal _Var As _RotbeHerfei) As String
        Select Case _Var
            Case _RotbeHerfei.None
                Return "مقدماتی"
            Case _RotbeHerfei.Paye
                Return "پایه"
            Case _RotbeHerfei.Arshad
                Return "ارشد"
            Case _RotbeHerfei.Khobreh
                Return "خبره"
            Case _RotbeHerfei.Aali
                Return "عالی"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_RelationShip(ByVal _Var As _RelationShip) As String
        Select Case _Var
            Case _RelationShip._Wife
                Return "همسر"
            Case _RelationShip._Child
                Return "فرزند"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Radif(ByVal _Var As _RadifHamtarazi) As String
        Select Case _Var
            Case _RadifHamtarazi.MorabiAmozeshYar
                Return "مربی آموزشیار"
            Case _RadifHamtarazi.morabi
                Return "مربی"
            Case _RadifHamtarazi.OstadYar
                Return "استادیار"
            Case _RadifHamtarazi.DaneshYar
                Return "دانشیار"
            Case _RadifHamtarazi.Ostad
                Return "استاد"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Post(ByVal _Var As _Post) As String
        Select Case _Var
            Case _Post._Amozegar
                Return "آموزگار"
            Case _Post._ModirMadreseh
                Return "مدیر مدرسه"
            Case _Post._MoaavenMadreseh
                Return "معاون مدرسه"
            Case _Post._ReisSazman
                Return "رئیس سازمان"
            Case _Post._ModirKol
                Return "مدیر کل"
            Case _Post._MoaavenModirKol
                Return "معاون مدیر کل"
            Case _Post._SarparastHastehGozinesh
                Return "سرپرست هسته گزینش"
            Case _Post._ReisEdarAmozeshVaParvaresh
                Return "رئیس اداره آموزش و پرورش"
            Case _Post._ReisEdarehBazresi
                Return "رئیس اداره بازرسی"
            Case _Post._ReisGhesmatBazresi
                Return "رئیس قسمت بازرسی"
            Case _Post._ReisGorohBazresi
                Return "رئیس گروه بازرسی"
            Case _Post._karshenasMasolKarshenasi
                Return "کارشناس مسئول کارشناسی"
            Case _Post._Bazresi
                Return "بازرسی"
            Case _Post._HesabResi
                Return "حسابرسی"
            Case _Post._MamorHerasat
                Return "مأمور حراست"
            Case _Post._MasolGozinesh
                Return "مسئول گزینش"
            Case _Post._MadadEjtema
                Return "مددکار اجتماعی"
            Case _Post._TahlilGarSyatem
                Return "تحلیلگر سیستم"
            Case _Post._BarnamehNevisSystem
                Return "برنامه نویس سیستم"
            Case _Post._karshenasMasol
                Return "کارشناس مسئول"
            Case _Post._karshenas
                Return "کارشناس"
            Case _Post._Misarel
                Return "کارگزین"
            Case _Post._Hesabdar
                Return "حسابدار"
            Case _Post._Motarjem
                Return "مترجم"
            Case _Post._Honarmand
                Return "هنرمند"
            Case _Post._BarnamehNevisKarbordi
                Return "برنامه نویس کاربردی"
            Case _Post._MasolChap
                Return "مسئول چاپ"
            Case _Post._Ketabdar
                Return "کتابدار"
            Case _Post._MorabiBehdashtMadares
                Return "مربی بهداشت مدارس"
            Case _Post._MorabiOmorHonari
                Return "مربی امور هنری"
            Case _Post._KomakKarshenas
                Return "کمک کارشناس"
            Case _Post._MotesadOmorDaftariSabat
                Return "متصدی امور دفتری و ثبت"
            Case _Post._MashinNevis
                Return "ماشین نویس"
            Case _Post._Baigan
                Return "بایگان"
            Case _Post._Khedmatgozar
                Return "خدمتگزار"
            Case _Post._Bahgban
                Return "باغبان"
            Case _Post._Seraiedar
                Return "سرایدار"
            Case _Post._ModirOmorMali
                Return "مدیر امور مالی"
            Case _Post._ModirOmorAmozesh
                Return "مدیر امور آموزشی"
            Case _Post._KarshenasMasolBazresi
                Return "کارشناس مسئول بازرسی"
            Case _Post._KarshenasMasolHesabresi
                Return "کارشناس مسئول حسابرسی"
            Case _Post._KarshenasMasolHerasat
                Return "کارشناس مسئول حراست"
            Case _Post._KarshenasMasolGozinesh
                Return "کارشناس مسئول گزینش"
            Case _Post._KarshenasMasolMadadkarEjtemaei
                Return "کارشناس مسئول مددکاری اجتماعی"
            Case _Post._KarshenasMasolTahlilgarSystem
                Return "کارشناس مسئول تحلیلگر سیستم"
            Case _Post._KarshenasMasolBarnamehnevisSystem
                Return "کارشناس مسئول برنامه نویس سیستم"
            Case _Post._MotesadianPosthaisazmaniMashmol12
                Return "متصدیان پست های سازمانی مشمول 12"
            Case _Post._ReisEdarehHesabresi
                Return "رئیس اداره حسابرسی"
            Case _Post._ReisGhesmatHesabresi
                Return "رئیس قسمت حسابرسی"
            Case _Post._ReisGorohHesabresi
                Return "رئیس گروه حسابرسی"
            Case _Post._ReisEdarehHerasat
                Return "رئیس اداره حراست"
            Case _Post._ReisGhesmatHerasat
                Return "رئیس قسمت حراست"
            Case _Post._ReisGorohHerasat
                Return "رئیس گروه حراست"
            Case _Post._ReisEdarehGozinesh
                Return "رئیس اداره گزینش"
            Case _Post._ReisGhesmatGozinesh
                Return "رئیس قسمت گزینش"
            Case _Post._ReisGorohGozinesh
                Return "رئیس گروه گزینش"
            Case _Post._ReisEdarehMadadkariEjtemaei
                Return "رئیس اداره مددکاری اجتماعی"
            Case _Post._ReisGhesmatMadadkariEjtemaei
                Return "رئیس قسمت مددکاری اجتماعی"
            Case _Post._ReisGorohMadadkariEjtemaei
                Return "رئیس گروه مددکاری اجتماعی"
            Case _Post._ReisEdarehTahlilSystem
                Return "رئیس اداره تحلیل سیستم"
            Case _Post._ReisGhesmatTahlilSystem
                Return "رئیس قسمت تحلیل سیستم"
            Case _Post._ReisGorohTahlilSystem
                Return "رئیس گروه تحلیل سیستم"
            Case _Post._ReisEdarehBarnameNevisi
                Return "رئیس اداره برنامه نویسی"
            Case _Post._ReisGhesmatBarnameNevisi
                Return "رئیس قسمت برنامه نویسی"
            Case _Post._ReisGorohBarnameNevisi
                Return "رئیس گروه برنامه نویسی"
            Case _Post._ReisEdareh
                Return "رئیس اداره"
            Case _Post._ReisGhesmat
                Return "رئیس قسمت"
            Case _Post._ReisGoroh
                Return "رئیس گروه"
            Case _Post._moavenEdareh
                Return "معاون اداره"
            Case _Post._DabirTarbiatBadani
                Return "دبیر تربیت بدنی"
            Case _Post._MotesadiOmorDaftariMadares
                Return "متصدی امور دفتری مدارس"
            Case _Post._MasolOmorDaftariVaEmtehanatMadares
                Return "مسئول امور دفتری و امتحانات مدارس"
            Case _Post._Dabir
                Return "دبیر"
            Case _Post._morabiTarbiati
                Return "مربی امور تربیتی"
            Case _Post._DaneshjoieMotaahedKhedmat
                Return "دانشجوی متعهد خدمت"
            Case _Post._SarparstOrdogah
                Return "سرپرست اردوگاه"
            Case _Post._MasolOrdogah
                Return "مسئول اردوگاه"
            Case _Post._KomakSarparastShabaneRozi
                Return "کمک سرپرست شبانه روزی"
            Case _Post._Modir_Amozegar
                Return "مدیر آموزگار"
            Case _Post._AmozegarEstesnaii
                Return "آموزگار استثنائی"
            Case _Post._DabirEstesnaii
                Return "دبیر استثنائی"
            Case _Post._KarshenasHerasat
                Return "کارشناس حراست"
            Case _Post._MasolEdariMali
                Return "مسئول اداری و مالی"
            Case _Post._HonarAmoz
                Return "هنرآموز"
            Case _Post._OstadKar
                Return "استادکار"
            Case _Post.Omlyat_Kharej_az_Set
                Return "عملیات خارج از ست"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_OccupationState(ByVal _Var As _OccupationState) As String
        Select Case _Var
            Case _OccupationState._Farhangi
                Return "فرهنگی"
            Case _OccupationState._ShaghelEdaratDolati
                Return "شاغل در ادارات دولتی"
            Case _OccupationState._ShaghelGhirDolati
                Return "شاغل غیر دولتی"
            Case _OccupationState._Azad
                Return "آزاد"
            Case _OccupationState._GhirShaghel
                Return "غیر شاغل"
            Case _OccupationState._Daneshjo
                Return "دانشجو"
            Case _OccupationState._DaneshAmoz
                Return "دانش آموز"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Madrak_View(ByVal _Var As _Madrak_View) As String
        Select Case _Var
            Case _Madrak_View.Bisavad
                Return "بيسواد"
            Case _Madrak_View.TahsilatGhadime
                Return "تحصيلات قديمه"
            Case _Madrak_View.Nehzat_Moghadamati
                Return "مقدماتي نهضت"
            Case _Madrak_View.Nehzat_Takmili
                Return "تكميلي نهضت"
            Case _Madrak_View.Nehzat_Paiani
                Return "پاياني نهضت"
            Case _Madrak_View.Paiane_Ebtedai
                Return "پايان ابتدايي"
            Case _Madrak_View.Sicl
                Return "سيكل /راهنمايي"
            Case _Madrak_View.Diplom
                Return "ديپلم"
            Case _Madrak_View.FoghDiplom
                Return "فوق ديپلم"
            Case _Madrak_View.Licans
                Return "ليسانس"
            Case _Madrak_View.FoghLicans
                Return "فوق ليسانس"
            Case _Madrak_View.Doktora
                Return "دكتري"
            Case _Madrak_View.Foghe_Takhasos
                Return "فوق تخصص"
            Case _Madrak_View.Doktora_omomi
                Return "دكتري عمومي"
            Case _Madrak_View.Doktora_Takhasosi
                Return "دكتري تخصصي"
            Case _Madrak_View.Moadel_Fogh_Diplom
                Return "معادل فوق ديپلم"
            Case _Madrak_View.moadel_Lisans
                Return "معادل ليسانس"
            Case _Madrak_View.Moadel_FoghLicans
                Return "معادل فوق ليسانس"
            Case _Madrak_View.Moadel_Doktora
                Return "معادل دكتري"
            Case _Madrak_View.Tahsilat_Hozavi1
                Return "تحصيلات حوزه اي سطح 1"
            Case _Madrak_View.Tahsilat_Hozavi2
                Return "تحصيلات حوزه اي سطح 2"
            Case _Madrak_View.Tahsilat_Hozavi3
                Return "تحصيلات حوزه اي سطح 3"
            Case _Madrak_View.Tahsilat_Hozavi4
                Return "تحصيلات حوزه اي سطح 4"
            Case _Madrak_View.honari1
                Return "درجه 1 هنري"
            Case _Madrak_View.honari2
                Return "درجه 2 هنري"
            Case _Madrak_View.honari3
                Return "درجه 3 هنري"
            Case _Madrak_View.honari4
                Return "درجه 4 هنري"
            Case _Madrak_View.honari5
                Return "درجه 5 هنري"
            Case _Madrak_View.honari6
                Return "درجه 6 هنري"
            Case _Madrak_View.honari7
                Return "درجه 7 هنري"
            Case _Madrak_View.ebtedai1
                Return "اول ابتدايي"
            Case _Madrak_View.ebtedai2
                Return "دوم ابتدايي"
            Case _Madrak_View.ebtedai3
                Return "سوم ابتدايي"
            Case _Madrak_View.ebtedai4
                Return "چهارم ابتدايي"
            Case _Madrak_View.ebtedai5
                Return "پنجم ابتدايي"
            Case _Madrak_View.ebtedai6
                Return "ششم ابتدايي"
            Case _Madrak_View.motevasete_ghadim1
                Return "اول متوسطه (نظام قديم )"
            Case _Madrak_View.motevasete_ghadim2
                Return "دوم متوسطه (نظام قديم )"
            Case _Madrak_View.motevasete_ghadim3
                Return "سوم متوسطه (نظام قديم )"
            Case _Madrak_View.motevasete_ghadim4
                Return "چهارم متوسطه (نظام قديم )"
            Case _Madrak_View.motevasete_ghadim5
                Return "پنجم متوسطه (نظام قديم )"
            Case _Madrak_View.rahnamai1
                Return "اول راهنمايي"
            Case _Madrak_View.rahnamai2
                Return "دوم راهنمايي"
            Case _Madrak_View.motevasete_jadid1
                Return "اول متوسطه نظام جديد"
            Case _Madrak_View.motevasete_jadid2
                Return "دوم متوسطه نظام جديد"
            Case _Madrak_View.motevasete_jadid3
                Return "سوم متوسطه نظام جديد"
            Case _Madrak_View.dore_Talimat_omomi
                Return "دوره تعليمات عمومي"
            Case _Madrak_View.dore_Amozesh_Omomi_bozorg
                Return "دوره آموزش عمومي بزرگسالان"
            Case _Madrak_View.honarestan1
                Return "اول هنرستان"
            Case _Madrak_View.honarestan2
                Return "دوم هنرستان"
            Case _Madrak_View.honarestan3
                Return "سوم هنرستان"
            Case _Madrak_View.Doktora_Herfeai
                Return "دكتري حرفه اي"
            Case _Madrak_View.karshenasi
                Return "كارشناسي"
            Case _Madrak_View.karshenasiarshad
                Return "كارشناسي ارشد"
            Case _Madrak_View.kardani
                Return "كارداني"
            Case _Madrak_View.daneshvari
                Return "دانشوري"
            Case _Madrak_View.DiplomEftekhari
                Return "ديپلم افتخاري"
            Case _Madrak_View.FoghdiplomEftekhari
                Return "فوق ديپلم افتخاري"
            Case _Madrak_View.Nadarad
                Return "ندارد"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Isargari(ByVal _Var As _Isargari) As String
        Select Case _Var
            Case _Isargari._None
                Return "ندارد"
            Case _Isargari.FarzandShahid
                Return "فرزند شهید"
            Case _Isargari.FarzandJanbazUp50
                Return "فرزند جانباز بالای 50 درصد"
            Case _Isargari.Janbaz
                Return "جانباز"
            Case _Isargari.Esart
                Return "اسارت"
            Case _Isargari.Razmande
                Return "رزمنده"
            Case _Isargari.Sayer
                Return "سایر"
            Case _Isargari.FarzandShahid_Janbaz
                Return "فرزند شهید و جانباز"
            Case _Isargari.FarzandShahid_Esart
                Return "فرزند شهید و اسارت"
            Case _Isargari.FarzandShahid_Razmande
                Return "فرزند شهید و رزمنده"
            Case _Isargari.FarzandJanbazUp50_Janbaz
                Return "فرزند جانباز بالای 50 درصد و جانباز"
            Case _Isargari.FarzandJanbazUp50_Esart
                Return "فرزند جانباز بالای 50 درصد و اسارت"
            Case _Isargari.FarzandJanbazUp50_Razmande
                Return "فرزند جانباز بالای 50 درصد و رزمنده"
            Case _Isargari.Janbaz_Esart
                Return "جانباز و اسارت"
            Case _Isargari.Janbaz_Razmande
                Return "جانباز و رزمنده"
            Case _Isargari.Razmande_Esarat
                Return "رزمنده و اسارت"
            Case _Isargari.HamasarShahihd
                Return "همسر شهید"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Faraiand(ByVal _Var As _Faraiand) As String
        Select Case _Var
            Case _Faraiand.Tashvighat
                Return "تشویقات"
            Case _Faraiand.HoghoghOMazaya
                Return "حقوق و مزایا"
            Case _Faraiand.Tahavol
                Return "تحول"
            Case _Faraiand.Bazneshastegi
                Return "بازنشستگی"
            Case _Faraiand.Transfer
                Return "نقل و انتقالات"
            Case _Faraiand.BedehiOKoaor
                Return "بدهی و کسور"
            Case _Faraiand.Demo
                Return "نسخه نمایشی"
            Case _Faraiand.Official
                Return "رسمی"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Emza(ByVal _Var As _Emza) As String
        Select Case _Var
            Case _Emza._ModirKol
                Return "مدیر کل"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_AllTypeHokm(ByVal _Var As _AllTypeHokm) As String
        ' Titles for this version's kinds (0 to 25, 10000, 10001); any other value gives its name.
        Select Case _Var
            Case _AllTypeHokm._Test
                Return "آزمایشی"
            Case _AllTypeHokm._Bazneshastegi
                Return "فرم برقراری حقوق بازنشستگی"
            Case _AllTypeHokm._Fot
                Return "فرم فوت"
            Case _AllTypeHokm._Change
                Return "فرم تغییر وراث"
            Case _AllTypeHokm._BedehiKosor_All
                Return "تعیین بدهی و كسور بازنشستگی"
            Case _AllTypeHokm._BedehiKosor_GhirRasmi
                Return "بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
            Case _AllTypeHokm._BedehiKosor_Hagh_Tadris
                Return "بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
            Case _AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii
                Return "بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
            Case _AllTypeHokm._BedehiKosor_Erfaghi_Razmande
                Return "تعیین بدهی کسور سنوات ارفاقی رزمندگان"
            Case _AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan
                Return "تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
            Case _AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402
                Return "تعیین بدهی کسور نهضت"
            Case _AllTypeHokm._MoafiatAzKosor
                Return "اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
            Case _AllTypeHokm._Sodor_Hokm
                Return "حکم"
            Case _AllTypeHokm._Sodor_HokmVaghfeKhedmati
                Return "حکم وقفه خدمتی"
            Case _AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati
                Return "فرم 5/1 وقفه خدمتی"
            Case _AllTypeHokm._Sodor_Form_Five_One_CurrentHokm
                Return "فرم 5/1 احکام جاری"
            Case _AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                Return "فرم 5/1 بدهی کسور"
            Case _AllTypeHokm._Register_Takafol
                Return "ثبت اطلاعات افراد تحت تکفل"
            Case _AllTypeHokm._Register_History_FogholadeModiriat
                Return "ثبت اطلاعات سوابق مدیریت و سرپرستی"
            Case _AllTypeHokm._Register_History_Gangzadeh
                Return "ثبت سوابق خدمت در مناطق جنگ زده"
            Case _AllTypeHokm._Register_Hagh_Tadris
                Return "ثبت اطلاعات حق التدریس"
            Case _AllTypeHokm._MadeTen
                Return "فرم ماده 10"
            Case _AllTypeHokm._BedehiKosor_Erfaghi_Esarat
                Return "بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
            Case _AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                Return "فرم پاداش پایان خدمت و ذخیره مرخصی"
            Case _AllTypeHokm._HazineSafar
                Return "فرم هزینه سفر"
            Case _AllTypeHokm._FormAzKarOftadegi
                Return "فرم از کار افتادگی"
            Case _AllTypeHokm._header_without_DtRegister
                Return "سربرگ بدون تاریخ ثبت"
            Case _AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501
                Return "بدهی کسور سنوات خدمت غیر رسمی سربازی از 1403/05/01"
            Case _AllTypeHokm._Sanavat_ByFormType
                Return "سنوات بر اساس نوع فرم"
            Case _AllTypeHokm._Shart2_Khedmat_Moadel
                Return "شرط 2 خدمت معادل"
            Case _AllTypeHokm._Test2
                Return "آزمایشی 2"
            Case _AllTypeHokm._Test3
                Return "آزمایشی 3"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Item_FormFiveOne(ByVal _Var As _Item_FormFiveOne) As String
        Select Case _Var
            Case _Item_FormFiveOne._HoghoghSabet
                Return "حقوق ثابت"
            Case _Item_FormFiveOne._tafavoteTatbigh
                Return "تفاوت تطبیق"
            Case _Item_FormFiveOne._FogholAdeIsargari
                Return "فوق العاده ایثارگری"
            Case _Item_FormFiveOne._FogholAdeNeshanDolati
                Return "فوق العاده نشان دولتی"
            Case _Item_FormFiveOne._KhedmatDamanateghGangzade
                Return "خدمت در مناطق جنگ زده"
            Case _Item_FormFiveOne._FogholadeSakhtikar
                Return "فوق العاده سختی کار"
            Case _Item_FormFiveOne._FogholadeShoghl
                Return "فوق العاده شغل"
            Case _Item_FormFiveOne._FogholadeVige
                Return "فوق العاده ویژه"
            Case _Item_FormFiveOne._SayerMazayaieMashmolKosor
                Return "سایر مزایای مشمول کسور"
            Case _Item_FormFiveOne._SumHoghoghMazayaieMashmolKosor
                Return "جمع حقوق و مزایای مشمول کسور"
            Case _Item_FormFiveOne._Tafkik_HoghoghMazayaie_For_TypeMohasbeKosor
                Return "تفکیک حقوق و مزایا بر حسب نوع محاسبه کسور"
            Case _Item_FormFiveOne._HoghoghMazayaie_Mazad30
                Return "حقوق و مزایای مازاد بر 30 سال"
            Case _Item_FormFiveOne._HoghoghMazayaie_NimeVaght
                Return "حقوق و مزایای نیمه وقت"
            Case _Item_FormFiveOne._HoghoghMazayaie_SayerEmployee
                Return "حقوق و مزایای سایر کارکنان"
            Case _Item_FormFiveOne._KosorBazneshastegi
                Return "کسور بازنشستگی"
            Case _Item_FormFiveOne._MogharariMahAvval
                Return "مقرری ماه اول"
            Case _Item_FormFiveOne._KosorSahmMostakhdem
                Return "کسور سهم مستخدم"
            Case _Item_FormFiveOne._KosorSahmKarfarma
                Return "کسور سهم کارفرما"
            Case _Item_FormFiveOne._KosorKhedmatGhirRasmi
                Return "کسور خدمت غیر رسمی"
            Case _Item_FormFiveOne._Other
                Return "سایر"
            Case Else
                Return _GetString_Enum(_Var)
        End Select
    End Function
    Public Shared Function GetString_Jensiat(ByVal _Var As _Jensiat) As String
        Return If(_Var = _Jensiat.Mard, "مرد", If(_Var = _Jensiat.Zan, "زن", ""))
    End Function
    Public Shared Function GetString_Month_Shamsi(ByVal _Var As _Month_Shamsi) As String
        If _Var < _Month_Shamsi._farvardin Or _Var > _Month_Shamsi._Esfand Then Return ""
        Return "فروردین,اردیبهشت,خرداد,تیر,مرداد,شهریور,مهر,آبان,آذر,دی,بهمن,اسفند".Split(","c)(_Var - 1)
    End Function
    ''' <summary>
    ''' The stored value (Value_TbPara) of one setting for one region. For a setting nothing has
    ''' stored, what its callers take it as: the region's name for _Mantaghe, Nothing for the
    ''' office and city codes (0 as a number, empty in a text) and an empty string for the others.
    ''' </summary>
    Public Shared Function _Set_Parameter(ByVal _Var_Parameter As Parameter, ByVal _Var_Mantaghe As Long) As String
        Dim _Info As New ClsParameter.InfoTable
        _Info._Type_TbPara = _Var_Parameter
        _Info._Id_TbMantaghe = _Var_Mantaghe
        Dim _Tb As ClsParameter = New ClsParameterAccess()._Search(_Info, _TypeDataBase.None, "")
        If _Tb Is Nothing OrElse _Tb.Rows.Count = 0 OrElse IsDBNull(_Tb.Rows(0)(ClsParameter._Value_TbPara)) Then
            Select Case _Var_Parameter
                Case Parameter._Mantaghe : Return GetString_Manategh(_Var_Mantaghe)
                Case Parameter._CodeDastgah, Parameter._Calrorio_CodeOstanMantaghe, Parameter._Calrorio_CodeShahrestanMantaghe : Return Nothing
            End Select
            Return String.Empty
        End If
        Return CStr(_Tb.Rows(0)(ClsParameter._Value_TbPara))
    End Function
End Class
