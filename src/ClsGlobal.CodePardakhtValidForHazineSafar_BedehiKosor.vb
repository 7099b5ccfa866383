' Sorts one CodePardakht value into one of three _Type_Proccess_CodePardakht outcomes: _Calced,
' _Only_View or _None. It does this through two shared functions on ClsGlobal, one named for
' HazineSafar and one for BedehiKosor. Each function is a pure lookup: it reads only its two
' arguments, touches no shared state and needs no particular call order. The optional
' _var_View_Before_1388 flag splits the codes into two groups. In the unconditional group the
' result never depends on the flag; in the conditional group the result is _None unless the flag
' is True. The two functions hold the same case list, so for any input they return the same value.
Imports System.Data.SqlClient
Imports System.io
Imports CrystalDecisions.Shared

Partial Public Class ClsGlobal


    ''' <summary>
    ''' Returns how a payment code is handled for HazineSafar by matching it against fixed Case
    ''' lists. A caller that omits the second argument gets the False path, so every code in the
    ''' conditional block further down comes back as _None unless True is passed explicitly. Worked
    ''' example: (CodePardakht.HaghShoghl) gives _Calced, (CodePardakht.HoghoghMabna) gives _None,
    ''' and (CodePardakht.HoghoghMabna, True) gives _Calced.
    ''' </summary>
    Public Shared Function _Set_CodePardakhtValidForHazineSafar(ByVal _Var_codePardakht As CodePardakht, Optional ByVal _var_View_Before_1388 As Boolean = False) As _Type_Proccess_CodePardakht
        ' Visual Basic's Select Case runs only the first Case whose list contains the value, and
        ' each Return leaves the function at once, so every code resolves in exactly one branch.
        ' If a member were ever listed in two Case clauses, only the earlier one would have any
        ' effect.
        Select Case _Var_codePardakht
            ' The codes from here down to the blank line are unconditional. Their result is fixed
            ' and _var_View_Before_1388 is never read for them, so passing True or False makes no
            ' difference to what they return.
            Case CodePardakht.HaghShoghl
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.HaghShaghel
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeShoghl
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbigh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeModiriat
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeIsargari
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeSakhtiKar
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeVizheh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tadil
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotBandYe98
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.KhadamatDarManateghJangZadeh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.HadeaghlDaryafti
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeNeshanhaiDolai
                Return _Type_Proccess_CodePardakht._Calced
            ' FogholadeIsargariMade51 sits among _Calced neighbours but returns _Only_View for
            ' either flag value. Its outcome is set by its own Return line, not by the Case
            ' clauses around it.
            Case CodePardakht.FogholadeIsargariMade51
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                Return _Type_Proccess_CodePardakht._Calced
            ' TafavotTatbighMaghamat is another unconditional _Only_View entry in the middle of
            ' the _Calced run. Other TafavotTatbigh members here, such as TafavotTatbighIsargaran
            ' and TafavotTatbighModiriat, return _Calced, so a shared name prefix does not mean a
            ' shared result.
            Case CodePardakht.TafavotTatbighMaghamat
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeRotbeBandi
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tarmim
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Shoghl_Herfei
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.AfzayeshJezeBBand11
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighHedeaghlAfzayesh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighIsargaran
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighModiriat
                Return _Type_Proccess_CodePardakht._Calced
            ' Every code from Badi_Ab_O_Hava through TafavotTatbighSal90 returns _Only_View
            ' whatever the flag. The _Only_View and _Calced codes are interleaved rather than
            ' grouped, so when adding a code, check the Return under its own Case rather than
            ' copying a neighbour's.
            Case CodePardakht.Badi_Ab_O_Hava
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.AeleMandi
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.olad
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.FogholadeHemayatGhazai
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.fogholadeManateghKamtarToseaYafeth
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.TafavotTatbighKalanShahr
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.TafavotTatbighSal90
                Return _Type_Proccess_CodePardakht._Only_View
            ' Tatbigh_J_1_B_Alef_T_12_1403 returns _Calced. The similarly named
            ' tatbigh_J_1_B_Alef_T_12_1399 and tatbigh_J_3_B_Alef_T_12_1400 just above return
            ' _Only_View. The outcome is fixed per enum member, not by any pattern in its name.
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                Return _Type_Proccess_CodePardakht._Calced

            ' These three unconditional _Calced codes close the unconditional group. After them,
            ' every branch up to Case Else tests the flag.
            Case CodePardakht.FogholadeTakhassosi
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeKhas
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeMashaghelKhadamati
                Return _Type_Proccess_CodePardakht._Calced

            ' From here until Case Else, every Case tests _var_View_Before_1388. With True the
            ' code resolves to _Calced or _Only_View. With False, which is also the default when
            ' the argument is omitted, it resolves to _None. A Case that lists several members,
            ' such as HoghoghMabna and HoghoghMabnaT, gives all of them the same answer.
            Case CodePardakht.HoghoghMabna, CodePardakht.HoghoghMabnaT
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' AfzayeshSanavati follows the same pattern as the base codes above it:
            ' (AfzayeshSanavati, True) gives _Calced and (AfzayeshSanavati) gives _None.
            Case CodePardakht.AfzayeshSanavati
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' The four members listed here share one branch, so they cannot be given different
            ' results without splitting this Case. All four return _Calced with the flag True and
            ' _None otherwise.
            Case CodePardakht.FogholAdeJazbHiatOmana, CodePardakht.FogholAdeJazbModiran, CodePardakht.fogholadeJazb, CodePardakht.FogholAdeJazbAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' FogholadeShoghlT and FogholAdeShoghlAzMabda are conditional, while FogholadeShoghl
            ' in the unconditional group is always _Calced. With the default flag,
            ' (FogholadeShoghl) gives _Calced but (FogholadeShoghlT) gives _None.
            Case CodePardakht.FogholadeShoghlT, CodePardakht.FogholAdeShoghlAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' FogholAdeVizheh above is unconditional _Calced. These three members reach _Calced
            ' only when the flag is True.
            Case CodePardakht.FogholAdeVizhieHeatelmi, CodePardakht.FogholAdeVizhehModiran, CodePardakht.FogholAdeVizhehAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.SakhtiKarAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' FogholAdeModiriatHeatElmi is grouped here with conditional codes, unlike
            ' FogholAdeModiriat above. For example, (FogholAdeModiriat) returns _Calced, while
            ' (FogholAdeModiriatHeatElmi) returns _None until called with True.
            Case CodePardakht.HaghMasoliat, CodePardakht.HaghMasoliatT, CodePardakht.FogholAdeModiriatHeatElmi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' TarmimFogholAdeJazb is conditional even though Tarmim in the unconditional group
            ' always returns _Calced.
            Case CodePardakht.TarmimFogholAdeJazb
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' Both FogholAdeBarjestegi variants share this branch and give _Calced only when the
            ' flag is True.
            Case CodePardakht.FogholAdeBarjestegiT, CodePardakht.FogholAdeBarjestegi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.FogholAdeEstesNai
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.TafavotHoghoghBaHiatAlemi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.MahrimiatRosta
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.JazbManateghMahrom
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.haghFani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.TafavotTabiigh
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HaghSarparasti
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' FogholAdeNobatKari is the first conditional code whose True branch gives _Only_View
            ' instead of _Calced. Trace: (FogholAdeNobatKari, True) gives _Only_View and
            ' (FogholAdeNobatKari, False) gives _None, so this function never returns _Calced for
            ' it.
            Case CodePardakht.FogholAdeNobatKari
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' AfzayeshSanavatiBasij and HoghoghSabet go back to the _Calced-when-True pattern.
            ' AfzayeshSanavati above follows the same rule, so both resolve identically for either
            ' flag value.
            Case CodePardakht.AfzayeshSanavatiBasij
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HoghoghSabet
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' From FogholAdeKharejAzMarkaz to the last conditional Case, a True flag yields
            ' _Only_View. None of these codes can produce _Calced from this function.
            Case CodePardakht.FogholAdeKharejAzMarkaz
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' A member and its Peimani counterpart listed in one Case, as here and for
            ' HaghNavarMarzi, HaghSeraiedari and haghKeshik below, always share a result.
            Case CodePardakht.FogholAdeMahalKhedmat, CodePardakht.FogholAdeMahalKhedmatPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.FogholAdeMakhsos
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HaghNavarMarzi, CodePardakht.HaghNavarMarziPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HaghSeraiedari, CodePardakht.HaghSeraiedariPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' fogholadeBadiAb_O_HavaPeimani has its own conditional branch, while Badi_Ab_O_Hava
            ' above is unconditionally _Only_View. With the flag False the two differ: _Only_View
            ' for Badi_Ab_O_Hava and _None here.
            Case CodePardakht.fogholadeBadiAb_O_HavaPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.mahromiat_Az_Tashilat
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.haghKeshik, CodePardakht.HaghKeshikPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.KomakHazineMaskan
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' fogholAdeTadil is not tied to Tadil. (Tadil) is always _Calced, while
            ' (fogholAdeTadil) gives _Only_View with True and _None with False.
            Case CodePardakht.fogholAdeTadil
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.FogholAdeMahromiatAzTashilatZendegi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' Both NobatDom variants of FogholadeTakhassosi are conditional _Only_View, whereas
            ' FogholadeTakhassosi itself is unconditional _Calced. With True,
            ' (FogholadeTakhassosi) gives _Calced and (FogholadeTakhassosiNobatDom) gives
            ' _Only_View.
            Case CodePardakht.FogholadeTakhassosiNobatDom, CodePardakht.FogholadeTakhassosiNobatDomKhedmatGozaran
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.TafavotTatbighHamtaraziHeatElmi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' Any CodePardakht member with no Case above lands here and gets _None. That is the
            ' same value the conditional codes give with the flag False, so a caller cannot tell
            ' from the result alone whether a code is unlisted or only held back by the flag.
            Case Else
                Return _Type_Proccess_CodePardakht._None
        End Select
    End Function

    ''' <summary>
    ''' Has the same signature and default as _Set_CodePardakhtValidForHazineSafar, and its Case
    ''' lists and Returns match that function entry for entry. Both therefore classify every code
    ''' identically. They are separate copies, so changing the rule for a code in one leaves the
    ''' other untouched.
    ''' </summary>
    Public Shared Function _Set_CodePardakhtValidForBedehiKosor(ByVal _Var_codePardakht As CodePardakht, Optional ByVal _var_View_Before_1388 As Boolean = False) As _Type_Proccess_CodePardakht


        ' The first matching Case wins and returns immediately. The order of the Case blocks would
        ' matter only if a member appeared in more than one of them.
        Select Case _Var_codePardakht
            ' This is the unconditional group for this function. For example,
            ' (CodePardakht.Tarmim) gives _Calced and (CodePardakht.olad) gives _Only_View,
            ' whichever flag is passed.
            Case CodePardakht.HaghShoghl
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.HaghShaghel
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeShoghl
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbigh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeModiriat
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeIsargari
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeSakhtiKar
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeVizheh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tadil
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotBandYe98
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.KhadamatDarManateghJangZadeh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.HadeaghlDaryafti
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholAdeNeshanhaiDolai
                Return _Type_Proccess_CodePardakht._Calced
            ' As in the other function, FogholadeIsargariMade51 and TafavotTatbighMaghamat are
            ' unconditional _Only_View entries inside the mostly _Calced run.
            Case CodePardakht.FogholadeIsargariMade51
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighMaghamat
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeRotbeBandi
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tarmim
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.Shoghl_Herfei
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.AfzayeshJezeBBand11
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighHedeaghlAfzayesh
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighIsargaran
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.TafavotTatbighModiriat
                Return _Type_Proccess_CodePardakht._Calced
            ' The nine codes from Badi_Ab_O_Hava through TafavotTatbighSal90 return _Only_View
            ' whatever the flag.
            Case CodePardakht.Badi_Ab_O_Hava
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.AeleMandi
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.olad
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.FogholadeHemayatGhazai
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.fogholadeManateghKamtarToseaYafeth
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.TafavotTatbighKalanShahr
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.TafavotTatbighSal90
                Return _Type_Proccess_CodePardakht._Only_View
            ' Tatbigh_J_1_B_Alef_T_12_1403 and the three codes after the blank line are
            ' unconditional _Calced, like their counterparts in the HazineSafar function.
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                Return _Type_Proccess_CodePardakht._Calced

            Case CodePardakht.FogholadeTakhassosi
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeKhas
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeMashaghelKhadamati
                Return _Type_Proccess_CodePardakht._Calced

            ' The conditional group starts here. With the default False flag, (HoghoghMabna) gives
            ' _None; with True it gives _Calced.
            Case CodePardakht.HoghoghMabna, CodePardakht.HoghoghMabnaT
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.AfzayeshSanavati
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' The four listed members share one branch: _Calced with True, _None otherwise.
            Case CodePardakht.FogholAdeJazbHiatOmana, CodePardakht.FogholAdeJazbModiran, CodePardakht.fogholadeJazb, CodePardakht.FogholAdeJazbAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.FogholadeShoghlT, CodePardakht.FogholAdeShoghlAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.FogholAdeVizhieHeatelmi, CodePardakht.FogholAdeVizhehModiran, CodePardakht.FogholAdeVizhehAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.SakhtiKarAzMabda
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' FogholAdeModiriatHeatElmi is conditional here, while FogholAdeModiriat above is
            ' always _Calced.
            Case CodePardakht.HaghMasoliat, CodePardakht.HaghMasoliatT, CodePardakht.FogholAdeModiriatHeatElmi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' Trace: (Tarmim) gives _Calced, (TarmimFogholAdeJazb) gives _None, and
            ' (TarmimFogholAdeJazb, True) gives _Calced.
            Case CodePardakht.TarmimFogholAdeJazb
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.FogholAdeBarjestegiT, CodePardakht.FogholAdeBarjestegi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.FogholAdeEstesNai
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.TafavotHoghoghBaHiatAlemi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.MahrimiatRosta
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.JazbManateghMahrom
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.haghFani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.TafavotTabiigh
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HaghSarparasti
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' FogholAdeNobatKari can only reach _Only_View or _None here, never _Calced.
            Case CodePardakht.FogholAdeNobatKari
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.AfzayeshSanavatiBasij
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HoghoghSabet
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' From FogholAdeKharejAzMarkaz to the end of the conditional codes, True gives
            ' _Only_View and False gives _None.
            Case CodePardakht.FogholAdeKharejAzMarkaz
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.FogholAdeMahalKhedmat, CodePardakht.FogholAdeMahalKhedmatPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.FogholAdeMakhsos
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HaghNavarMarzi, CodePardakht.HaghNavarMarziPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.HaghSeraiedari, CodePardakht.HaghSeraiedariPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' Unlike Badi_Ab_O_Hava, which is always _Only_View, this Peimani code drops to _None
            ' when the flag is False.
            Case CodePardakht.fogholadeBadiAb_O_HavaPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.mahromiat_Az_Tashilat
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.haghKeshik, CodePardakht.HaghKeshikPeimani
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.KomakHazineMaskan
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' fogholAdeTadil returns _Only_View with True and _None otherwise, while Tadil is
            ' always _Calced.
            Case CodePardakht.fogholAdeTadil
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.FogholAdeMahromiatAzTashilatZendegi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' The NobatDom variants are conditional _Only_View, unlike the unconditional _Calced
            ' FogholadeTakhassosi.
            Case CodePardakht.FogholadeTakhassosiNobatDom, CodePardakht.FogholadeTakhassosiNobatDomKhedmatGozaran
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            Case CodePardakht.TafavotTatbighHamtaraziHeatElmi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' Unlisted members return _None, the same value as flag-suppressed codes, so the two
            ' cases cannot be told apart by the caller.
            Case Else
                Return _Type_Proccess_CodePardakht._None
        End Select

    End Function

End Class
