' Maps a value of the _AllPermission enumeration to a fixed text key, using one large Select Case
' in the shared GetName_AllPermission function of the partial ClsGlobal class. Each Case names one
' enum member and returns a string literal. Any value that is not listed falls to Case Else and
' yields Nothing. The function reads no fields and keeps no state, so it can be called at any time
' and in any order. The literals are written out by hand, so the mapping changes only when this
' file is edited.
Imports System.Data.SqlClient
Imports System.Security.Cryptography


Partial Public Class ClsGlobal


#Region "GetName_AllPermission Function"
    ''' <summary>
    ''' Shared, so callers use ClsGlobal.GetName_AllPermission(value) without an instance. The
    ''' argument is an enum, which is a value type passed ByVal, so it can never be Nothing. An
    ''' unset variable carries the enum's zero value and returns whatever the Case for that value
    ''' returns, or Nothing if no Case matches it. Example:
    ''' GetName_AllPermission(_AllPermission._BackUp) returns "_BackUp".
    ''' </summary>
    Public Shared Function GetName_AllPermission(ByVal _Var_AllPermission As _AllPermission) As String
        ' Select Case compares the argument with each Case from the top and runs only the first
        ' match. Every branch ends in Return, so control leaves the function at once and no later
        ' Case is tested. If two enum members ever shared one underlying number, the Case written
        ' higher here would answer for both.
        Select Case _Var_AllPermission
            ' The returned text is a literal and is not produced from the member itself. Renaming
            ' an enum member leaves its string unchanged, and a newly added member returns Nothing
            ' until a Case is written for it here. The enum and these strings have to be edited
            ' together when a key is meant to follow the member name.
            Case _AllPermission._BackUp
                Return "_BackUp"
            Case _AllPermission._Restore
                Return "_Restore"
            ' _ViewAllFaraiand and _ViewPrivateFaraiand are separate members with separate keys.
            ' This function only returns text, and the key for one says nothing about the other.
            Case _AllPermission._ViewAllFaraiand
                Return "_ViewAllFaraiand"
            Case _AllPermission._ViewPrivateFaraiand
                Return "_ViewPrivateFaraiand"
            Case _AllPermission._Conditions
                Return "_Conditions"
            ' These branches return the member name with its leading underscore kept, as every key
            ' in this Select Case does. A caller comparing against stored text must include that
            ' underscore: _EditPrs gives "_EditPrs", not "EditPrs".
            Case _AllPermission._InsertPrs
                Return "_InsertPrs"
            Case _AllPermission._EditPrs
                Return "_EditPrs"
            Case _AllPermission._InfoPrs
                Return "_InfoPrs"
            ' _RegisterToCalrorio and _Recieve_Calrorio return the member spelling exactly, so the
            ' text must match character for character wherever it is compared or stored.
            Case _AllPermission._RegisterToCalrorio
                Return "_RegisterToCalrorio"
            Case _AllPermission._Register_Takafol
                Return "_Register_Takafol"
            ' _OKPrsTashvigh, _OKTextTashvigh and _OKTashvighKartabl put OK at the front of the
            ' key instead of at the end, so they do not follow the _OK state suffix used by the
            ' document groups further down.
            Case _AllPermission._OKPrsTashvigh
                Return "_OKPrsTashvigh"
            Case _AllPermission._Recieve_Calrorio
                Return "_Recieve_Calrorio"
            Case _AllPermission._OutFromTbErga
                Return "_OutFromTbErga"
            Case _AllPermission._EkhtesasShomarehAndDate
                Return "_EkhtesasShomarehAndDate"
            Case _AllPermission._OKTextTashvigh
                Return "_OKTextTashvigh"
            Case _AllPermission._ReshtehShoghli
                Return "_ReshtehShoghli"
            Case _AllPermission._OKTashvighKartabl
                Return "_OKTashvighKartabl"
            Case _AllPermission._PrintTashvigh
                Return "_PrintTashvigh"
            ' _Permission, _Options and _User each map to a single key with no _All, OK or _Pish
            ' variant, unlike the document groups lower in the Select Case.
            Case _AllPermission._Permission
                Return "_Permission"
            Case _AllPermission._Options
                Return "_Options"
            Case _AllPermission._User
                Return "_User"
            ' _OpinionMasavabe and _Post are single keys. The Soratjalase keys that follow use
            ' separate members for ALL and Private viewing, and _ViewALLSoratjalse is returned
            ' with upper-case ALL, exactly as written.
            Case _AllPermission._OpinionMasavabe
                Return "_OpinionMasavabe"
            Case _AllPermission._Post
                Return "_Post"
            Case _AllPermission._OKFinalSoratjalase
                Return "_OKFinalSoratjalase"
            Case _AllPermission._SodorPishNevisSoratJalase
                Return "_SodorPishNevisSoratJalase"
            Case _AllPermission._PrintSoratjalase
                Return "_PrintSoratjalase"
            Case _AllPermission._ViewALLSoratjalse
                Return "_ViewALLSoratjalse"
            Case _AllPermission._ViewPrivateSoratjalse
                Return "_ViewPrivateSoratjalse"
            Case _AllPermission._OKTashvighJalase
                Return "_OKTashvighJalase"
            Case _AllPermission._SodorRequestTashvigh
                Return "_SodorRequestTashvigh"
            ' The _Recieve_ keys for 502, Hokm and Prs are single flags. _Recieve_502 keeps its
            ' digits in the text and returns "_Recieve_502".
            Case _AllPermission._Recieve_502
                Return "_Recieve_502"
            Case _AllPermission._Recieve_Hokm
                Return "_Recieve_Hokm"
            Case _AllPermission._Recieve_Prs
                Return "_Recieve_Prs"
            ' From here, most document kinds come as a triplet of keys per action: _All, an
            ' approved key spelled _Ok or _OK, and _Pish. Letter case is copied exactly from each
            ' member, so _PrintHokm_Ok returns "_PrintHokm_Ok" while _SodorHokm_OK returns
            ' "_SodorHokm_OK". A case-sensitive comparison of these keys must use the spelling on
            ' the Return line, not a guessed pattern.
            Case _AllPermission._PrintHokm_All
                Return "_PrintHokm_All"
            Case _AllPermission._PrintHokm_Ok
                Return "_PrintHokm_Ok"
            Case _AllPermission._PrintHokm_Pish
                Return "_PrintHokm_Pish"
            Case _AllPermission._SodorHokm_All
                Return "_SodorHokm_All"
            Case _AllPermission._SodorHokm_OK
                Return "_SodorHokm_OK"
            Case _AllPermission._SodorHokm_Pish
                Return "_SodorHokm_Pish"
            ' The three _Delete_Hokm keys repeat the _All, _Ok, _Pish pattern of the print keys
            ' above. Each is its own Case, so the text returned for one never equals the text for
            ' another.
            Case _AllPermission._Delete_Hokm_All
                Return "_Delete_Hokm_All"
            Case _AllPermission._Delete_Hokm_Ok
                Return "_Delete_Hokm_Ok"
            Case _AllPermission._Delete_Hokm_Pish
                Return "_Delete_Hokm_Pish"
            ' The Form_Five_One block is a grid of four document kinds (All, BedehiKosor,
            ' CurrentHokm, VaghfeKhedmati) by three states. That gives twelve Sodor keys here and
            ' twelve each for Print and Delete below. A new kind or state needs a Case in all
            ' three action blocks before each action returns a key for it.
            Case _AllPermission._Sodor_Form_Five_One_All
                Return "_Sodor_Form_Five_One_All"
            ' For the first kind, the state suffix comes after _All, so its keys read _All,
            ' _All_OK and _All_Pish instead of a kind name followed by a state.
            Case _AllPermission._Sodor_Form_Five_One_All_OK
                Return "_Sodor_Form_Five_One_All_OK"
            Case _AllPermission._Sodor_Form_Five_One_All_Pish
                Return "_Sodor_Form_Five_One_All_Pish"
            Case _AllPermission._Sodor_Form_Five_One_BedehiKosor_All
                Return "_Sodor_Form_Five_One_BedehiKosor_All"
            Case _AllPermission._Sodor_Form_Five_One_BedehiKosor_OK
                Return "_Sodor_Form_Five_One_BedehiKosor_OK"
            Case _AllPermission._Sodor_Form_Five_One_BedehiKosor_Pish
                Return "_Sodor_Form_Five_One_BedehiKosor_Pish"
            Case _AllPermission._Sodor_Form_Five_One_CurrentHokm_All
                Return "_Sodor_Form_Five_One_CurrentHokm_All"
            Case _AllPermission._Sodor_Form_Five_One_CurrentHokm_OK
                Return "_Sodor_Form_Five_One_CurrentHokm_OK"
            Case _AllPermission._Sodor_Form_Five_One_CurrentHokm_Pish
                Return "_Sodor_Form_Five_One_CurrentHokm_Pish"
            Case _AllPermission._Sodor_Form_Five_One_VaghfeKhedmati_All
                Return "_Sodor_Form_Five_One_VaghfeKhedmati_All"
            Case _AllPermission._Sodor_Form_Five_One_VaghfeKhedmati_OK
                Return "_Sodor_Form_Five_One_VaghfeKhedmati_OK"
            Case _AllPermission._Sodor_Form_Five_One_VaghfeKhedmati_Pish
                Return "_Sodor_Form_Five_One_VaghfeKhedmati_Pish"
            ' In the Print grid, the approved state is spelled _Ok with a lower-case k, while the
            ' matching Sodor keys above use _OK. Under ordinal comparison these are different
            ' strings.
            Case _AllPermission._Print_Form_Five_One_All
                Return "_Print_Form_Five_One_All"
            Case _AllPermission._Print_Form_Five_One_All_Ok
                Return "_Print_Form_Five_One_All_Ok"
            Case _AllPermission._Print_Form_Five_One_All_Pish
                Return "_Print_Form_Five_One_All_Pish"
            Case _AllPermission._Print_Form_Five_One_BedehiKosor_All
                Return "_Print_Form_Five_One_BedehiKosor_All"
            Case _AllPermission._Print_Form_Five_One_BedehiKosor_Ok
                Return "_Print_Form_Five_One_BedehiKosor_Ok"
            Case _AllPermission._Print_Form_Five_One_BedehiKosor_Pish
                Return "_Print_Form_Five_One_BedehiKosor_Pish"
            Case _AllPermission._Print_Form_Five_One_CurrentHokm_All
                Return "_Print_Form_Five_One_CurrentHokm_All"
            Case _AllPermission._Print_Form_Five_One_CurrentHokm_Ok
                Return "_Print_Form_Five_One_CurrentHokm_Ok"
            Case _AllPermission._Print_Form_Five_One_CurrentHokm_Pish
                Return "_Print_Form_Five_One_CurrentHokm_Pish"
            Case _AllPermission._Print_Form_Five_One_VaghfeKhedmati_All
                Return "_Print_Form_Five_One_VaghfeKhedmati_All"
            Case _AllPermission._Print_Form_Five_One_VaghfeKhedmati_Ok
                Return "_Print_Form_Five_One_VaghfeKhedmati_Ok"
            Case _AllPermission._Print_Form_Five_One_VaghfeKhedmati_Pish
                Return "_Print_Form_Five_One_VaghfeKhedmati_Pish"
            ' The Delete grid mixes both spellings: the first kind returns _All_OK, and the
            ' BedehiKosor, CurrentHokm and VaghfeKhedmati kinds return _Ok, as written on each
            ' Return line.
            Case _AllPermission._Delete_Form_Five_One_All
                Return "_Delete_Form_Five_One_All"
            Case _AllPermission._Delete_Form_Five_One_All_OK
                Return "_Delete_Form_Five_One_All_OK"
            Case _AllPermission._Delete_Form_Five_One_All_Pish
                Return "_Delete_Form_Five_One_All_Pish"
            Case _AllPermission._Delete_Form_Five_One_BedehiKosor_All
                Return "_Delete_Form_Five_One_BedehiKosor_All"
            Case _AllPermission._Delete_Form_Five_One_BedehiKosor_Ok
                Return "_Delete_Form_Five_One_BedehiKosor_Ok"
            Case _AllPermission._Delete_Form_Five_One_BedehiKosor_Pish
                Return "_Delete_Form_Five_One_BedehiKosor_Pish"
            Case _AllPermission._Delete_Form_Five_One_CurrentHokm_All
                Return "_Delete_Form_Five_One_CurrentHokm_All"
            Case _AllPermission._Delete_Form_Five_One_CurrentHokm_Ok
                Return "_Delete_Form_Five_One_CurrentHokm_Ok"
            Case _AllPermission._Delete_Form_Five_One_CurrentHokm_Pish
                Return "_Delete_Form_Five_One_CurrentHokm_Pish"
            Case _AllPermission._Delete_Form_Five_One_VaghfeKhedmati_All
                Return "_Delete_Form_Five_One_VaghfeKhedmati_All"
            Case _AllPermission._Delete_Form_Five_One_VaghfeKhedmati_Ok
                Return "_Delete_Form_Five_One_VaghfeKhedmati_Ok"
            Case _AllPermission._Delete_Form_Five_One_VaghfeKhedmati_Pish
                Return "_Delete_Form_Five_One_VaghfeKhedmati_Pish"
            ' These BedehiKosor keys without Form_Five_One are a separate set from the
            ' Form_Five_One BedehiKosor keys above. For example, _Print_BedehiKosor_All returns
            ' "_Print_BedehiKosor_All" and no Form_Five_One text. Here the approved and draft
            ' states are written _All_OK and _All_Pish after the kind.
            Case _AllPermission._Print_BedehiKosor_All
                Return "_Print_BedehiKosor_All"
            Case _AllPermission._Print_BedehiKosor_All_OK
                Return "_Print_BedehiKosor_All_OK"
            Case _AllPermission._Print_BedehiKosor_All_Pish
                Return "_Print_BedehiKosor_All_Pish"
            Case _AllPermission._Sodor_BedehiKosor_All
                Return "_Sodor_BedehiKosor_All"
            Case _AllPermission._Sodor_BedehiKosor_All_OK
                Return "_Sodor_BedehiKosor_All_OK"
            Case _AllPermission._Sodor_BedehiKosor_All_Pish
                Return "_Sodor_BedehiKosor_All_Pish"
            ' In this GhirRasmi_TamamVaght group, the Delete Cases are listed _All, _Pish, then
            ' _Ok, a different order from the Sodor and Print Cases after them. Each Case matches
            ' one member and returns at once, so the order of the Cases does not change any
            ' result.
            Case _AllPermission._Delete_BedehiKosor_GhirRasmi_TamamVaght_All
                Return "_Delete_BedehiKosor_GhirRasmi_TamamVaght_All"
            Case _AllPermission._Delete_BedehiKosor_GhirRasmi_TamamVaght_Pish
                Return "_Delete_BedehiKosor_GhirRasmi_TamamVaght_Pish"
            Case _AllPermission._Delete_BedehiKosor_GhirRasmi_TamamVaght_Ok
                Return "_Delete_BedehiKosor_GhirRasmi_TamamVaght_Ok"
            Case _AllPermission._Sodor_BedehiKosor_GhirRasmi_TamamVaght_All
                Return "_Sodor_BedehiKosor_GhirRasmi_TamamVaght_All"
            Case _AllPermission._Sodor_BedehiKosor_GhirRasmi_TamamVaght_OK
                Return "_Sodor_BedehiKosor_GhirRasmi_TamamVaght_OK"
            Case _AllPermission._Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish
                Return "_Sodor_BedehiKosor_GhirRasmi_TamamVaght_Pish"
            Case _AllPermission._Print_BedehiKosor_GhirRasmi_TamamVaght_All
                Return "_Print_BedehiKosor_GhirRasmi_TamamVaght_All"
            Case _AllPermission._Print_BedehiKosor_GhirRasmi_TamamVaght_Ok
                Return "_Print_BedehiKosor_GhirRasmi_TamamVaght_Ok"
            Case _AllPermission._Print_BedehiKosor_GhirRasmi_TamamVaght_Pish
                Return "_Print_BedehiKosor_GhirRasmi_TamamVaght_Pish"

            ' The Hagh_Tadris_ParehVaght keys have no _All suffix on the base state. The base
            ' member returns "_Sodor_BedehiKosor_Hagh_Tadris_ParehVaght", and only the _OK and
            ' _Pish variants add a suffix. A key built by appending _All to this base is not among
            ' the strings returned here.
            Case _AllPermission._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght
                Return "_Sodor_BedehiKosor_Hagh_Tadris_ParehVaght"
            Case _AllPermission._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_OK
                Return "_Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_OK"
            Case _AllPermission._Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_Pish
                Return "_Sodor_BedehiKosor_Hagh_Tadris_ParehVaght_Pish"
            Case _AllPermission._Delete_BedehiKosor_Hagh_Tadris_ParehVaght
                Return "_Delete_BedehiKosor_Hagh_Tadris_ParehVaght"
            Case _AllPermission._Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Ok
                Return "_Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Ok"
            Case _AllPermission._Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Pish
                Return "_Delete_BedehiKosor_Hagh_Tadris_ParehVaght_Pish"
            Case _AllPermission._Print_BedehiKosor_Hagh_Tadris_ParehVaght
                Return "_Print_BedehiKosor_Hagh_Tadris_ParehVaght"
            Case _AllPermission._Print_BedehiKosor_Hagh_Tadris_ParehVaght_Ok
                Return "_Print_BedehiKosor_Hagh_Tadris_ParehVaght_Ok"
            Case _AllPermission._Print_BedehiKosor_Hagh_Tadris_ParehVaght_Pish
                Return "_Print_BedehiKosor_Hagh_Tadris_ParehVaght_Pish"


            ' The SanavatErfaghi keys come in two kinds here, Janbazan and Estesnaii, each with
            ' _All, OK and _Pish states across Sodor, Delete and Print, eighteen Cases in all.
            ' Sodor spells the approved state _OK, while the Delete and Print blocks spell it _Ok.
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Janbazan_All"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_OK
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Janbazan_OK"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Janbazan_Pish"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_All
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_All"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_OK
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_OK"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Estesnaii_Pish"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Janbazan_All
                Return "_Delete_BedehiKosor_SanavatErfaghi_Janbazan_All"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Janbazan_Ok
                Return "_Delete_BedehiKosor_SanavatErfaghi_Janbazan_Ok"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Janbazan_Pish
                Return "_Delete_BedehiKosor_SanavatErfaghi_Janbazan_Pish"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Estesnaii_All
                Return "_Delete_BedehiKosor_SanavatErfaghi_Estesnaii_All"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Ok
                Return "_Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Ok"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
                Return "_Delete_BedehiKosor_SanavatErfaghi_Estesnaii_Pish"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Janbazan_All
                Return "_Print_BedehiKosor_SanavatErfaghi_Janbazan_All"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Janbazan_Ok
                Return "_Print_BedehiKosor_SanavatErfaghi_Janbazan_Ok"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Janbazan_Pish
                Return "_Print_BedehiKosor_SanavatErfaghi_Janbazan_Pish"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Estesnaii_All
                Return "_Print_BedehiKosor_SanavatErfaghi_Estesnaii_All"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Estesnaii_Ok
                Return "_Print_BedehiKosor_SanavatErfaghi_Estesnaii_Ok"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Estesnaii_Pish
                Return "_Print_BedehiKosor_SanavatErfaghi_Estesnaii_Pish"
            ' The HokmVaghfeKhedmati keys differ in shape from the Form_Five_One VaghfeKhedmati
            ' keys. SodorHokm and PrintHokm are joined to the kind with no underscore, while the
            ' Delete keys put an underscore after Delete. All three actions use _OK in upper case.
            Case _AllPermission._SodorHokmVaghfeKhedmati_All
                Return "_SodorHokmVaghfeKhedmati_All"
            Case _AllPermission._SodorHokmVaghfeKhedmati_OK
                Return "_SodorHokmVaghfeKhedmati_OK"
            Case _AllPermission._SodorHokmVaghfeKhedmati_Pish
                Return "_SodorHokmVaghfeKhedmati_Pish"
            Case _AllPermission._Delete_HokmVaghfeKhedmati_All
                Return "_Delete_HokmVaghfeKhedmati_All"
            Case _AllPermission._Delete_HokmVaghfeKhedmati_OK
                Return "_Delete_HokmVaghfeKhedmati_OK"
            Case _AllPermission._Delete_HokmVaghfeKhedmati_Pish
                Return "_Delete_HokmVaghfeKhedmati_Pish"
            Case _AllPermission._PrintHokmVaghfeKhedmati_All
                Return "_PrintHokmVaghfeKhedmati_All"
            Case _AllPermission._PrintHokmVaghfeKhedmati_OK
                Return "_PrintHokmVaghfeKhedmati_OK"
            Case _AllPermission._PrintHokmVaghfeKhedmati_Pish
                Return "_PrintHokmVaghfeKhedmati_Pish"
            ' _PrintHokmVaghfeKhedmati_Hesab and _PrintHesabdariVaghfe are extra print keys
            ' outside the _All, OK, _Pish pattern, and each maps to its own name.
            Case _AllPermission._PrintHokmVaghfeKhedmati_Hesab
                Return "_PrintHokmVaghfeKhedmati_Hesab"
            Case _AllPermission._PrintHesabdariVaghfe
                Return "_PrintHesabdariVaghfe"

            ' The MadeTen set uses the usual Sodor, Delete and Print grid with _All, OK and _Pish.
            ' Sodor spells _OK, and Delete and Print spell _Ok; for example, _Delete_MadeTen_Ok
            ' returns "_Delete_MadeTen_Ok".
            Case _AllPermission._Sodor_MadeTen_All
                Return "_Sodor_MadeTen_All"
            Case _AllPermission._Sodor_MadeTen_OK
                Return "_Sodor_MadeTen_OK"
            Case _AllPermission._Sodor_MadeTen_Pish
                Return "_Sodor_MadeTen_Pish"
            Case _AllPermission._Delete_MadeTen_All
                Return "_Delete_MadeTen_All"
            Case _AllPermission._Delete_MadeTen_Ok
                Return "_Delete_MadeTen_Ok"
            Case _AllPermission._Delete_MadeTen_Pish
                Return "_Delete_MadeTen_Pish"
            Case _AllPermission._Print_MadeTen_All
                Return "_Print_MadeTen_All"
            Case _AllPermission._Print_MadeTen_Ok
                Return "_Print_MadeTen_Ok"
            Case _AllPermission._Print_MadeTen_Pish
                Return "_Print_MadeTen_Pish"

            Case _AllPermission._Sodor_Form580_All
                Return "_Sodor_Form580_All"
            Case _AllPermission._Print_Form580_All
                Return "_Print_Form580_All"
            Case _AllPermission._Sodor_Form580_All_OK
                Return "_Print_Form580_All_OK"
            Case _AllPermission._Print_Form580_All_Pish
                Return "_Print_Form580_All_Pish"

            Case _AllPermission._Sodor_Form580_Bazneshastegi
                Return "_Sodor_Form580_Bazneshastegi"
            Case _AllPermission._Sodor_Form580_Bazneshastegi_OK
                Return "_Sodor_Form580_Bazneshastegi_OK"
            Case _AllPermission._Sodor_Form580_Bazneshastegi_Pish
                Return "_Sodor_Form580_Bazneshastegi_Pish"
            Case _AllPermission._Print_Form580_Bazneshastegi_All
                Return "_Print_Form580_Bazneshastegi_All"
            Case _AllPermission._Print_Form580_Fot_Pish
                Return "_Print_Form580_Bazneshastegi_OK"
            Case _AllPermission._Print_Form580_Bazneshastegi_Pish
                Return "_Print_Form580_Bazneshastegi_Pish"

            Case _AllPermission._Sodor_Form580_Fot
                Return "_Sodor_Form580_Fot"
            Case _AllPermission._Sodor_Form580_Fot_OK
                Return "_Sodor_Form580_Fot_OK"
            Case _AllPermission._Sodor_Form580_Fot_Pish
                Return "_Sodor_Form580_Fot_Pish"
            Case _AllPermission._Print_Form580_Fot_All
                Return "_Print_Form580_Fot_All"
            Case _AllPermission._Print_Form580_Vares_Pish
                Return "_Print_Form580_Fot_OK"

            Case _AllPermission._Sodor_Form580_Vares
                Return "_Sodor_Form580_Vares"
            Case _AllPermission._Sodor_Form580_Vares_OK
                Return "_Sodor_Form580_Vares_OK"
            Case _AllPermission._Sodor_Form580_Vares_Pish
                Return "_Sodor_Form580_Vares_Pish"
            Case _AllPermission._Print_Form580_Vares_All
                Return "_Print_Form580_Vares_All"
            Case _AllPermission._Print_Form580_Vares_OK
                Return "_Print_Form580_Vares_OK"
            ' The HokmKhadamat and HokmHamahang keys are single flags with no state suffix. Sodor
            ' has three Khadamat variants (plain, Sayer, Tatbigh) and one Hamahang, and Print has
            ' one of each.
            Case _AllPermission._SodorHokmKhadamat
                Return "_SodorHokmKhadamat"
            Case _AllPermission._SodorHokmKhadamatSayer
                Return "_SodorHokmKhadamatSayer"
            Case _AllPermission._SodorHokmKhadamatTatbigh
                Return "_SodorHokmKhadamatTatbigh"
            Case _AllPermission._SodorHokmHamahang
                Return "_SodorHokmHamahang"
            Case _AllPermission._PrintHokmKhadamat
                Return "_PrintHokmKhadamat"
            Case _AllPermission._PrintHokmHamahang
                Return "_PrintHokmHamahang"

            Case _AllPermission._SodorHokmHamahangVaghfe
                Return "_SodorHokmHamahangVaghfe"
            Case _AllPermission._Register_Hagh_Tadris
                Return "_Register_Hagh_Tadris"

            ' The _Register_ keys here are single flags with no state suffix. Each returns its
            ' member name with the same mixed casing; for example,
            ' _Register_Score_FogholadeModiriat returns "_Register_Score_FogholadeModiriat".
            Case _AllPermission._Register_HistoryModiriat
                Return "_Register_HistoryModiriat"
            Case _AllPermission._Register_Score_FogholadeModiriat
                Return "_Register_Score_FogholadeModiriat"

            Case _AllPermission._Register_Score_FogholadeSakhtiKar
                Return "_Register_Score_FogholadeSakhtiKar"
            Case _AllPermission._Match_Post_By_Xpost
                Return "_Match_Post_By_Xpost"
            Case _AllPermission._Send_Data_To_Upper
                Return "_Send_Data_To_Upper"
            Case _AllPermission._Sodor_Form580_All_Pish
                Return "_Recieve_Data_From_Lower"


            ' The HazineSafar keys form a three-by-three set of Sodor, Delete and Print with _All,
            ' OK and _Pish states, nine Cases in all. Only the Sodor approved key is spelled _OK;
            ' the Delete and Print ones end in _Ok.
            Case _AllPermission._Sodor_HazineSafar_All
                Return "_Sodor_HazineSafar_All"
            Case _AllPermission._Sodor_HazineSafar_OK
                Return "_Sodor_HazineSafar_OK"
            Case _AllPermission._Sodor_HazineSafar_Pish
                Return "_Sodor_HazineSafar_Pish"

            Case _AllPermission._Delete_HazineSafar_All
                Return "_Delete_HazineSafar_All"
            Case _AllPermission._Delete_HazineSafar_Ok
                Return "_Delete_HazineSafar_Ok"
            Case _AllPermission._Delete_HazineSafar_Pish
                Return "_Delete_HazineSafar_Pish"

            Case _AllPermission._Print_HazineSafar_All
                Return "_Print_HazineSafar_All"
            Case _AllPermission._Print_HazineSafar_Ok
                Return "_Print_HazineSafar_Ok"
            Case _AllPermission._Print_HazineSafar_Pish
                Return "_Print_HazineSafar_Pish"

            ' The PadashPaianKhedmatVaZakhireMorkhasi keys repeat the same nine-Case layout and
            ' casing, with Sodor _OK against Delete and Print _Ok. The long member names are
            ' returned in full, with no part shortened.
            Case _AllPermission._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_All
                Return "_Sodor_PadashPaianKhedmatVaZakhireMorkhasi_All"
            Case _AllPermission._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_OK
                Return "_Sodor_PadashPaianKhedmatVaZakhireMorkhasi_OK"
            Case _AllPermission._Sodor_PadashPaianKhedmatVaZakhireMorkhasi_Pish
                Return "_Sodor_PadashPaianKhedmatVaZakhireMorkhasi_Pish"

            Case _AllPermission._Delete_PadashPaianKhedmatVaZakhireMorkhasi_All
                Return "_Delete_PadashPaianKhedmatVaZakhireMorkhasi_All"
            Case _AllPermission._Delete_PadashPaianKhedmatVaZakhireMorkhasi_Ok
                Return "_Delete_PadashPaianKhedmatVaZakhireMorkhasi_Ok"
            Case _AllPermission._Delete_PadashPaianKhedmatVaZakhireMorkhasi_Pish
                Return "_Delete_PadashPaianKhedmatVaZakhireMorkhasi_Pish"

            Case _AllPermission._Print_PadashPaianKhedmatVaZakhireMorkhasi_All
                Return "_Print_PadashPaianKhedmatVaZakhireMorkhasi_All"
            Case _AllPermission._Print_PadashPaianKhedmatVaZakhireMorkhasi_Ok
                Return "_Print_PadashPaianKhedmatVaZakhireMorkhasi_Ok"
            Case _AllPermission._Print_PadashPaianKhedmatVaZakhireMorkhasi_Pish
                Return "_Print_PadashPaianKhedmatVaZakhireMorkhasi_Pish"

            ' For MoafiatAzKosor, the Cases are written Sodor, Print, then Delete, unlike the
            ' Sodor, Delete, Print order of nearby sets. Cases are matched by value, so this order
            ' affects reading only, not the text returned.
            Case _AllPermission._Sodor_MoafiatAzKosor_All
                Return "_Sodor_MoafiatAzKosor_All"
            Case _AllPermission._Sodor_MoafiatAzKosor_OK
                Return "_Sodor_MoafiatAzKosor_OK"
            Case _AllPermission._Sodor_MoafiatAzKosor_Pish
                Return "_Sodor_MoafiatAzKosor_Pish"


            Case _AllPermission._Print_MoafiatAzKosor_All
                Return "_Print_MoafiatAzKosor_All"
            Case _AllPermission._Print_MoafiatAzKosor_Ok
                Return "_Print_MoafiatAzKosor_Ok"
            Case _AllPermission._Print_MoafiatAzKosor_Pish
                Return "_Print_MoafiatAzKosor_Pish"


            Case _AllPermission._Delete_MoafiatAzKosor_All
                Return "_Delete_MoafiatAzKosor_All"
            Case _AllPermission._Delete_MoafiatAzKosor_Ok
                Return "_Delete_MoafiatAzKosor_Ok"
            Case _AllPermission._Delete_MoafiatAzKosor_Pish
                Return "_Delete_MoafiatAzKosor_Pish"

            ' The two _Report_ keys are single flags with no _All, OK or _Pish state.
            ' _Report_PadashPaianKhedmatVaZakhireMorkhasi is a different key from the Sodor,
            ' Delete and Print keys with the same base name above.
            Case _AllPermission._Report_PadashPaianKhedmatVaZakhireMorkhasi
                Return "_Report_PadashPaianKhedmatVaZakhireMorkhasi"
            Case _AllPermission._Report_MorkhasiBedoneHoghogh_KhishFarmaei
                Return "_Report_MorkhasiBedoneHoghogh_KhishFarmaei"

            ' FormAzKarOftadegi again uses the nine-Case grid, ordered Sodor, Print, Delete, with
            ' _OK only on the Sodor approved key.
            Case _AllPermission._Sodor_FormAzKarOftadegi_All
                Return "_Sodor_FormAzKarOftadegi_All"
            Case _AllPermission._Sodor_FormAzKarOftadegi_OK
                Return "_Sodor_FormAzKarOftadegi_OK"
            Case _AllPermission._Sodor_FormAzKarOftadegi_Pish
                Return "_Sodor_FormAzKarOftadegi_Pish"
            Case _AllPermission._Print_FormAzKarOftadegi_All
                Return "_Print_FormAzKarOftadegi_All"
            Case _AllPermission._Print_FormAzKarOftadegi_Ok
                Return "_Print_FormAzKarOftadegi_Ok"
            Case _AllPermission._Print_FormAzKarOftadegi_Pish
                Return "_Print_FormAzKarOftadegi_Pish"
            Case _AllPermission._Delete_FormAzKarOftadegi_All
                Return "_Delete_FormAzKarOftadegi_All"
            Case _AllPermission._Delete_FormAzKarOftadegi_Ok
                Return "_Delete_FormAzKarOftadegi_Ok"
            Case _AllPermission._Delete_FormAzKarOftadegi_Pish
                Return "_Delete_FormAzKarOftadegi_Pish"


            ' The Esarat keys add a third SanavatErfaghi kind beside Janbazan and Estesnaii, with
            ' the same casing: Sodor _OK, and Delete and Print _Ok. They are the last named Cases
            ' before control reaches Case Else.
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Esarat_All
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Esarat_All"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Esarat_OK
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Esarat_OK"
            Case _AllPermission._Sodor_BedehiKosor_SanavatErfaghi_Esarat_Pish
                Return "_Sodor_BedehiKosor_SanavatErfaghi_Esarat_Pish"

            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Esarat_All
                Return "_Delete_BedehiKosor_SanavatErfaghi_Esarat_All"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Esarat_Ok
                Return "_Delete_BedehiKosor_SanavatErfaghi_Esarat_Ok"
            Case _AllPermission._Delete_BedehiKosor_SanavatErfaghi_Esarat_Pish
                Return "_Delete_BedehiKosor_SanavatErfaghi_Esarat_Pish"

            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Esarat_All
                Return "_Print_BedehiKosor_SanavatErfaghi_Esarat_All"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Esarat_Ok
                Return "_Print_BedehiKosor_SanavatErfaghi_Esarat_Ok"
            Case _AllPermission._Print_BedehiKosor_SanavatErfaghi_Esarat_Pish
                Return "_Print_BedehiKosor_SanavatErfaghi_Esarat_Pish"

            ' Case Else covers every value that no Case above names, such as a member added to the
            ' enum later or an integer cast to _AllPermission outside its named values. It returns
            ' Nothing instead of throwing. In Visual Basic, Nothing compares equal to "" with the
            ' = operator, but calling a String method such as Length or Trim on it throws
            ' NullReferenceException. Callers must test with IsNothing or String.IsNullOrEmpty
            ' before using the result.
            Case Else
                Return Nothing
        End Select
    End Function
#End Region 'GetName_AllPermission Function

End Class
