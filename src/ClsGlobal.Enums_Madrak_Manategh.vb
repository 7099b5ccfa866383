' Declares the integer enumerations that this part of ClsGlobal contributes, each member a fixed
' code. None of them is marked as bit flags, so every value stands for one choice and is never a
' combination of others. _Enum is an ordinal list whose member names largely match the specific
' enums declared after it. _Madrak_View and _Madrak share member names: the first gives every name
' its own value, and the second folds those same names into a small set of shared values.
' _Manategh and _ManateghShTehran repeat the same codes, so a value can be cast from one type to
' the other.
Imports System.Math
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient

Partial Public Class ClsGlobal

#Region "Enum"

    ''' <summary>
    ''' Values run 0 to 98 with no gaps and follow declaration order. Inserting or removing a member
    ''' anywhere but the end would shift every later value, so any code or data holding one of these
    ''' integers would then name a different member. Many member names repeat the names of enums
    ''' below, for example _Madrak = 50 and _Manategh = 68.
    ''' </summary>
    Public Enum _Enum
        _StateHokm = 0
        _TypeHokm = 1
        _Post = 2
        _Rasteh = 3
        _RadifHamtarazi = 4
        _Madrak_View = 5
        _Maghta = 6
        _Rotbe = 7
        CodePardakht = 8
        _Jensiat = 9
        _Taahol = 10
        Parameter = 11
        _ReshtehShoghli = 12
        _Seri = 13
        _Emtiz_Isar = 14
        _Isargari = 15
        _bedehi = 16
        _Status_Tashvigh = 17
        _Status_Faraiand = 18
        _Emza = 19
        _Staus_Zarib = 20
        _AllPermission = 21
        _Faraiand = 22
        _Permission_Tashvighat = 23
        _Permission_HoghoghoMazaya = 24
        _Permission_Bazneshastegi = 25
        _Transfer = 26
        _Optoins = 27
        _Type_User = 28
        _TypeDataBase = 29
        _TypeEstekhdam = 30
        _TypeGhanonoBazneshtehi = 31
        _Bank = 32
        _Nesbat = 33
        _Condition = 34
        _Alert = 35
        _GorohTadris = 36
        _DorehTadris = 37
        _typeForm580 = 38
        _TypeEblagh = 39
        _StatusEblagh = 40
        _TypeAhdaf = 41
        _TypeMasolBedhiOKosor = 42
        _Updated = 43
        _TypeGhanon_For_BedehiKosor = 44
        _TypeBedehiKosor = 45
        _TypeGovahiBedehiKosor = 46
        _TypeGhanon = 47
        _TypeSazman = 48
        _TypeBazneshastegi = 49
        _Madrak = 50
        _Item_CodePardakht_MashmolKosor = 51
        _TypeHokm_Bazneshastehi580 = 52
        _TablesName = 53
        _TypeConection = 54
        _Columns_All = 55
        _IF = 56
        _TypeIFS = 57
        _TypeHokmBazneshastegi = 58
        _EventForm580 = 59
        _StateBaz = 60
        _StarField = 61
        _statusKeshvari = 62
        _AllTypeHokm = 63
        _RotbeHerfei = 64
        _RotbeHerfei_Hokm = 65
        _MostanadBazneshastegi = 66
        _Post_Eblagh = 67
        _Manategh = 68
        _Course = 69
        _All_Course = 70
        _Status_Wife = 71
        _RelationShip = 72
        _OccupationState = 73
        _Post_Maghamat = 74
        _Selected_Hokm_For_Bedehi = 75
        _Type_FormFiveOne = 76
        _Item_FormFiveOne = 77
        _Month_Shamsi = 78
        _Rank = 79
        _MatchByCalrorio = 80
        _Type_Savabegh_One = 81
        _Type_Savabegh_One_Calrorio = 82
        _Type_Savabegh_Two = 83
        _Type_Savabegh_Two_Calrorio = 84
        _Type_Savabegh_Three = 85
        _Type_Savabegh_Three_Calrorio = 86
        _Type_Savabegh_Four = 87
        _Type_Savabegh_Four_Calrorio = 88
        _Estedad = 89
        _TypeRound = 90
        _Type_Sayer_Calrorio = 91
        _Type_Descrypt = 92
        _Type_Fi_Hokm_Calc_For_Calc_Bedehi = 93
        _TypePadashPaianKhedmat = 94
        _Type_Calc_PadashPaianKhedmat = 95
        _TypeBimari_For_Made79 = 96
        _TypeSahmBedehi = 97
        ''' <summary>
        ''' This is the highest value, 98, so a new member added after it can take 99 and leave
        ''' every existing value unchanged.
        ''' </summary>
        _Type_WebPage = 98
    End Enum

    ''' <summary>
    ''' _None = 0 is also the value an unassigned variable of this type holds, so a field that was
    ''' never set reads as _None.
    ''' </summary>
    Public Enum _Estedad
        _None = 0
        _Nokhbe = 1
        _EstedadBartar = 2
    End Enum

    ''' <summary>
    ''' No member has the value 0. A variable of this type that is never assigned holds 0, which is
    ''' neither _Enable nor _Disable.
    ''' </summary>
    Public Enum _Form580_AutomaticSanavat
        _Enable = 1
        _Disable = 2
    End Enum

    ''' <summary>
    ''' The values are explicit and far apart (111–116, 384, 529), so they cannot be used as 0-based
    ''' indexes. Code must compare against the member itself, not its position.
    ''' </summary>
    Public Enum _Columns_TbTwo
        _Sharhe_TbTwo = 111
        _StartDate_TbTwo = 112
        _EndDate_TbTwo = 113
        _Days_TbTwo = 114
        _Months_TbTwo = 115
        _Years_TbTwo = 116
        _AccetedInSanavat_TbTwo = 384
        _Type_For_Form_TbTwo = 529
    End Enum

    ''' <summary>
    ''' Values 136 through 152 are consecutive, but _Malol_Tbvares jumps to 220 and _MSodor_Calrorio
    ''' to 383. A loop over a numeric range would therefore miss the last two members.
    ''' </summary>
    Public Enum _Columns_TbVares
        _Name_TbVares = 136
        _Family_TbVares = 137
        _NFather_TbVares = 138
        _Code_TbVares = 139
        _ShSh_TbVares = 140
        _MSodor_TbVares = 141
        _DtBorn_TbVares = 142
        _Nesbat_TbVares = 143
        _Jensiat_TbVares = 144
        _Danesh_TbVares = 145
        _Bandg_TbVares = 146
        _Nbank_TbVares = 147
        _ShHesab_TbVares = 148
        _shobe_TbVares = 149
        _Cshobe_TbVares = 150
        _Shahrestan_TbVares = 151
        _Sahm_TbVares = 152
        _Malol_Tbvares = 220
        _MSodor_Calrorio = 383
    End Enum

    Public Enum _DataType_Compare
        _Form580 = 0      '  Default value.
        _BedehiKosor = 1      '  Table class that contain BedehiKosor data.
        _Form_Five_On = 2   '   Table Class That Contain FiveOneOn data.
        _PadashPaianKhedmat = 3  ' Table Class That Conatin Second List Jahiz Data
        _HazineSafar = 4
        _Calrorio = 5
        _BedehiKosor_CodePardakht = 6 ' Info data was matched by codePardakht when changed in table BedehiKosor_CodePardakht
        _PadashPaianKhedmat_CodePardakht = 7   ' Info data was matched by codePardakht when changed in table PadashPaianKhedmat_CodePardakht
        _PadashPaianKhedmat_SavabeghKhedmat = 8  ' Info data was matched by codePardakht when changed in table PadashPaianKhedmat_Savabegh Khedmat
        _HazineSafar_CodePardakht = 9
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so the default 0 of an unassigned variable matches no member here.
    ''' </summary>
    Public Enum _ParameterDataBase ' Table ParameterDataBase <> ClsGlobal.ListArray("ParameterDataBase")
        _DataSource = 1
        _InitialCatalog = 2
        _User = 3
        _Password = 4
    End Enum

    ''' <summary>
    ''' Declaration order is not value order: Null is written first but holds 4. Sorted by value the
    ''' members run None 1, Yes 2, No 3, Null 4, Modified 5, and [Enum].GetValues returns them in
    ''' that sorted order.
    ''' </summary>
    Public Enum _Options
        Null = 4
        None = 1
        Yes = 2
        No = 3
        Modified = 5
    End Enum

    ''' <summary>
    ''' Values run 1 through 8 with no zero member, so an unassigned variable matches none of these
    ''' names.
    ''' </summary>
    Public Enum _Faraiand
        Tashvighat = 1
        HoghoghOMazaya = 2
        Tahavol = 3
        Bazneshastegi = 4
        Transfer = 5
        BedehiOKoaor = 6
        Demo = 7
        Official = 8
    End Enum

    ''' <summary>
    ''' Combined members such as FarzandShahid_Janbaz = 7 are separate codes, not bitwise unions.
    ''' For example, FarzandShahid Or Janbaz gives 1 Or 3 = 3, which is Janbaz itself, not 7. Test
    ''' for a combined status by comparing with the combined member.
    ''' </summary>
    Public Enum _Isargari
        _None = 0
        FarzandShahid = 1
        FarzandJanbazUp50 = 2
        Janbaz = 3
        Esart = 4
        Razmande = 5
        Sayer = 6
        FarzandShahid_Janbaz = 7
        FarzandShahid_Esart = 8
        FarzandShahid_Razmande = 9
        FarzandJanbazUp50_Janbaz = 10
        FarzandJanbazUp50_Esart = 11
        FarzandJanbazUp50_Razmande = 12
        Janbaz_Esart = 13
        Janbaz_Razmande = 14
        Razmande_Esarat = 15
        HamasarShahihd = 16
    End Enum

    Public Enum _Condition   '3 Table _Condition ClsGlobal.ListArray("_Condition")
        Prs = 1
        Mantaghe = 2
        PishPrs = 3
        PishMantaghe = 4
        JameaeAmari = 5
    End Enum

    ''' <summary>
    ''' Only 1 and 2 are defined, so the default 0 matches no member.
    ''' </summary>
    Public Enum _Jensiat
        Mard = 1
        Zan = 2
    End Enum

    ''' <summary>
    ''' Blank = 0 is the default of an unassigned variable even though it is declared last. The
    ''' values skip 8, 9 and 11 to 13, so a cast such as CType(8, _Nesbat) succeeds but matches no
    ''' named member.
    ''' </summary>
    Public Enum _Nesbat
        wife = 1
        Child = 2
        father = 3
        Mother = 4
        sister = 5
        brother = 6
        navade = 7
        ghaiem = 10
        Child_Alil = 14
        navade_Alil = 15
        Blank = 0
    End Enum

    ''' <summary>
    ''' Values skip 6 through 8, so a loop from 1 to 10 would pass through codes that have no name.
    ''' </summary>
    Public Enum _OccupationState      '1 Table OccupationState ClsGlobal.ListArray("OccupationState")
        _Farhangi = 1
        _ShaghelEdaratDolati = 2
        _ShaghelGhirDolati = 3
        _Azad = 4
        _GhirShaghel = 5
        _Daneshjo = 9
        _DaneshAmoz = 10
    End Enum

    ''' <summary>
    ''' Each name has its own distinct value. _Madrak below repeats these names but merges them into
    ''' fewer values, so an education code keeps its detail here and loses it there.
    ''' </summary>
    Public Enum _Madrak_View
        Bisavad = 1
        TahsilatGhadime = 2
        Nehzat_Moghadamati = 3
        Nehzat_Takmili = 4
        Nehzat_Paiani = 5
        Paiane_Ebtedai = 7
        Sicl = 8
        Diplom = 14
        FoghDiplom = 15
        Licans = 16
        FoghLicans = 17
        Doktora = 18
        Foghe_Takhasos = 19
        Doktora_omomi = 20  ' No Use in Form and Table
        Doktora_Takhasosi = 21  ' No Use in Form and Table
        Moadel_Fogh_Diplom = 22  ' No Use in Form and Table
        moadel_Lisans = 23  ' No Use in Form and Table
        Moadel_FoghLicans = 24  ' No Use in Form and Table
        Moadel_Doktora = 25  ' No Use in Form and Table
        Tahsilat_Hozavi1 = 26  ' No Use in Form and Table
        Tahsilat_Hozavi2 = 27  ' No Use in Form and Table
        Tahsilat_Hozavi3 = 28  ' No Use in Form and Table
        Tahsilat_Hozavi4 = 29  ' No Use in Form and Table
        honari1 = 30 ' No Use in Form and Table
        honari2 = 31 ' No Use in Form and Table
        honari3 = 32 ' No Use in Form and Table
        honari4 = 33 ' No Use in Form and Table
        honari5 = 34 ' No Use in Form and Table
        honari6 = 35 ' No Use in Form and Table
        honari7 = 36 ' No Use in Form and Table
        ''' <summary>
        ''' Values jump from 36 to 50 here, and later skip 63–65 and 79–89, so this enum cannot be
        ''' treated as a dense range.
        ''' </summary>
        ebtedai1 = 50
        ebtedai2 = 51
        ebtedai3 = 52
        ebtedai4 = 53
        ebtedai5 = 54
        ebtedai6 = 55
        motevasete_ghadim1 = 56
        motevasete_ghadim2 = 57
        motevasete_ghadim3 = 58
        motevasete_ghadim4 = 59
        motevasete_ghadim5 = 60
        rahnamai1 = 61
        rahnamai2 = 62
        motevasete_jadid1 = 66
        motevasete_jadid2 = 67
        motevasete_jadid3 = 68
        dore_Talimat_omomi = 69
        dore_Amozesh_Omomi_bozorg = 70
        honarestan1 = 71
        honarestan2 = 72
        honarestan3 = 73
        Doktora_Herfeai = 74
        karshenasi = 75
        karshenasiarshad = 76
        kardani = 77
        daneshvari = 78
        DiplomEftekhari = 90
        FoghdiplomEftekhari = 91
        ''' <summary>
        ''' Nadarad holds 0, the default of an unassigned variable, even though it is the last
        ''' member declared.
        ''' </summary>
        Nadarad = 0
    End Enum
    ''' <summary>
    ''' VB allows several names to share one value. Every value here is one of 1, 7, 8, 14, 15, 16,
    ''' 17, 18 or 19, which are also the values of the matching names Bisavad through Foghe_Takhasos
    ''' in _Madrak_View. For example, Tahsilat_Hozavi1 is 26 in _Madrak_View but 15 here, the same
    ''' as FoghDiplom.
    ''' </summary>
    Public Enum _Madrak  '1 Table _Madrak ClsGlobal.ListArray("_Madrak")
        Bisavad = 1
        ''' <summary>
        ''' TahsilatGhadime and the next three names all equal Bisavad (1), so an = comparison
        ''' cannot tell them apart. ToString on the value 1 returns one of the aliased names, and
        ''' which one is not guaranteed.
        ''' </summary>
        TahsilatGhadime = 1
        Nehzat_Moghadamati = 1
        Nehzat_Takmili = 1
        Nehzat_Paiani = 1
        paiane_Ebtedai = 7
        Sicl = 8
        Diplom = 14
        FoghDiplom = 15
        Licans = 16
        FoghLicans = 17
        Doktora = 18
        Foghe_Takhasos = 19
        ''' <summary>
        ''' Doktora_omomi = 18 compares equal to Doktora, and Doktora_Takhasosi = 19 compares equal
        ''' to Foghe_Takhasos.
        ''' </summary>
        Doktora_omomi = 18  ' No Use in Form and Table
        Doktora_Takhasosi = 19  ' No Use in Form and Table
        Moadel_Fogh_Diplom = 15  ' No Use in Form and Table
        moadel_Lisans = 16  ' No Use in Form and Table
        Moadel_FoghLicans = 17  ' No Use in Form and Table
        Moadel_Doktora = 18  ' No Use in Form and Table
        Tahsilat_Hozavi1 = 15  ' No Use in Form and Table
        Tahsilat_Hozavi2 = 16  ' No Use in Form and Table
        Tahsilat_Hozavi3 = 17  ' No Use in Form and Table
        Tahsilat_Hozavi4 = 18  ' No Use in Form and Table
        honari1 = 18 ' No Use in Form and Table
        honari2 = 17 ' No Use in Form and Table
        honari3 = 16 ' No Use in Form and Table
        honari4 = 15 ' No Use in Form and Table
        honari5 = 14 ' No Use in Form and Table
        honari6 = 8 ' No Use in Form and Table
        honari7 = 7 ' No Use in Form and Table
        ebtedai1 = 1
        ebtedai2 = 1
        ebtedai3 = 1
        ebtedai4 = 1
        ebtedai5 = 1
        ebtedai6 = 7
        motevasete_ghadim1 = 7
        motevasete_ghadim2 = 7
        motevasete_ghadim3 = 8
        motevasete_ghadim4 = 8
        motevasete_ghadim5 = 8
        rahnamai1 = 7
        rahnamai2 = 7
        motevasete_jadid1 = 8
        motevasete_jadid2 = 8
        motevasete_jadid3 = 8
        dore_Talimat_omomi = 7
        dore_Amozesh_Omomi_bozorg = 8
        honarestan1 = 8
        honarestan2 = 8
        honarestan3 = 8
        Doktora_Herfeai = 18
        karshenasi = 16
        karshenasiarshad = 17
        kardani = 15
        daneshvari = 17
        DiplomEftekhari = 14
        FoghdiplomEftekhari = 15
        ''' <summary>
        ''' _1 through _6 and the names after them exist only in this enum and have no counterpart
        ''' in _Madrak_View. Parsing one of these names as a _Madrak_View therefore fails.
        ''' </summary>
        _1 = 1
        _2 = 1
        _3 = 1
        _4 = 1
        _5 = 1
        _6 = 7
        Avval_Motevaseteh = 8
        Dovom_Motevaseteh = 8
        Sevom_Motevaseteh = 8
        Chadom_Motevaseteh = 14
        Dovom_Dabirestan = 7
        Sevom_Dabirestan = 8
        Chadom_Dabirestan = 8
        Panjom_Dabirestan = 8
        Kardan_of_Kordanesh = 15
        Kardani_Fanni_Herfei = 15
        Karshenasi_Arshad = 17
    End Enum

    ''' <summary>
    ''' No values are written, so VB numbers the members from 0 in declaration order: _Dastgah = 0
    ''' through _Prov = 7. Reordering or inserting a member changes those numbers.
    ''' </summary>
    Public Enum _MatchByCalrorio
        _Dastgah
        _City
        _Msodor
        _Post
        _MadrakTasili
        _ReshtehMadrakTasili
        _Rasteh
        _Prov
    End Enum

    Public Enum _Match_Item
        _Date_Max = 0
        _Date_Max_For_Edition = 1
    End Enum

    ''' <summary>
    ''' Codes start at 1, so an unassigned variable (0) matches no operator.
    ''' </summary>
    Public Enum _IF
        _Equal = 1
        _NotEqual = 2
        _Greater = 3
        _Lower = 4
        _GreaterEqual = 5
        _LowerEqual = 6
        _Contains = 7
    End Enum

    ''' <summary>
    ''' This enum has a single member, with value 1.
    ''' </summary>
    Public Enum _Emza
        _ModirKol = 1
    End Enum

    ''' <summary>
    ''' Values run 0 through 94 with no gaps, so _AmozeshEbtedaii, at 0, is also the value of an
    ''' unassigned variable.
    ''' </summary>
    Public Enum _GorohTadris
        _AmozeshEbtedaii = 0
        _AghaliatDini = 1
        _DiniOGhoran = 2
        _Arabi = 3
        _AolomEjtemaii = 4
        _Tarikh = 5
        _Joghrafia = 6
        _AdabiatFarsi = 7
        _ZabanKLhareji = 8
        _Riazi = 9
        _Fizik = 10
        _Shimi = 11
        _ZistShenasi = 12
        _ZaminShenasi = 13
        _TarbiatBadani = 14
        _AmadegiDefaai = 15
        _Eghtesad = 16
        _Amar = 17
        _FalsafeOMantegh = 18
        _RavanShenasi = 19
        _AolomTajrobi = 20
        _HerfeOFan = 21
        _Honar = 22
        _Komputer = 23
        _MekanikOmomi = 24
        _MohasebatFaniMekanik = 25
        _NaghshekeshiORasmFani = 26
        _SakhtOTolid = 27
        _MetalozhiOrikhtegari = 28
        _SanaieFelezi = 29
        _MekanikKhodro = 30
        _tasisat = 31
        _Bargh = 32
        _ElectroTechnik = 33
        _Electronik = 34
        _SanaieChob = 35
        _Nasaji = 36
        _SanaieShimiaii = 37
        _Seramic = 38
        _Sakhteman = 39
        _NaghsheBardari = 40
        _Maadan = 41
        _Chap = 42
        _Siman = 43
        _AolomDariaii = 44
        _MechanicMotorDariaii = 45
        _Navbari = 46
        _BehdashtOImaniOKomakhaiAvvalie = 47
        _MashinKeshavarzi = 48
        _OmorZeraai = 49
        _OmorDami = 50
        _SanaieGhazaii = 51
        _FoghBarname = 52
        _DarseParvareshi = 53
        _TarrahiODokht = 54
        _Behdasht = 55
        _AmozeshOParvareshKodak = 56
        _HesabdariBazargani = 57
        _FogholadeModiriatKhanevade = 58
        _AolomVarzeshi = 59
        _HonarPaye = 60
        _Tarrahi = 61
        _Geraphic = 62
        _Naghashi = 63
        _Meamari = 64
        _ChapDasti = 65
        _SanaieDasti = 66
        _MaremmatAsarFarhangi = 67
        _Namayesh = 68
        _Cinema = 69
        _Mosighi = 70
        _KarAmozi = 71
        _DorosTakhasosiKarDanesh = 72
        _EntekhabiMaharati = 73
        _AolomOMaarefeEslami = 74
        _Modir = 75
        _Moaaven = 76
        _FaaliatParvareshi = 77
        _Daftardar = 78
        _ModirDoros = 79
        _Moshaver = 80
        _AzamyeshgahOKargah = 81
        _MorbKodak = 82
        _MorabiBedasht = 83
        _ModirAmozegar = 84
        _KhedmatgozarOSerayedar = 85
        _SayerPersonelEdari = 86
        _ModirGoroh = 87
        _AmozeshEstesnaii = 88
        _TarbiatMoallem = 89
        _Ketabdar = 90
        _AmozeshkadeFaniOKardaniPeyvasteh = 91
        _Edari = 92
        _Sayer = 93
        _MovazafGhirEntefaaii = 94
    End Enum

    ''' <summary>
    ''' Values run 0 through 19 with no gaps, in declaration order.
    ''' </summary>
    Public Enum _DorehTadris
        _TarbiatDosale = 0
        _TarbiatChaharsale = 1
        _MarakezTarbiatMoallem = 2
        _AmozeshkadeFani = 3
        _ZemnKhedmat = 4
        _Edari = 5
        _KarDanesh = 6
        _PishDaneshgahi = 7
        _KardaniPeyvasteh = 8
        _KodakestanEstesnaii = 9
        _EbtedaiiEstesnaii = 10
        _RahnamaiiEstesnaii = 11
        _MotavaseteEstesnaii = 12
        _FaniEstesnaii = 13
        _HerfeiEstesnaii = 14
        _PishDaneshgahiEstesnaii = 15
        _KarDaneshEstesnaii = 16
        _EdariEstesnaii = 17
        _rahnamaiiPishHerfeiiEstesnaii = 18
        _GhireGhabelGhabol = 19
    End Enum

#Region "Enum CourseMoallem"

    ''' <summary>
    ''' Values run 1 through 12, so the default 0 matches no member.
    ''' </summary>
    Public Enum _Maghta
        edari = 1
        ebtedaii = 2
        rahnamii = 3
        motevasete = 4
        honarestan = 5
        TarBiatMoal = 6
        Sayer = 7
        ebtedaiEstesnaii = 8
        rahnamiiEstesnaii = 9
        motevaseteEstesnaii = 10
        Pishdaneshgahi = 11
        Kardani = 12
    End Enum

    ''' <summary>
    ''' Values run 1 through 6, with _Edari = 1 as the lowest code.
    ''' </summary>
    Public Enum _Course
        _Edari = 1
        _Ebtedai = 2
        _Motavaseteh = 3
        DeyhQablMoamaelKharej = 4
        Khalaj_Sanavate_Bare_Moien = 5
        Zarib_Pardakht_Be_KarKhaneh = 6
    End Enum

#End Region
#Region "Enum _Enum"

    ''' <summary>
    ''' Values run 1 through 20 with no gaps, ending with _Other = 20.
    ''' </summary>
    Public Enum _Item_FormFiveOne
        _HoghoghSabet = 1
        _tafavoteTatbigh = 2
        _FogholAdeIsargari = 3
        _FogholAdeNeshanDolati = 4
        _KhedmatDamanateghGangzade = 5
        _FogholadeSakhtikar = 6
        _FogholadeShoghl = 7
        _FogholadeVige = 8
        _SayerMazayaieMashmolKosor = 9
        _SumHoghoghMazayaieMashmolKosor = 10
        _Tafkik_HoghoghMazayaie_For_TypeMohasbeKosor = 11
        _HoghoghMazayaie_Mazad30 = 12
        _HoghoghMazayaie_NimeVaght = 13
        _HoghoghMazayaie_SayerEmployee = 14
        _KosorBazneshastegi = 15
        _MogharariMahAvval = 16
        _KosorSahmMostakhdem = 17
        _KosorSahmKarfarma = 18
        _KosorKhedmatGhirRasmi = 19
        _Other = 20
    End Enum

    ''' <summary>
    ''' The members are not in value order and the values are far from contiguous. Several names
    ''' differ from another only by a leading underscore and share its value: _FogholadeShoghl and
    ''' FogholadeShoghl are both 2, _FogholadeSakhtiKar and FogholadeSakhtiKar are both 4,
    ''' _HadeaghlDaryafti and HadeaghlDaryafti are both 13, and _FogholAdeVizheh and FogholAdeVizheh
    ''' are both 66. Either name of a pair compares equal.
    ''' </summary>
    Public Enum _Item_CodePardakht_MashmolKosor
        _HoghoghMabna = 1
        _AfzayeshSanavati = 50
        _AfzayeshSanavatiBasij = 49
        _FogholadeShoghl = 2
        _fogholadeJazb = 63
        _FogholAdeJazbModiran = 57
        _JazbManateghMahrom = 58 'مبنا جزء پنجم ماده 8 قانون skh
        _FogholAdeVizheh = 66
        _FogholAdeBarjestegi = 54
        _HaghMasoliat = 26
        _FogholAdeNobatKari = 28
        _FogholadeSakhtiKar = 4
        _TafavotTabiigh = 3
        _HadeaghlDaryafti = 13
        _TafavotHoghoghBaHiatAlemi = 59
        _fogholAdeTadil = 30
        _FogholAdeEstesNai = 60
        _TarmimFogholAdeJazb = 85
        _HaghSarparasti = 25
        HaghShaghel = 88
        Shoghl_Herfei = 48
        FogholAdeModiriat = 87
        HaghShoghl = 86
        FogholAdeIsargari = 91
        KhadamatDarManateghJangZadeh = 24 'BAB3TBS14
        FogholadeSakhtiKar = 4 'BAB3TBS14
        FogholadeShoghl = 2 'BAB3TBS14
        FogholAdeVizheh = 66 'BAB3TBS14
        HadeaghlDaryafti = 13 'BAB3TBS14
        ''' <summary>
        ''' TafavotTatbigh is 90, a different value from _TafavotTabiigh = 3 despite the similar
        ''' name, so the two do not compare equal.
        ''' </summary>
        TafavotTatbigh = 90 'BAB3TBS14
        TafavotTatbighHedeaghlAfzayesh = 23 'BAB3TBS14
        AfzayeshJezeBBand11 = 22 'BAB3TBS14
        TafavotTatbighIsargaran = 32
        TafavotTatbighModiriat = 52
        TafavotBandYe98 = 115
        Tadil = 116
        TafavotTatbighMaghamat = 93
        FogholAdeNeshanhaiDolai = 77
        MabeoTefavoteT2BandZM87Isaragran = 114
    End Enum

    ''' <summary>
    ''' Each value equals the month number from 1 to 12. A plain month number can therefore be cast
    ''' directly, for example CType(7, _Month_Shamsi) gives _Mehr.
    ''' </summary>
    Public Enum _Month_Shamsi
        _farvardin = 1
        _Ordibehsht = 2
        _Khordad = 3
        _Tir = 4
        _Mordad = 5
        _Shahrivar = 6
        _Mehr = 7
        _Aban = 8
        _Azar = 9
        _Dey = 10
        _Bahman = 11
        _Esfand = 12
    End Enum
#End Region

#Region "Enum For MostanadBazneshastegi"

    ''' <summary>
    ''' Only _None uses 0. The other codes are explicit and out of order, so do not rely on
    ''' declaration position or on a numeric range.
    ''' </summary>
    Public Enum _MostanadBazneshastegi
        _None = 0
        _AzKarOftadegiBesabbeAnjamVaazife = 14
        _AzKarOftadegiACurrentHokm = 13
        _Permission_BazneshastegiJanbazanHalatEstehgalFotShode = 59
        _Permission_BazneshastegiJanbazanHalatEstehgal = 47
        _BandKhMade87Barname6Tosea = 66 'kh87 br6 tose
        _Band1MadeVahedeGHnbazaneshategiJanbazan_1367_9_1 = 33
        _Band2MadeVahedeGHnbazaneshategiHavadesNashiazKar_1367_9_1 = 34
        _Band3MadeVahedeGHnbazaneshategiMalolinGhirNashiAzKar_1367_9_1 = 20
        ''' <summary>
        ''' This code is 1, the lowest nonzero value in the enum, although it is declared after
        ''' members with higher codes.
        ''' </summary>
        _BandAlefMade74Bazneshastegi_BaHadeaghal60SalSenVaHarGharSabegheKhedmat = 1
        _Tabsare1lMade103GhMKHK = 57
        _Tabsar3MadeVahedeGHnbazaneshategiShaghelinMashaghelSakht_1367_9_1 = 26
        _FotBazneshastehJanbazBaHalatEshteghal = 50
        _FotBesabbeAnjamVazife = 17
        _FotHalatEshteghalJanbazbazan = 49
        _FotACurrentHokm = 15
        _GhanonEslahMogharrartBazneshastegiVaVazifeEstekhdamK_1368_12_13 = 24
        _GhanonResidegiBeTakhalofatEdari = 12
        _GhanonResidegiBeSalahiatGozatDadgostari_1376_2_17 = 42
        _GhanonSharaitEntekhabGhozatDadgostari_1361_2_14 = 27
        _GhanonMogharrarteEntezamiHeiatElmiDaneshgahha_1364_12_22 = 63
        _GhavaninVaMogharrarteShohada = 21
        _Made103GhMKhK = 56
        _Made36AeinnameEstekhdamiHeiatElmi = 28
        _Made77BazneshastegiEgbariBa65salSen = 10
        _Made1AeinnsmeEjraiMade10GhTanzimBakhshiAzMogharrateTashilNosaziSanaieKeshvar = 54
        _Made121_BazneshastegiMostakhdemAmadeBeKhedmatBa60SalSenVaHarGhadrSabeghe = 11
    End Enum

#End Region
#End Region

    ''' <summary>
    ''' Codes are explicit and not in value order; for example, _Setad_MadaresGhir = 1022 is
    ''' declared among the 12xx and 11xx codes. Casting any integer to this type succeeds, so a
    ''' value that is not listed still converts without error but matches no name.
    ''' </summary>
    Public Enum _Manategh
        _Tehran_Ostan_EdarehKol = 1200
        _Tehran_Ostan_Fashafoie = 1211
        _Tehran_Ostan_Kahrizak = 1215
        _Tehran_Ostan_ShahreGhods = 1217
        _Tehran_Ostan_Rey1 = 1220
        _Tehran_Ostan_Rey2 = 1221
        _Tehran_Ostan_Shahriar = 1251
        _Tehran_Ostan_Malard = 1253
        _Tehran_Ostan_RobatKarim = 1255
        _Tehran_Ostan_Varamin = 1271
        _Tehran_Ostan_Gharchak = 1272
        _Tehran_Ostan_JavadAbad = 1273
        _Tehran_Ostan_Pakdasht = 1275
        _Tehran_Ostan_Damavand = 1281
        _Tehran_Ostan_RodeHen = 1283
        _Tehran_Ostan_FirozKoh = 1285
        _Tehran_Ostan_Pishva = 1287
        _Tehran_Ostan_ChaharDange = 1289
        _Tehran_Ostan_EslamShahr = 1292
        _Tehran_Ostan_Baharestan1 = 1294
        _Tehran_Ostan_Baharestan2 = 1295
        _Tehran_Ostan_Pardis = 1296
        _Setad_MadaresGhir = 1022
        ''' <summary>
        ''' From _Tehran_Shahr_One to _Tehran_Shahr_Nineteen the value is 1100 plus the number in
        ''' the name, for example _Tehran_Shahr_Five = 1105, and _Tehran_Shahr_22 = 1122 further
        ''' down follows the same form.
        ''' </summary>
        _Tehran_Shahr_EdarehKol = 1100
        _Tehran_Shahr_One = 1101
        _Tehran_Shahr_Two = 1102
        _Tehran_Shahr_Three = 1103
        _Tehran_Shahr_Four = 1104
        _Tehran_Shahr_Five = 1105
        _Tehran_Shahr_Six = 1106
        _Tehran_Shahr_Seven = 1107
        _Tehran_Shahr_Eight = 1108
        _Tehran_Shahr_Nine = 1109
        _Tehran_Shahr_Ten = 1110
        _Tehran_Shahr_Eleven = 1111
        _Tehran_Shahr_Twelve = 1112
        _Tehran_Shahr_Thirteen = 1113
        _Tehran_Shahr_Fourteen = 1114
        _Tehran_Shahr_Fivteen = 1115
        _Tehran_Shahr_Sixteen = 1116
        _Tehran_Shahr_Seventeen = 1117
        _Tehran_Shahr_Eighteen = 1118
        _Tehran_Shahr_Nineteen = 1119
        _Tehran_Shahr_Estesnaei = 1141
        _Tehran_Shahr_Bazneshastegi = 1199
        _KermanShah_KermanShah2 = 3502
        _KermanShah_Sahne = 3506
        _KermanShah_Harsin = 3509
        _KermanShah_SonghorKoliaei = 3527
        _KermanShah_Javanroud = 3530
        _KermanShah_GilaneGharb = 3545
        _KermanShah_Biston = 3554
        _Hormozan_Rodan = 5028
        ''' <summary>
        ''' _Test = 9999 and _Demo = 9998 lie far above the other codes, which stay below 5100.
        ''' </summary>
        _Test = 9999
        _Demo = 9998
        _Khozestan_Dezfol = 3630
        _KhorasanJonobi_EdareKol = 2200
        _KhorasanJonobi_Birjand = 2201
        _KhorasanJonobi_SarBishe = 2221
        _Tehran_Shahr_22 = 1122
        _Setad_Majles = 1023
    End Enum

    ''' <summary>
    ''' Every value here matches a _Tehran_Ostan member of _Manategh with the same code. For
    ''' example, CType(_Manategh._Tehran_Ostan_Varamin, _ManateghShTehran) gives
    ''' _Tehran_Ostan_Varamin (1271). _Tehran_Ostan_Pardis (1296) has no member here, so that cast
    ''' succeeds but yields an unnamed value.
    ''' </summary>
    Public Enum _ManateghShTehran
        ''' <summary>
        ''' This member is named _EdarehKol rather than _Tehran_Ostan_EdarehKol, but it has the same
        ''' code, 1200.
        ''' </summary>
        _EdarehKol = 1200
        _Tehran_Ostan_Fashafoie = 1211
        _Tehran_Ostan_Kahrizak = 1215
        _Tehran_Ostan_ShahreGhods = 1217
        _Tehran_Ostan_Rey1 = 1220
        _Tehran_Ostan_Rey2 = 1221
        _Tehran_Ostan_Shahriar = 1251
        _Tehran_Ostan_Malard = 1253
        _Tehran_Ostan_RobatKarim = 1255
        _Tehran_Ostan_Varamin = 1271
        _Tehran_Ostan_Gharchak = 1272
        _Tehran_Ostan_JavadAbad = 1273
        _Tehran_Ostan_Pakdasht = 1275
        _Tehran_Ostan_Damavand = 1281
        _Tehran_Ostan_RodeHen = 1283
        _Tehran_Ostan_FirozKoh = 1285
        _Tehran_Ostan_Pishva = 1287
        _Tehran_Ostan_ChaharDange = 1289
        _Tehran_Ostan_EslamShahr = 1292
        _Tehran_Ostan_Baharestan1 = 1294
        _Tehran_Ostan_Baharestan2 = 1295
    End Enum

End Class
