' Declares the Integer-based enumerations nested in ClsGlobal: permission codes, record states,
' database targets, post and category codes, and lookup lists. There is no executable code here. A
' member without an initializer takes the previous value plus one, and the first member takes
' zero, so inserting or reordering a member silently renumbers every later member. Several enums
' repeat member names (_InfoPrs, _HonarAmoz, Paye) with different numbers, so a value must be read
' through its own enum and not cast from another. Enums with no zero member leave an unassigned
' variable at 0, a value with no name.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class ClsGlobal

    ''' <summary>
    ''' Implicit values give _And = 0 and _Or = 1, so a default-initialized variable of this type
    ''' reads as _And.
    ''' </summary>
    Enum _TypeConection
        _And
        _Or
    End Enum

    ''' <summary>
    ''' Values run from 0 to 2, and _None is the 0 an unassigned field holds.
    ''' </summary>
    Enum _Selection_Log
        _None
        _No_Logged
        _Logged
  End Enum


    ''' <summary>
    ''' Permission codes are numbered from 1 with no gaps, so each value is the member's position in
    ''' the list: _Sodor_BedehiKosor_All = 1, _Post = 67, _ReshtehShoghli = 70, and the last member,
    ''' _Report_MorkhasiBedoneHoghogh_KhishFarmaei, is 240. There is no zero member. Adding a member
    ''' anywhere but the end shifts every later code by one.
    ''' </summary>
    Public Enum _Permission_Bazneshastegi
        _Sodor_BedehiKosor_All = 1
        _Sodor_Form580_All
        _Sodor_Form580_Bazneshastegi_All
        _Sodor_Form580_Fot_All
        _Sodor_Form580_Vares_All
        _Sodor_BedehiKosor_All_Pish
        _Sodor_Form580_All_Pish
        _Sodor_Form580_Bazneshastegi_Pish
        _Sodor_Form580_Fot_Pish
        _Sodor_Form580_Vares_Pish
        _Sodor_BedehiKosor_All_OK
        _Sodor_Form580_All_OK
        _Sodor_Form580_Bazneshastegi_OK
        _Sodor_Form580_Fot_OK
        _Sodor_Form580_Vares_OK
        _Print_BedehiKosor_All
        _Print_Form580_All
        _Print_Form580_Bazneshastegi_ALL
        _Print_Form580_Fot_ALL
        _Print_Form580_Vares_ALL
        ''' <summary>
        ''' The Print Pish rows do not keep the order of the Sodor Pish rows.
        ''' _Print_Form580_All_Pish is 21 and _Print_BedehiKosor_All_Pish is 22, while
        ''' _Sodor_BedehiKosor_All_Pish is 6 and _Sodor_Form580_All_Pish is 7. The All rows differ
        ''' by 15 (1 and 16), but these two pairs differ by 16 and 14, so no single offset maps a
        ''' Sodor code to its Print code.
        ''' </summary>
        _Print_Form580_All_Pish
        _Print_BedehiKosor_All_Pish
        _Print_Form580_Bazneshastegi_Pish
        _Print_Form580_Fot_Pish
        _Print_Form580_Vares_Pish
        _Print_Form580_All_OK
        _Print_BedehiKosor_All_OK
        _Print_Form580_Bazneshastegi_OK
        _Print_Form580_Fot_OK
        _Print_Form580_Vares_OK
        ''' <summary>
        ''' _InfoPrs, _InsertPrs and _EditPrs are 31, 32 and 33 here, but 36, 37 and 38 in
        ''' _Permission_Tashvighat and _Permission_HoghoghoMazaya.
        ''' </summary>
        _InfoPrs
        _InsertPrs
        _EditPrs
        _User
        _Permission
        _Options_All
        _Recieve_Prs
        _Recieve_Hokm
        _Recieve_502
        _BackUp
        _Restore
        _Send_Data_To_Upper
        _Recieve_Data_From_Lower
        _Delete_BedehiKosor_All
        _Delete_Form580_All
        _Delete_Form580_Bazneshastegi_All
        _Delete_Form580_Fot_All
        _Delete_Form580_Vares_All
        _Delete_BedehiKosor_All_Pish
        _Delete_Form580_All_Pish
        _Delete_Form580_Bazneshastegi_Pish
        _Delete_Form580_Fot_Pish
        _Delete_Form580_Vares_Pish
        _Delete_BedehiKosor_All_OK
        _Delete_Form580_All_OK
        _Delete_Form580_Bazneshastegi_OK
        _Delete_Form580_Fot_OK
        _Delete_Form580_Vares_OK
        _Options_Connection_Pajohesh
        _Options_Dabirkhane
        _Options_Form580
        _Options_Bedehi
        _Options_OkBedehi
        _Report_Bedehi
        _Register_Hagh_Tadris
        _Register_Score_FogholadeSakhtiKar
        _Post
        _Register_Takafol
        _Register_HistoryModiriat_Gangzade
        _ReshtehShoghli

        ''' <summary>
        ''' From here on the codes mostly come in blocks of nine: Sodor, Delete and Print, each with
        ''' All, Pish and OK or Ok variants. This block runs from 71 to 79, and
        ''' _PrintHokmVaghfeKhedmati_Hesab = 80 is a tenth member.
        ''' </summary>
        _SodorHokmVaghfeKhedmati_All
        _SodorHokmVaghfeKhedmati_Pish
        _SodorHokmVaghfeKhedmati_OK
        _Delete_HokmVaghfeKhedmati_All
        _Delete_HokmVaghfeKhedmati_Pish
        _Delete_HokmVaghfeKhedmati_OK
        _PrintHokmVaghfeKhedmati_All
        _PrintHokmVaghfeKhedmati_Pish
        _PrintHokmVaghfeKhedmati_OK
        _PrintHokmVaghfeKhedmati_Hesab

        _Sodor_Form_Five_One_VaghfeKhedmati_All
        _Sodor_Form_Five_One_VaghfeKhedmati_Pish
        _Sodor_Form_Five_One_VaghfeKhedmati_OK
        _Delete_Form_Five_One_VaghfeKhedmati_All
        _Delete_Form_Five_One_VaghfeKhedmati_Pish
        _Delete_Form_Five_One_VaghfeKhedmati_Ok
        _Print_Form_Five_One_VaghfeKhedmati_All
        _Print_Form_Five_One_VaghfeKhedmati_Pish
        _Print_Form_Five_One_VaghfeKhedmati_Ok

        ''' <summary>
        ''' This block starts at 90. The single members after its nine rows push _SodorHokm_All to
        ''' 102 and leave _Register_Score_FogholadeModiriat at 111.
        ''' </summary>
        _Sodor_MadeTen_All
        _Sodor_MadeTen_Pish
        _Sodor_MadeTen_OK
        _Delete_MadeTen_All
        _Delete_MadeTen_Pish
        _Delete_MadeTen_Ok
        _Print_MadeTen_All
        _Print_MadeTen_Pish
        _Print_MadeTen_Ok
        _RegisterToCalrorio
        _Recieve_Base
        _Match_Post_By_Xpost
        _SodorHokm_All
        _SodorHokm_Pish
        _SodorHokm_OK
        _Delete_Hokm_All
        _Delete_Hokm_Pish
        _Delete_Hokm_Ok
        _PrintHokm_All
        _PrintHokm_Pish
        _PrintHokm_Ok
        _Register_Score_FogholadeModiriat
        _Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All
        _Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish
        _Sodor_BedehiKosor_SanavatErfaghi_Janbazan_OK
        _Delete_BedehiKosor_SanavatErfaghi_Janbazan_All
        _Delete_BedehiKosor_SanavatErfaghi_Janbazan_Pish
        _Delete_BedehiKosor_SanavatErfaghi_Janbazan_Ok
        _Print_BedehiKosor_SanavatErfaghi_Janbazan_All
        _Print_BedehiKosor_SanavatErfaghi_Janbazan_Pish
        _Print_BedehiKosor_SanavatErfaghi_Janbazan_Ok


        ''' <summary>
        ''' These three blocks take 121 to 129, 130 to 138 and 139 to 147 in turn.
        ''' </summary>
        _Sodor_Form_Five_One_CurrentHokm_All
        _Sodor_Form_Five_One_CurrentHokm_Pish
        _Sodor_Form_Five_One_CurrentHokm_OK
        _Delete_Form_Five_One_CurrentHokm_All
        _Delete_Form_Five_One_CurrentHokm_Pish
        _Delete_Form_Five_One_CurrentHokm_Ok
        _Print_Form_Five_One_CurrentHokm_All
        _Print_Form_Five_One_CurrentHokm_Pish
        _Print_Form_Five_One_CurrentHokm_Ok

        _Sodor_Form_Five_One_BedehiKosor_All
        _Sodor_Form_Five_One_BedehiKosor_Pish
        _Sodor_Form_Five_One_BedehiKosor_OK
        _Delete_Form_Five_One_BedehiKosor_All
        _Delete_Form_Five_One_BedehiKosor_Pish
        _Delete_Form_Five_One_BedehiKosor_Ok
        _Print_Form_Five_One_BedehiKosor_All
        _Print_Form_Five_One_BedehiKosor_Pish
        _Print_Form_Five_One_BedehiKosor_Ok

        _Sodor_Form_Five_One_All
        _Sodor_Form_Five_One_All_Pish
        _Sodor_Form_Five_One_All_OK
        _Delete_Form_Five_One_All
        _Delete_Form_Five_One_All_Pish
        _Delete_Form_Five_One_All_Ok
        _Print_Form_Five_One_All
        _Print_Form_Five_One_All_Pish
        _Print_Form_Five_One_All_Ok


        _Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_All
        _Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_Pish
        _Sodor_BedehiKosor_SanavatErfaghi_Razmandegan_OK
        _Delete_BedehiKosor_SanavatErfaghi_Razmandegan_All
        _Delete_BedehiKosor_SanavatErfaghi_Razmandegan_Pish
        _Delete_BedehiKosor_SanavatErfaghi_Razmandegan_Ok
        _Print_BedehiKosor_SanavatErfaghi_Razmandegan_All
        _Print_BedehiKosor_SanavatErfaghi_Razmandegan_Pish
        _Print_BedehiKosor_SanavatErfaghi_Razmandegan_Ok

        _Sodor_BedehiKosor_GhirRasmi_TamamVaght_All
        _Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish
        _Sodor_BedehiKosor_GhirRasmi_TamamVaght_OK
        _Delete_BedehiKosor_GhirRasmi_TamamVaght_All
        _Delete_BedehiKosor_GhirRasmi_TamamVaght_Pish
        _Delete_BedehiKosor_GhirRasmi_TamamVaght_Ok
        _Print_BedehiKosor_GhirRasmi_TamamVaght_All
        _Print_BedehiKosor_GhirRasmi_TamamVaght_Pish
        _Print_BedehiKosor_GhirRasmi_TamamVaght_Ok

        _Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_All
        _Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_Pish
        _Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_OK
        _Delete_BedehiKosor_Hagh_Tadris_ParehVaght_All
        _Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Pish
        _Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Ok
        _Print_BedehiKosor_Hagh_Tadris_ParehVaght_All
        _Print_BedehiKosor_Hagh_Tadris_ParehVaght_Pish
        _Print_BedehiKosor_Hagh_Tadris_ParehVaght_Ok


        _Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_All
        _Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
        _Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_OK
        _Delete_BedehiKosor_SanavatErfaghi_Estesnaii_All
        _Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
        _Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Ok
        _Print_BedehiKosor_SanavatErfaghi_Estesnaii_All
        _Print_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
        _Print_BedehiKosor_SanavatErfaghi_Estesnaii_Ok

        ''' <summary>
        ''' _Option_Calrorio takes 184 between two nine-member blocks, so the Nehzat block that
        ''' follows starts at 185.
        ''' </summary>
        _Option_Calrorio

        _Sodor_BedehiKosor_Nehzat_All
        _Sodor_BedehiKosor_Nehzat_Pish
        _Sodor_BedehiKosor_Nehzat_OK
        _Delete_BedehiKosor_Nehzat_All
        _Delete_BedehiKosor_Nehzat_Pish
        _Delete_BedehiKosor_Nehzat_Ok
        _Print_BedehiKosor_Nehzat_All
        _Print_BedehiKosor_Nehzat_Pish
        _Print_BedehiKosor_Nehzat_Ok

        _Sodor_MoafiatAzKosor_All
        _Sodor_MoafiatAzKosor_Pish
        _Sodor_MoafiatAzKosor_OK
        _Delete_MoafiatAzKosor_All
        _Delete_MoafiatAzKosor_Pish
        _Delete_MoafiatAzKosor_Ok
        _Print_MoafiatAzKosor_All
        _Print_MoafiatAzKosor_Pish
        _Print_MoafiatAzKosor_Ok

        _Sodor_BedehiKosor_SanavatErfaghi_Esarat_All
        _Sodor_BedehiKosor_SanavatErfaghi_Esarat_Pish
        _Sodor_BedehiKosor_SanavatErfaghi_Esarat_OK
        _Delete_BedehiKosor_SanavatErfaghi_Esarat_All
        _Delete_BedehiKosor_SanavatErfaghi_Esarat_Pish
        _Delete_BedehiKosor_SanavatErfaghi_Esarat_Ok
        _Print_BedehiKosor_SanavatErfaghi_Esarat_All
        _Print_BedehiKosor_SanavatErfaghi_Esarat_Pish
        _Print_BedehiKosor_SanavatErfaghi_Esarat_Ok

        _Sodor_PadashPaianKhedmatVaZakhireMorkhasi_All
        _Sodor_PadashPaianKhedmatVaZakhireMorkhasi_Pish
        _Sodor_PadashPaianKhedmatVaZakhireMorkhasi_OK
        _Delete_PadashPaianKhedmatVaZakhireMorkhasi_All
        _Delete_PadashPaianKhedmatVaZakhireMorkhasi_Pish
        _Delete_PadashPaianKhedmatVaZakhireMorkhasi_Ok
        _Print_PadashPaianKhedmatVaZakhireMorkhasi_All
        _Print_PadashPaianKhedmatVaZakhireMorkhasi_Pish
        _Print_PadashPaianKhedmatVaZakhireMorkhasi_Ok

        _Sodor_FormAzKarOftadegi_All
        _Sodor_FormAzKarOftadegi_Pish
        _Sodor_FormAzKarOftadegi_OK
        _Delete_FormAzKarOftadegi_All
        _Delete_FormAzKarOftadegi_Pish
        _Delete_FormAzKarOftadegi_Ok
        _Print_FormAzKarOftadegi_All
        _Print_FormAzKarOftadegi_Pish
        _Print_FormAzKarOftadegi_Ok

        _Sodor_HazineSafar_All
        _Sodor_HazineSafar_Pish
        _Sodor_HazineSafar_OK
        _Delete_HazineSafar_All
        _Delete_HazineSafar_Pish
        _Delete_HazineSafar_Ok
        _Print_HazineSafar_All
        _Print_HazineSafar_Pish
        _Print_HazineSafar_Ok

        ''' <summary>
        ''' The two report codes close the list at 239 and 240.
        ''' </summary>
        _Report_PadashPaianKhedmatVaZakhireMorkhasi
        _Report_MorkhasiBedoneHoghogh_KhishFarmaei
     End Enum

    ''' <summary>
    ''' Both values are explicit (1 and 2), and there is no zero member, so an unassigned variable
    ''' holds 0 and matches neither.
    ''' </summary>
    Enum _SelectHokm
        _None = 1
        _vaghfe = 2
    End Enum

    ''' <summary>
    ''' Values run from 0 to 4 in declaration order, with _New as the default 0.
    ''' </summary>
    Enum _StatusKeshvari
        _New
        _Edited
        _Tadil
        _Edit
        _Laghv
    End Enum

    ''' <summary>
    ''' None = 0 through Aali = 4, the same names and numbers as _RotbeHerfei below, so an integer
    ''' cast between these two keeps the named level. _Rotbe gives the same names different numbers.
    ''' </summary>
    Enum _RotbeHerfei_hokm
        None
        Paye
        Arshad
        Khobreh
        Aali
    End Enum
    
    ''' <summary>
    ''' The codes fall into two numbered runs. _SodorRequestTashvigh through _OKTashvighJalase take
    ''' 1 to 14, then a jump to 35 makes _InfoPrs 36, _InsertPrs 37, _EditPrs 38, _Conditions 39 and
    ''' _OutFromTbErga 40. Codes 15 to 34 have no name.
    ''' </summary>
    Public Enum _Permission_Tashvighat
        _SodorRequestTashvigh = 1
        _OKPrsTashvigh
        _OKTextTashvigh
        _OKTashvighKartabl
        _PrintTashvigh
        _SodorPishNevisSoratJalase
        _OKFinalSoratjalase
        _PrintSoratjalase
        _OpinionMasavabe
        _ViewALLSoratjalse
        _ViewPrivateSoratjalse
        _ViewAllFaraiand
        _ViewPrivateFaraiand
        _OKTashvighJalase

        ''' <summary>
        ''' The explicit 35 fixes the values of the five members after it, which puts _InfoPrs,
        ''' _InsertPrs and _EditPrs at the same 36 to 38 as in _Permission_HoghoghoMazaya.
        ''' </summary>
        _EkhtesasShomarehAndDate = 35
        _InfoPrs
        _InsertPrs
        _EditPrs
        _Conditions
        _OutFromTbErga
   End Enum


    ''' <summary>
    ''' Values are not in declaration order: 27 to 30, then 36 to 38, then back to 31 to 34 for
    ''' _SodorHokmHamahang through _PrintHesabdariVaghfe. The three runs do not overlap, so no two
    ''' members share a value, and [Enum].GetValues returns them sorted as 27 to 34 and then 36 to
    ''' 38.
    ''' </summary>
    Public Enum _Permission_HoghoghoMazaya
        _SodorHokmKhadamat = 27
        _SodorHokmKhadamatTatbigh
        _SodorHokmKhadamatSayer
        _PrintHokmKhadamat
        _InfoPrs = 36
        _InsertPrs
        _EditPrs
        ''' <summary>
        ''' The explicit 31 restarts counting after _EditPrs = 38; without it this member would be
        ''' 39.
        ''' </summary>
        _SodorHokmHamahang = 31
        _PrintHokmHamahang
        _SodorHokmHamahangVaghfe
        _PrintHesabdariVaghfe
   End Enum

    ''' <summary>
    ''' The only member is zero, so every variable of this type starts as None.
    ''' </summary>
    Enum _StarField
        None = 0
  End Enum

    ''' <summary>
    ''' _None is 0 and _Pish is set to 5, after which counting restarts at _New = 1, giving _Edit 2,
    ''' _Edited 3 and _Delete 4. Sorted by value, as [Enum].GetValues returns them, _Pish comes last
    ''' even though it is declared second.
    ''' </summary>
    Enum _StateHokm
        _None
        _Pish = 5
        _New = 1
        _Edit
        _Edited
        _Delete
  End Enum
  

    ''' <summary>
    ''' Values run from 0 to 2, with _By_Prs as the default.
    ''' </summary>
    Enum _Selection
        _By_Prs
        _By_Header
      _By_Transfer
  End Enum

  ''' <summary>
  ''' Values run from 0 to 16 in declaration order, for example Local = 2, Network_Demo = 9,
  ''' Local_SqlExperss = 11 and Backup_Restore = 16. None is the default 0.
  ''' </summary>
  Enum _TypeDataBase
        None
        Network
        Local
        Key
        Setup
        Transfer
        Network_Read
        Send
    Receive
    Network_Demo
    FromTemp
    Local_SqlExperss
    Calrorio_Send
    Calrorio_Receive
    Parameter
    License
    Backup_Restore
  End Enum


    ''' <summary>
    ''' Numbered by position from 1 up to _Seraiedar = 37, then counting on past the blank and
    ''' comment lines without a break: _ModirOmorMali = 38, _KarshenasMasolBazresi = 40,
    ''' _MotesadianPosthaisazmaniMashmol12 = 47, _Dabir = 73, _AmozegarEstesnaii = 80 and
    ''' _MasolEdariMali = 83. There is no zero member.
    ''' </summary>
    Enum _Post
        _Amozegar = 1
        _ModirMadreseh
        _MoaavenMadreseh
        _ReisSazman
        _ModirKol
        _MoaavenModirKol
        _SarparastHastehGozinesh
        _ReisEdarAmozeshVaParvaresh
        _ReisEdarehBazresi
        _ReisGhesmatBazresi
        _ReisGorohBazresi
        _karshenasMasolKarshenasi
        _Bazresi
        _HesabResi
        _MamorHerasat
        _MasolGozinesh
        _MadadEjtema
        _TahlilGarSyatem
        _BarnamehNevisSystem
        _karshenasMasol
        _karshenas
        _Misarel
        _Hesabdar
        _Motarjem
        _Honarmand
        _BarnamehNevisKarbordi
        _MasolChap
        _Ketabdar
        _MorabiBehdashtMadares
        _MorabiOmorHonari
        _KomakKarshenas
        _MotesadOmorDaftariSabat
        _MashinNevis
        _Baigan
        _Khedmatgozar
        _Bahgban
        _Seraiedar

        _ModirOmorMali
        _ModirOmorAmozesh
        'Sayer Post Markazi
        _KarshenasMasolBazresi
        _KarshenasMasolHesabresi
        _KarshenasMasolHerasat
        _KarshenasMasolGozinesh
        _KarshenasMasolMadadkarEjtemaei
        _KarshenasMasolTahlilgarSystem
        _KarshenasMasolBarnamehnevisSystem

        _MotesadianPosthaisazmaniMashmol12
        _ReisEdarehHesabresi
        _ReisGhesmatHesabresi
        _ReisGorohHesabresi
        _ReisEdarehHerasat
        _ReisGhesmatHerasat
        _ReisGorohHerasat
        _ReisEdarehGozinesh
        _ReisGhesmatGozinesh
        _ReisGorohGozinesh

        _ReisEdarehMadadkariEjtemaei
        _ReisGhesmatMadadkariEjtemaei
        _ReisGorohMadadkariEjtemaei
        _ReisEdarehTahlilSystem
        _ReisGhesmatTahlilSystem
        _ReisGorohTahlilSystem
        _ReisEdarehBarnameNevisi
        _ReisGhesmatBarnameNevisi
        _ReisGorohBarnameNevisi
        _ReisEdareh
        _ReisGhesmat
        _ReisGoroh
        _moavenEdareh
        _DabirTarbiatBadani
        _MotesadiOmorDaftariMadares
        _MasolOmorDaftariVaEmtehanatMadares
        _Dabir
        _morabiTarbiati
        _DaneshjoieMotaahedKhedmat

        _SarparstOrdogah
        _MasolOrdogah
        _KomakSarparastShabaneRozi
        _Modir_Amozegar
        _AmozegarEstesnaii

        'ineha faghat baraye shabake amozesh
        _DabirEstesnaii
        _KarshenasHerasat
        _MasolEdariMali

        'ineha faghat baraye posthaye mamory masator ghabl az 82
        _HonarAmoz = 1451
        _OstadKar = 1466
        Omlyat_Kharej_az_Set = 1467
    End Enum

    ''' <summary>
    ''' Every member has an explicit code, and the codes are unordered, ranging from 1010 to 160003.
    ''' Apart from _HonarAmoz = 1451, members that share a name with _Post carry different numbers:
    ''' _Amozegar is 1010 here and 1 there, and _Dabir is 1057 here and 73 there.
    ''' </summary>
    Enum _Post_Eblagh
        _Amozegar = 1010
        _MorabiTarbiati_Ebtedai = 160001
        _Dabir = 1057
        _HonarAmoz = 1451
        _MorabiTarbiati_Rahnami = 160002
        _MorabiTarbiati_Motevasete = 160003
        _MoshaverTahsili = 4160
        _MoraghebSalamat = 4644
   End Enum
    ''' <summary>
    ''' Values run from 1 to 5, with no zero member.
    ''' </summary>
    Enum _Post_Maghamat
        _RoasaieGhova = 1
        _Moavene_Aval_RoasaieGhova
        _Moavenin_Roasa
        _Ostandaran_Sofara
        _Moavenin_Vozara
    End Enum

 
 
    ''' <summary>
    ''' Farhangi = 1 through Sayer = 10 by counting, with intact set to 0. So intact is the default
    ''' value of a variable even though it is declared last.
    ''' </summary>
    Enum _Rasteh
        Farhangi = 1
        edari
        omoerEgtemei
        bedashtiDarmani
        Khadamat
        KeshavarziOMohitZist
        FaniMohandesi
        fanavariEtelat
        Honarmandan
        Sayer
        intact = 0
   End Enum


    Enum _Status_Zarib
        Amozeshi = 1
        Edari
   End Enum

    ''' <summary>
    ''' Amozegari = 101, and the next four count up to 105. Code 106 has no name because
    ''' MorabiOmorTarbiati is set to 107. The remaining members carry explicit, widely spaced codes
    ''' (135, 140, 221, 938, 943), and there is no zero member.
    ''' </summary>
    Enum _ReshtehShoghli
        Amozegari = 101
        Dabiri
        HonarAmozi
        MorabiOmorTarbiatiEbtedaii
        MorabiOmorTarbiatiRahnamaiiVaMotevaseteh
        MorabiOmorTarbiati = 107 '(MorabiTarbiatibadani)
        MoprabiOmorAmozeshi = 135
        Ketabdar = 140
        Hesabdar = 221
        khedmatgozar = 938
        baigan = 943


   End Enum


    ''' <summary>
    ''' Zero-based, from MorabiAmozeshYar = 0 to Ostad = 4, whereas _Rank below numbers its named
    ''' members from 1 with _None = 0.
    ''' </summary>
    Public Enum _RadifHamtarazi
        MorabiAmozeshYar
        morabi
        OstadYar
        DaneshYar
        Ostad
  End Enum
    Enum _StatusEblagh
        Asli = 1
        Farei
   End Enum

    Enum _TypeAhdaf
        _Vezarati = 1
        _ostani
        _Mantaghe
   End Enum

    'Hokm Tashvighat
    Enum _Status_Tashvigh
        ''' <summary>
        ''' _Pishnad is 1, _Erja 2 and _OK 3. Nothing_Status is declared last but holds 0, so it is
        ''' the default value.
        ''' </summary>
        _Pishnad = 1
        _Erja
        _OK
       Nothing_Status = 0
   End Enum


    ''' <summary>
    ''' Values run from 1 to 3 with no zero member.
    ''' </summary>
    Enum _Status_Faraiand
        _Beginer = 1
        _Ok
        _Ender
   End Enum


    'End Of Hokm Tashvighat
   

    Public Enum _TypeBedehiKosor
    ''' <summary>
    ''' Every value is explicit: 0 and 1, then 4 to 18. Codes 2 and 3 have no name, so an Integer 2
    ''' or 3 converted to this type gives an unnamed value that [Enum].IsDefined rejects.
    ''' </summary>
    None = 0
    GhirRasmi_TamamVaght = 1

    Hagh_Tadris_ParehVaght = 4
    Erfaghi_Estesnaii = 5
  Erfaghi_Razmande = 6
  Erfaghi_Janbazan_FarzandShahid = 7

    GhirRasmi_Sarbazi_After_14030501 = 8
  GhirRasmi_Nehzat_After_1402 = 9

        Erfaghi_Esarat = 10


        ''' <summary>
        ''' _Sud through _Modiriat count on from 11 to 18.
        ''' </summary>
        _Sud = 11
        _Mahkcom = 12
        _Elam = 13
        _Dargozar = 14
        _Hokm = 15
        _ConqueredAsset = 16
        _MovableAsset = 17
        _Modiriat = 18
    End Enum

    ''' <summary>
    ''' Same names and numbers as _RotbeHerfei_hokm, None = 0 through Aali = 4.
    ''' </summary>
    Enum _RotbeHerfei
        None
        Paye
        Arshad
        Khobreh
        Aali
    End Enum

    Enum _Status_Child
        _DaneshAmoz = 1
        _Daneshjo
        _Mahjor
    End Enum
    ''' <summary>
    ''' Moghaddamati = 1, so Paye is 2 and Aali 5 here, one higher than Paye = 1 and Aali = 4 in
    ''' _RotbeHerfei. An integer cast between them shifts the named level by one.
    ''' </summary>
    Enum _Rotbe
        Moghaddamati = 1
        Paye
        Arshad
        Khobreh
        Aali
  End Enum


    Enum _RelationShip
        _Wife = 1
        _Child
  End Enum

    Enum _Select_Date
    _None = 0
    _Hamposhani = 1
  End Enum
    Enum _TypeEblagh
        Mozaf = 1
        GhirMoazaf
   End Enum

    ''' <summary>
    ''' _None takes 0 implicitly, and the other members are explicit, 1 to 5.
    ''' </summary>
    Enum _Rank
        _None
        _AmozeshYarMoallem = 1
        _MorabbiMoallem = 2
        _OstadyarMoallem = 3
        _DaneshyarMoallem = 4
        _OstadMoallem = 5
    End Enum

    ''' <summary>
    ''' Counted from alef = 1, giving ye = 32, yek = 33, dah = 42 and sayer = 46. There is no zero
    ''' member.
    ''' </summary>
    Enum _Seri
        alef = 1
        be
        pe
        te
        se
        je
        che
        he
        khe
        de
        ze
        re
        zze
        zhe
        sse
        she
        ssse
        zzze
        tte
        zzzze
        ain
        ghin
        fe
        ghe
        ke
        ge
        le
        mee
        ne
        ve
        hhe
        ye
        yek
        doo
        seh
        chahar
        pang
        shish
        haft
        hasht
        noh
        dah
        almosana
        afghani
        eraghi
        sayer
  End Enum

   


    Enum _Status_Wife
        _Fot = 1
        _Malol
   End Enum

    ''' <summary>
    ''' mojarrad = 1 through Motallaghe = 5, with _None set to 0 at the end so that it is the
    ''' default.
    ''' </summary>
    Enum _Taahol
        mojarrad = 1
        Moteaahel
        Moail
        Motakafel
        Motallaghe
        _None = 0
    End Enum

    ''' <summary>
    ''' Prs = 1 through TbH580 = 10, with no zero member.
    ''' </summary>
    Enum _TablesName
        Prs = 1
        HokmBaz
        HeaderBedehiKosor
        DetailBedehiKosor
        TablesOne
        TablesTwo
        TablesThree
        TablesFour
        Vares
        TbH580
    End Enum

    ''' <summary>
    ''' Values run from 1 to 4 with no zero member.
    ''' </summary>
    Enum _TypeData_Proccess
        _Key = 1
        _License
        _License_For_Site
        _MainDataBaseLocal
  End Enum


    ''' <summary>
    ''' Values run from 1 to 3; _Both is 3, not a combination of the other two values.
    ''' </summary>
    Enum _Select_Type_PadashPaianKhedmat_For_Print
        _Only_PadashPaianKhedmat = 1
        _Only_ZakhireMorkhasi
        _Both
  End Enum


  ''' <summary>
  ''' _First = 1 through _Last_Hokm_Berfore_Request = 4, with _Selected_None declared last at 0, the
  ''' default.
  ''' </summary>
  Enum _Selected_Hokm_For_Bedehi

        _First = 1
        _Change
        _Last_Hokm
        _Last_Hokm_Berfore_Request

      _Selected_None = 0
  End Enum


    ''' <summary>
    ''' _Bazneshastegi is 1, _Fot 2 and _Change 3, then _None resets to 0. That reset is why
    ''' SanavateErfaghiyan needs its explicit 4: left implicit it would be 1, the same value as
    ''' _Bazneshastegi.
    ''' </summary>
    Enum _TypeBazneshastegi

        _Bazneshastegi = 1
        _Fot         
        _Change
      _None = 0
        SanavateErfaghiyan = 4
  End Enum

    ''' <summary>
    ''' Values run from 0 to 5 in declaration order, with _None as the default.
    ''' </summary>
    Public Enum _Selected_BedehiKosor_For_Print
        _None
        _BedehiKosor_GhirRasmi
        _BedehiKosor_Jebhe_27
        _BedehiKosor_Estesnaii
        _BedehiKosor_GhirRasmi_Nehzat
        _BedehiKosor_GhirRasmi_Nezam

    End Enum

    ''' <summary>
    ''' Counted from monoplozhi = 1 to BadkhimihaiDastegaeEdrari = 76. The inline remarks do not
    ''' affect numbering, and inserting a member shifts every later code.
    ''' </summary>
    Enum _TypeBimari_For_Made79
        monoplozhi = 1
        monoparizi '(monohaplozhi)
        falgAsab
        moshkelatNahiefomoralVaSiatic
        paraparzi
        hamiparzi
        parkinson
        alzaimer
        damans
        todehaiGhavi
        polinoropati
        Tashanog
        tomorhaikhoshkhimnokha
        DiskhaiKamar
        DeformiatiVaBiSabatiSotonFagharat
        TangiKanalNokha
        ShekastegiSotonFagharat
        Kifoz
        SandromDomAsbi
        HiroSofali
        KaheshBinaii
        bimariArpi
        GoloKom
        AtrofiAsabOptic
        PanoMatic
        AsibGhanie
        TakhlieKheshm
        SakteGhalbi
        bimarihaieAroughKorouner
        tavizDarichehaiGhalb
        EkhtelalDariche
        AmboliGhalbi
        Aritmi
        ghatAngoshtan  ' (qat)
        ghateDastAzMofsalMochYaBazo ' (ghat)
        GhatPaazMoch ' ( ghat)
        Angoshtan
        Artroz
        TavizMafsalHip
        MahdodiatHarakatiZanoVaMafsalhaiMokhtalef
        ShekastegiLaganVaAnKkioz
        bimariArtritRomatoid
        Sclrodermi
        sandromShogaran
        lopos
        Vascolit
        pasveriacis
        SandromhaiEltehabi
        Hemofili
        Talesemi
        KamKhoni
        PeivandOstokhan
        MoshkelGlobol
        ParaneshimKoliyavi
        dializ
        exterofiMasani
        BiEkhtiariEdrar
        Ashalazi
        VarisMery
        ColitOlseroz
        BimarihaiPeyvandKabed
        EkhtelalDoGhotbi
        AfosdergiShadid
        ScizoFeni
        PTSD
        EkhtelalShakhsiat
        Otisim
        EkhtelalatZehniKodaki
        PDD
        AghabOftadegiZeheni
        KaheshShenavai
        KaroLali
        SaratanMestaz
        Losemi
        CML
        BadkhimihaiDastegaeEdrari
  End Enum
End Class
