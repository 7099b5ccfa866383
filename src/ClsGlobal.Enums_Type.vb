' Declares named integer codes, one Enum per kind of choice, nested in the partial ClsGlobal class
' so they are reached as ClsGlobal._state, ClsGlobal._TypeHokm and so on. Each member has either
' an explicit value or the previous value plus one, and the first implicit member starts at 0.
' Several enums skip numbers, list members out of numeric order or give two names the same value,
' so integer casts and range loops over these types must follow the declared numbers, not the
' order of the lines. One enum takes its later values from _TypeBedehiKosor, so those members move
' with that enum.
Imports System.Data.SqlServerCe

Partial Public Class ClsGlobal
    ''' <summary>
    ''' Values run from 0 to 6 with no gaps, and _None is 0, so a _state variable that is declared
    ''' but never assigned reads as _None.
    ''' </summary>
    Public Enum _state
        _None = 0
        _insert = 1
        _Edit = 2
        _Delete = 3
        _OK = 4
        _PrintAll = 5
        _Select = 6
    End Enum
    ''' <summary>
    ''' Starts at 1 and has no member for 0, so an unassigned variable of this type holds 0, which
    ''' matches none of its names; the same is true of _User, _Visible and the other enums below
    ''' that start at 1.
    ''' </summary>
    Public Enum _stateBAz
        Shaghel = 1
        Bazneshasteh = 2
        Fot = 3
    End Enum
    Public Enum _User
        Admin = 1
        Power = 2
        KommitteTashvighat = 3
    End Enum
    Public Enum _Visible
        Show = 1
        Hide = 2
    End Enum
    ''' <summary>
    ''' _No is 0, so the default value of an _Updated variable is _No.
    ''' </summary>
    Public Enum _Updated

        _No = 0
        _Yes = 1
    End Enum

    ''' <summary>
    ''' Contiguous from 0 to 6, so an unassigned variable defaults to _Select_Hedear.
    ''' </summary>
    Public Enum _TypeItem
        _Select_Hedear = 0
        _Insert_Value = 1
        _Update_Value = 2
        _Select_Condition = 3
        _Insert_Condition = 4
        _Update_Condition = 5
        _Join_Condition = 6
    End Enum
    Public Enum _TypeIFS
        _And = 0
        _Or = 1
    End Enum
    ''' <summary>
    ''' Contiguous from 0 to 18, so each integer in that range converts to exactly one member, and
    ''' the default 0 is _Select_Header_By_DecryptByPassPhrase.
    ''' </summary>
    Public Enum _Type_Value_Return
        _Select_Header_By_DecryptByPassPhrase = 0
        _Select_Header = 1
        _Select_Source_By_DecryptByPassPhrase = 2
        _Select_Source_Without_Caption = 3
        _Select_Source_By_Caption = 4
        _Insert_Header = 5
        _insert_Value = 6
        _insert_Value_By_DecryptByPassPhrase = 7
        _Copy = 8
        _Tadil = 9
        _Bazneshastegi = 10
        _Sanavat = 11
        _Ejra = 12
        _Akhz_Ragham = 13
        _Ersal_Rozamad = 14
        _Ghest_Bedehi = 15
        _Ghest_Bedehi_For_Fe_Bedehi = 16
        _Ujra = 17
        _Vagozari = 18
    End Enum
    Public Enum _Type_Descrypt
        _Asc = 1
        _AscW = 2
    End Enum
    ''' <summary>
    ''' Shares names and numbers with _type_InputHokm at 1 and 2 but differs at 3 (_MoafiatAzKosor
    ''' here, _TafavotTatbigh there), so a value cast from one to the other by number keeps its name
    ''' only for 1 and 2.
    ''' </summary>
    Public Enum _Type_For_Form
        _Form580 = 1
        _BedehiKosor = 2
        _MoafiatAzKosor = 3
    End Enum


    Public Enum _Type_Paramrter_Score_Hokm
        _FogholadeSakhtikar = 1
        _FogholadeModiriat = 2
    End Enum
    Public Enum _type_InputHokm
        _Form580 = 1
        _BedehiKosor = 2
        _TafavotTatbigh = 3
    End Enum
    ''' <summary>
    ''' Values mostly step by 3, from 6 up to 69, with exceptions at 3, 10, 11, 12, 15, 17 to 21 and
    ''' 70. Numbers between members, such as 7 or 8, have no name, so a loop over a numeric range
    ''' would produce undefined values.
    ''' </summary>
    Public Enum _Type_Sayer_Calrorio
        _Isargari = 3
        _KhGang = 6
        _IsargariMade51 = 9
        _Kahesh140 = 10
        _Tarmim = 11
        _HaghAshaee = 12
        _TafavotHadeaghalHoghogh = 15
        _TafavotHadaAghalDaryaftiSal = 17
        _TafavotTatbighMaghamat = 18
        _SanavatErfaghiEstesnaii = 19
        _MabeOtafavot20DarsadEstesnaii = 20
        _TafavotHadeaghalAfazayesh88 = 21
        _JozeYekBand11 = 24
        _FogholadeBahrevari = 27
        _FogholadeTadil = 30
        _FogholadeTalashShardaran = 33
        _FogholadeKeshik = 36
        _MazayayeMandegarSarparasti = 39
        _MozdPayeSarbazi = 42
        _MozdRotbe = 45
        _MozdGorohTashvighiSanavatGhabl = 48
        _NobatKari = 51
        _Hamtarazi = 54
        _FogholadeShoghlMade28 = 57
        _FogholadeKhasNazamHamahangOmorKharege = 60
        _FogholadeJazbManateghMahrom = 63
        _FogholadeJazbManateghShahrdariha = 66
        _KaheshMablaghRialiTaSaghfHoghoghBazneshastegi = 69
        _AghlamRefahiAsl44 = 70
    End Enum
    ''' <summary>
    ''' Same names and numbers as _Type_Savabegh_Four further down.
    ''' </summary>
    Public Enum _Type_Savabegh_Four_Calrorio
        _Rasmi = 1
        _GhirRasmi = 2
        _GhirDolati = 3
        _Erfaghi = 4
    End Enum
    ''' <summary>
    ''' Numbers 4 and 5 are skipped, so the member after _GhirDolati = 3 is
    ''' _KhedmatDavtalabaneDarJebhe = 6.
    ''' </summary>
    Public Enum _Type_Savabegh_One_Calrorio
        _Rasmi = 1
        _GhirRasmi = 2
        _GhirDolati = 3
        _KhedmatDavtalabaneDarJebhe = 6
        _Peimani = 7
    End Enum
    ''' <summary>
    ''' Numbers here do not line up with _Type_Savabegh_Three. For example, 3 is _Gheibat here but
    ''' _EnfesalKhedmat there, and 2 is _EnfesalKhedmat here but _MorakhasiBedonHoghogh_BaVarizKosor
    ''' there, so a plain integer cast between the two changes the meaning.
    ''' </summary>
    Public Enum _Type_Savabegh_Three_Calrorio
        _MorakhasiBedonHoghogh = 1
        _EnfesalKhedmat = 2
        _Gheibat = 3
        _SayerKhedmatha = 4
    End Enum
    ''' <summary>
    ''' Matches the first five members of _Type_Savabegh_Two by name and number; that enum adds 6 to
    ''' 8.
    ''' </summary>
    Public Enum _Type_Savabegh_Two_Calrorio
        _NimeVaght = 1
        _AmadeBeKhedmat = 2
        _GheibatMovajah = 3
        _MamoriatBeSayerDastgahhaeiGhirMashmol = 4
        _SayerKhedmatha = 5
    End Enum
    Public Enum _Type_Value_Current_Hokm
        _Sanavat = 1
        _FogholadeSakhtikari = 2
    End Enum
    ''' <summary>
    ''' Contiguous from 1 to 18, with no member for 0.
    ''' </summary>
    Public Enum _Type_Savabegh_One
        _rasmi = 1
        _ghir_Rasmi = 2
        _ghir_Rasmi_HagholTadris = 3
        _ghir_Rasmi_Nezat = 4
        _ghir_Rasmi_Nazam = 5
        _ghir_Rasmi_jebhe = 6
        _ghir_Rasmi_Tahsil = 7
        _ghir_Rasmi_RozMozd = 8
        _ghir_Rasmi_Gharardadi = 9
        _ghir_Rasmi_KharidKhedmat = 10
        _ghir_Rasmi_Esarat = 11
        _GhirDolati = 12
        _Erfaghi = 13
        _Erfaghi_Estesnai = 14
        _Erfaghi_Janbaz = 15
        _Peimani = 16
        _Erfaghi_Farzand_Shahid = 17
        _Erfaghi_Esarat = 18
    End Enum

    ''' <summary>
    ''' The Less and High pairs do not have adjacent numbers: the NimeVaght variants are 1 and 7,
    ''' and the ThreeFourVaght variants are 6 and 8.
    ''' </summary>
    Public Enum _Type_Savabegh_Two
        _NimeVaghtLess = 1
        _AmadeBeKhedmat = 2
        _GheibatMovajah = 3
        _MamoriatBeSayerDastgahhaeiGhirMashmol = 4
        _SayerKhedmatha = 5
        _ThreeFourVaghtLess = 6
        _NimeVaghtHigh = 7
        _ThreeFourVaghtHigh = 8
    End Enum
    Public Enum _Type_Savabegh_Three
        _MorakhasiBedonHoghogh = 1
        _MorakhasiBedonHoghogh_BaVarizKosor = 2
        _EnfesalKhedmat = 3
        _Gheibat = 4
        _SayerKhedmatha = 5
        _ToleMaddatTahsil = 6
    End Enum
    Public Enum _Type_Savabegh_Four

        _Rasmi = 1
        _GhirRasmi = 2
        _GhirDolati = 3
        _Erfaghi = 4
    End Enum
    Public Enum _Type_FormFiveOne
        _For_VaghfehKhedmati = 1
        _For_CurrentHokm = 2
        _For_BedehiKosor = 3
        _Form580_1 = 4
        _Form580_9 = 5
        _Form583 = 6
    End Enum
    ''' <summary>
    ''' Starts at 0, so an unassigned variable defaults to _LastHokm.
    ''' </summary>
    Public Enum _Type_Fi_Hokm_Calc_For_Calc_Bedehi
        _LastHokm = 0
        _LastHokmForm580 = 1
        _AverageForm580 = 2
    End Enum

    ''' <summary>
    ''' _None is 0 and is therefore the default value.
    ''' </summary>
    Public Enum _Type_Proccess_CodePardakht
        _None = 0
        _Calced = 1
        _Only_View = 2
    End Enum

    ''' <summary>
    ''' Each member's value equals the number in its name, so CInt(_Type_FormAzkarOftadegi._79)
    ''' gives 79.
    ''' </summary>
    Public Enum _Type_FormAzkarOftadegi
        _79 = 79
        _80 = 80
    End Enum
    Public Enum _Type_WebPage
        _None = 0
        _BlogSky = 1
        _Blogix = 2
        _Kgsoftir = 3
    End Enum
    ''' <summary>
    ''' _License_Modiran = 3 equals _License (1) Or _Modiran (2) as numbers. Because 3 is a declared
    ''' member, ToString on 3 returns _License_Modiran rather than a combination of names.
    ''' </summary>
    Public Enum _Type_File_Recieve_From_Site
        _None = 0
        _License = 1
        _Modiran = 2
        _License_Modiran = 3
    End Enum
    Public Enum _Type_File_Received
        _Software = 1
        _Report = 2
    End Enum
    Public Enum _Type_History
        _FogholadeModiriat = 1
        _Gangzade = 2
    End Enum
    ''' <summary>
    ''' Starts at None = 0, unlike _User above, which starts at 1 and has no member for 0.
    ''' </summary>
    Public Enum _Type_User
        None = 0
        DabirKommiteTashvighat = 1
        RaisKommiteTashvighat = 2
        OzvKommiteTashvighat = 3
    End Enum
    Public Enum _Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi
        _Savabegh = 1
        _CodePardakhtPadashPaianKhedmat = 2
        _Zarib = 3
        _CodePardakhtHazineSafar = 4
        _CodePardakhtBedehiKosor = 5
    End Enum
    ''' <summary>
    ''' Some numbers are unused (21, 24 and 26 to 29, among others), and two names share 50:
    ''' _MashmolGhanonoKhedmatPezeshkanVaPiraPezeshkan and _Ghazaei compare equal. A stored 50
    ''' therefore cannot be mapped back to one of them, and ToString on 50 may return either name.
    ''' </summary>
    Public Enum _TypeEstekhdam
        _Rasmi = 1
        _Azmayeshi = 2
        _Peimani = 3
        _KharidKhedmat = 4
        _Gharardadi = 5
        _RozMozd = 6
        _DaneshAmozMoalem = 7
        _PersonelVazife = 8
        _HaghOlTadris = 9
        _HaghOlZahmebegir = 10
        _KharidKhedmatMade8GhanonNahveTadil = 11
        _GharardadiPezeshkan = 12
        _GharardadiRadif129018 = 13
        _HeatAlmiRasmiGhatei = 14
        _HeatAlmiRasmiPeimani = 15
        _HeatAlmiRasmiNimeVaght = 16
        _HeatAlmiRasmiPeimaniNimeVaght = 17
        _GharardadiTatbighyafteh = 18
        _HeatAlmiRasmiAzmayeshi = 19
        _HaghOlTadrisMovaghat = 20
        _MotaaehdKhedmatDabiri = 22
        _MotaaehdKhedmatTarbiatMoalem = 23
        _Amozishyar = 25
        _Peimani_Band2 = 30
        _Gharardadi_Band2 = 31
        _NiroieTarhi_Karvarz = 40
        _MashmolGhanonoKhedmatPezeshkanVaPiraPezeshkan = 50
        _Khas = 51
        _Gharardadi_Saati = 53
        _Gharardadi_RozMozd = 56
        ''' <summary>
        ''' Has the same value as _MashmolGhanonoKhedmatPezeshkanVaPiraPezeshkan = 50 above, so a
        ''' Select Case on this enum runs whichever of the two Case branches comes first.
        ''' </summary>
        _Ghazaei = 50
        _KharidKhedmatMade88_Adi = 61
        _KharidKhedmatMade88_Sherkati = 62
        _Gharardadi_KarMovaghat_Kargari = 63
    End Enum
    ''' <summary>
    ''' Before70 to Sayer get the implicit values 0 to 3, and the explicit Before40 = 4 continues
    ''' that run. The enum is therefore contiguous from 0 to 8, with Before70 as the default.
    ''' </summary>
    Public Enum _TypeGhanon

        Before70
        Hamahang
        Khadamat
        Sayer
        Before40 = 4
        Before52 = 5
        Before54 = 6
        Bazneshastegi = 7
        HeysetGhazayi = 8
    End Enum
    ''' <summary>
    ''' All values are implicit, from 0 for _None to 6 for _GhirHeiatElmiDaneshgah, so inserting a
    ''' member in the middle would renumber every member after it.
    ''' </summary>
    Public Enum _TypeGhanonoBazneshtehi
        _None
        _EstekhdamKeshvari
        _SherkatHaiDolati
        _ShahrDariha
        _Sayer
        _SandoughBazneshastegiJahadKeshavarzi
        _GhirHeiatElmiDaneshgah
    End Enum
    Public Enum _TypeSazman
        _Nehzat = 0
        _AmozeshOParvaresh = 1
    End Enum
    Public Enum _TypeSahmBedehi
        _Hokm = 1
        _Floor_Hoghogh = 2
        _Hokm_Subract_Floor_Hoghogh = 3
    End Enum
    Public Enum _TypeRound
        _Round = 1
        _Floor = 2
        _Ceiling = 3
    End Enum
    ''' <summary>
    ''' Values 1 to 14 are contiguous, then jump to 97, 98 and 99.
    ''' </summary>
    Public Enum _TypeHokm_Bazneshastehi580
        _Shaghel = 1
        _BedoneHoghogh_Variz_Full_None_View_Fi = 2
        _BedoneHoghogh_Variz_No = 3
        _PanjahDarsad_Variz_Full = 4
        _Ghebat = 5
        _Entesab_Mojadad_BaadAz_Ghebat = 6
        _PanjahDarsad_Variz_No_Full = 7
        _band_j_made_9_takalofat = 8
        _AzKarOftadegi = 9
        _AmadehBekhedmat = 10
        _HaftadoPanjDarsad_Variz_No_Full = 11
        _HaftadoPanjDarsad_Variz_Full = 12
        _BedoneHoghogh_Variz_Full_By_View_Fi = 13
        _ModifyScoreHaghShoghl = 14
        _Sayer_Nahadha_GhavaninPardakht_Sayer = 97
        _Sayer_Nahadha_GhavaninPardakht_MKK = 98
        _Maghamat = 99
    End Enum
    ''' <summary>
    ''' Na_Mo_in is declared last but holds 0, so it is the default value; the other members run
    ''' from 1 to 21 with no gaps.
    ''' </summary>
    Public Enum _TypeGovahiBedehiKosor


        _HagholTadris = 1
        _Nezam = 2
        _Nehzat = 3
        _Tahsil = 4
        _Gharardadi = 5
        _Peimni = 6
        _BedoneHoghogh = 7
        _Sayer = 8
        _Jebhe = 9
        _Change_Peimani = 10
        _HagholTadris_22_5 = 11
        _Peimani_22_5 = 12
        _Jebhe_27 = 13
        _Erfaghi_Estesnaii = 14
        _Estesna_AdamEnteghal_Tamin_9_LastHokm = 15
        _Estesna_AdamEnteghal_Tamin_22_5_LastHokm = 16
        _Estesna_AdamEnteghal_Tamin_9_FirstHokm = 17
        _Estesna_AdamEnteghal_Tamin_22_5_FirstHokm = 18
        _Erfaghi_Jebhe_27 = 19
        _Esarat = 20
        _Erfaghi_Esarat = 21
        Na_Mo_in = 0
    End Enum
    ''' <summary>
    ''' Values are not in declaration order. For example, MamorTahsilNime = 44 comes after 46, and
    ''' EataieSanavatErfaghi = 184 sits between 206 and 217. None = 0 is listed last but is the
    ''' default value. Values go up to 1093, so a min/max check would let many undefined numbers
    ''' through.
    ''' </summary>
    Public Enum _TypeHokm As Integer
        HokmMajaziTolidShodeTavasoteSystem = 1
        SabtAvalieh = 900
        FaseleKhedmati = 51
        BedonHoghogh = 2
        khedmatZirParcham = 4
        Bazneshastegi = 5
        AzkarOftade = 6

        EnfesalMoaghat = 8
        Ekhrag = 11
        Ghibat = 12
        Fot = 14
        AmadeBeKhedmatTaSixMonth = 15
        AmadeBeKhedmatExtraSixMonth = 16
        EnteghalDaemKhoroji = 21
        GheibatMovagah = 23
        MaamoriatBedonHefzPostSazmsni = 29
        EnteghalmOVAGHATKhoroji = 37
        MamorTahsil = 39
        EshteghalTamamVaght = 40
        NimeBanovanLess = 41
        NimeBanovanHigh = 42
        EnteghalmOVAGHATVorodi = 43
        EnteghalDaemvORODI = 46
        HokmHoghoghi = 47
        MamorTahsilNime = 44
        EstekhdamPeimani = 71
        EstekhdamAzmiyeshi = 74
        EstekhdamGhatai = 75
        EhtesabSanavat = 76
        GheibatGhirMovagah = 78


        bargharariKomakHazineOlad = 87
        ErteghaeGoroh = 92
        TaghirHoghoghVaMazaia = 94
        Entesab = 98

        bargharariHaghModiriat = 101
        erteghaGorohMadrak = 102
        bargharariAaeleMandi = 103
        GhataeKomakHazineAalemandi = 104
        AfzayeshKomakHazineOlad = 105

        kaheshKomakHazinehOlad = 106

        ghateFogholAdeMahromiatRosta = 113
        HamtaraziBaHeiatAelmi = 137
        emalMadralkTahsili = 159
        KaheshMahromiatRosta = 170
        PayanMamoriat = 171
        KhedmatTaThreeFourVaghtLess = 181
        KhedmatTaThreeFourVaghtHigh = 182
        EslahiehHokm = 203
        EetaieGorohTashvighi = 204

        MaamoriatBaPardakhtHoghoghAzMabda = 214
        MaamorBeOrganYaSazman = 206
        EetaieGorohErfaghi = 217
        EataieSanavatErfaghi = 184
        TaghirSandoghBazneshastegi = 211
        BazneshastegiGhablAzMoed = 221
        EetaieTabagheShoghli = 222
        EetaieRotbeShoghli = 224
        EetaieTabagheShoghliTashvighi = 235
        kasrHoghoghMazaya_Band_J_Made_9_Takalofat = 258
        BargharaiFogholadeRotbebandi = 281
        BedehiBazneshastegi = 999
        PadashPaianKhedmat = 1000


        ''' <summary>
        ''' ErteghaeGoroh_Past is 1000 above ErteghaeGoroh (92 to 1092). EetaieTabagheShoghli_past =
        ''' 1093 is not 1000 above EetaieTabagheShoghli = 222, so the _Past members cannot be worked
        ''' out from their base members by arithmetic.
        ''' </summary>
        ErteghaeGoroh_Past = 1092
        EetaieTabagheShoghli_past = 1093

        None = 0
    End Enum
    ''' <summary>
    ''' Only the first member is numbered; the rest follow as 2 to 6.
    ''' </summary>
    Public Enum _TypeHokmBazneshastegi
        _BargharariAele = 1
        _GhateAele
        _BargharariOlad
        _GhateOlad
        _AfzayeshOlad
        _KaheshOlad
    End Enum
    ''' <summary>
    ''' _Bazkharid takes the value 2 implicitly.
    ''' </summary>
    Public Enum _TypePadashPaianKhedmat
        _Bazneshastegi = 1
        _Bazkharid

    End Enum
    Public Enum _TypeMasolBedhiOKosor
        Barresi = 1
        Bazbin = 2
        Taid = 3
    End Enum
    ''' <summary>
    ''' The first four members are fixed at 1 to 4. The last five copy their values from
    ''' _TypeBedehiKosor, so their numbers change with that enum. If any of them equals 1 to 4, the
    ''' two names become aliases that compare equal.
    ''' </summary>
    Public Enum _Type_Calc_PadashPaianKhedmat
        _All = 1
        _Ghanon = 2
        _By_Select_Options = 3
        _By_Select_User = 4
        _All_Bedehi = _TypeBedehiKosor.None
        _Erfagci_Estesnaii_Type5 = _TypeBedehiKosor.Erfaghi_Estesnaii
        _All_Prs_14030501 = _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
        PadashPaianKhedmat_After_1402 = _TypeBedehiKosor.GhirRasmi_Nehzat_After_1402
        ErfaghiEsarat = _TypeBedehiKosor.Erfaghi_Esarat
    End Enum
End Class
