' Converts payment codes (CodePardakht values) into small integer positions and back. Two
' numbering schemes exist. The Contain_bedehi pair uses positions 1 to 30 with 31 as a catch-all,
' and its reverse function chooses between a newer and an older code for the same position by
' reading a year from the first four characters of a date string, with 1388 as the boundary.
' _GetPosition_For_CodePardakht_All uses a wider scheme, 1 to 39 with 40 as the catch-all, and
' takes no date. In both schemes newer and older codes share position numbers, and the schemes
' diverge above 26, so a position must go back through the function of the scheme that produced
' it.
Imports System.Data.SqlClient
Imports misarel.ClsGlobal.pub

Partial Public Class ClsGlobal
    ''' <summary>
    ''' Returns a code's position in the Contain_bedehi scheme. Newer codes take 1 to 30, and
    ''' related variants share a slot: three names map to 3, two to 7 and four to 8. Older codes
    ''' below the divider reuse 1, 2, 4, 5, 6, 9, 10, 11 and 13 to 19, so HoghoghMabna and
    ''' HaghShoghl both give 1. Any code not listed gives 31.
    ''' </summary>
    Public Shared Function _GetPosition_For_CodePardakht_Contain_bedehi(ByVal _Var_codePardakht As CodePardakht, ByVal _str_Date As String) As Integer

        ' Each Case below assigns this, and Case Else returns directly, so the final Return never
        ' sees an unassigned value.
        Dim _var_Position As Integer

        ' Select Case tests the Cases from top to bottom and takes the first match, so if two
        ' CodePardakht names ever share an underlying value, the newer-era Case above the divider
        ' wins.
        Select Case _Var_codePardakht
            Case CodePardakht.HaghShoghl
                _var_Position = 1
            Case CodePardakht.HaghShaghel
                _var_Position = 2
            ' All three variants collapse into slot 3, so the reverse function can give back only
            ' FogholadeShoghl for this slot.
            Case CodePardakht.FogholadeShoghl, CodePardakht.FogholadeShoghlT, CodePardakht.FogholAdeShoghlAzMabda
                _var_Position = 3
            Case CodePardakht.TafavotTatbigh
                _var_Position = 4
            Case CodePardakht.FogholAdeModiriat
                _var_Position = 5
            Case CodePardakht.FogholAdeIsargari
                _var_Position = 6
            Case CodePardakht.FogholadeSakhtiKar, CodePardakht.SakhtiKarAzMabda
                _var_Position = 7
            ' Four names share slot 8, and the reverse function always gives back FogholAdeVizheh
            ' for it.
            Case CodePardakht.FogholAdeVizhehModiran, CodePardakht.FogholAdeVizhieHeatelmi, CodePardakht.FogholAdeVizheh, CodePardakht.FogholAdeVizhehAzMabda
                _var_Position = 8
            Case CodePardakht.Tadil
                _var_Position = 9
            Case CodePardakht.TafavotBandYe98
                _var_Position = 10
            Case CodePardakht.KhadamatDarManateghJangZadeh
                _var_Position = 11
            Case CodePardakht.HadeaghlDaryafti
                _var_Position = 12
            Case CodePardakht.FogholAdeNeshanhaiDolai
                _var_Position = 13
            Case CodePardakht.FogholadeIsargariMade51
                _var_Position = 14
            Case CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                _var_Position = 15
            Case CodePardakht.TafavotTatbighMaghamat
                _var_Position = 16
            Case CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                _var_Position = 17
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                _var_Position = 18
            Case CodePardakht.FogholadeRotbeBandi
                _var_Position = 19
            Case CodePardakht.Tarmim
                _var_Position = 20
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                _var_Position = 21
            Case CodePardakht.Shoghl_Herfei
                _var_Position = 22
            Case CodePardakht.AfzayeshJezeBBand11
                _var_Position = 23
            Case CodePardakht.TafavotTatbighHedeaghlAfzayesh
                _var_Position = 24
            Case CodePardakht.TafavotTatbighIsargaran
                _var_Position = 25
            Case CodePardakht.TafavotTatbighModiriat
                _var_Position = 26
            Case CodePardakht.FogholadeTakhassosi
                _var_Position = 27
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                _var_Position = 28
            Case CodePardakht.FogholadeKhas
                _var_Position = 29
            Case CodePardakht.FogholadeMashaghelKhadamati
                _var_Position = 30
                '-----------------------------------------------
                '     تاریخ قدیم


            Case CodePardakht.HoghoghMabna, CodePardakht.HoghoghMabnaT
                ' Older-era codes reuse numbers already taken above, and the reverse function
                ' tells them apart only by the year. Slot 1 reads back as HoghoghMabna for a 1387
                ' date and as HaghShoghl for a 1388 date.
                _var_Position = 1
            Case CodePardakht.AfzayeshSanavati
                _var_Position = 2
            Case CodePardakht.FogholAdeJazbHiatOmana, CodePardakht.FogholAdeJazbModiran, CodePardakht.fogholadeJazb, CodePardakht.FogholAdeJazbAzMabda
                ' Slot 4 means TafavotTatbigh for 1388 onward. For earlier dates all four names
                ' here read back only as fogholadeJazb.
                _var_Position = 4
            Case CodePardakht.HaghMasoliat, CodePardakht.HaghMasoliatT, CodePardakht.FogholAdeModiriatHeatElmi
                _var_Position = 5
            Case CodePardakht.TarmimFogholAdeJazb
                _var_Position = 6
            Case CodePardakht.FogholAdeBarjestegi, CodePardakht.FogholAdeBarjestegiT
                _var_Position = 9
            Case CodePardakht.FogholAdeEstesNai
                _var_Position = 10
            Case CodePardakht.TafavotHoghoghBaHiatAlemi
                _var_Position = 11
            Case CodePardakht.MahrimiatRosta
                _var_Position = 13
            Case CodePardakht.JazbManateghMahrom
                _var_Position = 14
            Case CodePardakht.haghFani
                _var_Position = 15
            Case CodePardakht.TafavotTabiigh
                _var_Position = 16
            Case CodePardakht.HaghSarparasti
                _var_Position = 17
            Case CodePardakht.FogholAdeNobatKari
                _var_Position = 18
            Case CodePardakht.AfzayeshSanavatiBasij
                _var_Position = 19

            Case Else
                ' Unlisted codes land in 31, one past the last real slot. This includes older
                ' codes such as HoghoghSabet, which _GetPosition_For_CodePardakht_All does number.
                ' The reverse function has no Case for 31 and gives Nothing for it.
                Return 31
        End Select

        Return _var_Position

    End Function

    ''' <summary>
    ''' Reverses _GetPosition_For_CodePardakht_Contain_bedehi by turning a slot from 1 to 30 plus a
    ''' date string into one representative code. The year comes from CDbl of the first four
    ''' characters and is compared with 1388. For example, "1390/07/01" yields 1390, so slot 9
    ''' returns Tadil, while "1385/07/01" returns FogholAdeBarjestegi. A date that is Nothing or
    ''' shorter than four characters makes Substring throw, and non-numeric leading characters make
    ''' CDbl throw. Slots 3, 7, 8 and 12 never read the date.
    ''' </summary>
    Public Shared Function _GetCodePardakht_For_Position_Contain_bedehi(ByVal _Var_Number As Integer, ByVal _str_Date As String) As CodePardakht


        Select Case _Var_Number
            Case 1

                ' A year of 1388 or more selects the newer-era code and anything lower selects the
                ' older one. Every dated slot below repeats this same test.
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return ClsGlobal.CodePardakht.HaghShoghl
                Else
                    Return ClsGlobal.CodePardakht.HoghoghMabna
                End If

            Case 2
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then


                    Return CodePardakht.HaghShaghel
                Else

                    Return CodePardakht.AfzayeshSanavati
                End If

            ' Slot 3 has no older-era code, so FogholadeShoghl is returned even for years before
            ' 1388.
            Case 3
                Return CodePardakht.FogholadeShoghl
            Case 4
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then

                    Return CodePardakht.TafavotTatbigh

                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then

                    ' The ElseIf is the exact complement of the If. If neither branch returns,
                    ' control leaves the Select and reaches the final Return Nothing.
                    Return CodePardakht.fogholadeJazb

                End If
            Case 5
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then

                    Return CodePardakht.FogholAdeModiriat

                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then

                    Return CodePardakht.HaghMasoliat

                End If
            Case 6
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then

                    Return CodePardakht.FogholAdeIsargari

                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then

                    Return CodePardakht.TarmimFogholAdeJazb

                End If
            Case 7
                ' Like slot 3, slots 7, 8 and 12 return a fixed code without reading the date.
                ' Only FogholadeSakhtiKar comes back from the two codes in slot 7.
                Return CodePardakht.FogholadeSakhtiKar
            Case 8
                Return CodePardakht.FogholAdeVizheh
            Case 9
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.Tadil
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.FogholAdeBarjestegi
                End If
            Case 10
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.TafavotBandYe98
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.FogholAdeEstesNai
                End If

            Case 11
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.KhadamatDarManateghJangZadeh
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.TafavotHoghoghBaHiatAlemi
                End If

            Case 12
                ' Slot 12 has one code in both eras, so it needs no year check.
                Return CodePardakht.HadeaghlDaryafti
            Case 13
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.FogholAdeNeshanhaiDolai
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.MahrimiatRosta
                End If
            Case 14
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.FogholadeIsargariMade51
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.JazbManateghMahrom
                End If

            Case 15
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.haghFani
                End If


            Case 16
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.TafavotTatbighMaghamat
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.TafavotTabiigh
                End If

            Case 17
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.HaghSarparasti
                End If


            Case 18
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.FogholAdeNobatKari
                End If


            Case 19
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.FogholadeRotbeBandi
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return CodePardakht.AfzayeshSanavatiBasij
                End If

            Case 20
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.Tarmim
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    ' Slots 20 to 30 have no older-era code, so a pre-1388 date yields Nothing.
                    ' For this return type, Nothing becomes the CodePardakht value equal to zero
                    ' rather than raising an error.
                    Return Nothing
                End If
            Case 21
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

            Case 22
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.Shoghl_Herfei
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

            Case 23
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.AfzayeshJezeBBand11
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

            Case 24
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.TafavotTatbighHedeaghlAfzayesh
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

            Case 25
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.TafavotTatbighIsargaran
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

            Case 26
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.TafavotTatbighModiriat
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

            Case 27
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.FogholadeTakhassosi
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If


            Case 28
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If
            Case 29
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.FogholadeKhas
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If
            Case 30
                If CDbl(_str_Date.Substring(0, 4)) >= 1388 Then
                    Return CodePardakht.FogholadeMashaghelKhadamati
                ElseIf CDbl(_str_Date.Substring(0, 4)) < 1388 Then
                    Return Nothing
                End If

        End Select

        ' Reached for any number outside 1 to 30, including 0, negatives and the catch-all 31 from
        ' the forward function. It returns the zero value of CodePardakht.
        Return Nothing
    End Function

    ''' <summary>
    ''' Assigns positions in a wider scheme without a date. Newer codes run from 1 to 39. Older
    ''' codes reuse 1 to 36, leaving 3, 7, 8, 12, 26, 28 and 29 unused. Any other code gives 40. For
    ''' codes that the Contain_bedehi function also numbers, values up to 26 match, but above that
    ''' they differ. FogholadeTakhassosi is 37 here and 27 there, while 27 here is Badi_Ab_O_Hava.
    ''' Feeding 27 from this function into _GetCodePardakht_For_Position_Contain_bedehi would
    ''' therefore return FogholadeTakhassosi.
    ''' </summary>
    Public Shared Function _GetPosition_For_CodePardakht_All(ByVal _Var_codePardakht As CodePardakht) As Integer


        ' Each Case returns immediately, and the first matching Case wins if two names share a
        ' value.
        Select Case _Var_codePardakht
            Case CodePardakht.HaghShoghl
                Return 1
            Case CodePardakht.HaghShaghel
                Return 2

            ' The same three variants share slot 3 as in the Contain_bedehi scheme.
            Case CodePardakht.FogholadeShoghl, CodePardakht.FogholadeShoghlT, CodePardakht.FogholAdeShoghlAzMabda
                Return 3


            Case CodePardakht.TafavotTatbigh
                Return 4


            Case CodePardakht.FogholAdeModiriat
                Return 5


            Case CodePardakht.FogholAdeIsargari
                Return 6


            Case CodePardakht.FogholadeSakhtiKar, CodePardakht.SakhtiKarAzMabda
                Return 7


            ' The four Vizheh variants share slot 8 here as well. Only the order of the names
            ' differs, which has no effect unless values coincide.
            Case CodePardakht.FogholAdeVizhieHeatelmi, CodePardakht.FogholAdeVizheh, CodePardakht.FogholAdeVizhehModiran, CodePardakht.FogholAdeVizhehAzMabda
                Return 8


            Case CodePardakht.Tadil
                Return 9


            Case CodePardakht.TafavotBandYe98
                Return 10


            Case CodePardakht.KhadamatDarManateghJangZadeh
                Return 11


            Case CodePardakht.HadeaghlDaryafti
                Return 12


            Case CodePardakht.FogholAdeNeshanhaiDolai
                Return 13


            Case CodePardakht.FogholadeIsargariMade51
                Return 14


            Case CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                Return 15


            Case CodePardakht.TafavotTatbighMaghamat
                Return 16

            Case CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Return 17


            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402

                Return 18

            Case CodePardakht.FogholadeRotbeBandi
                Return 19

            Case CodePardakht.Tarmim
                Return 20
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                Return 21
            Case CodePardakht.Shoghl_Herfei
                Return 22
            Case CodePardakht.AfzayeshJezeBBand11
                Return 23
            Case CodePardakht.TafavotTatbighHedeaghlAfzayesh
                Return 24
            Case CodePardakht.TafavotTatbighIsargaran
                Return 25
            Case CodePardakht.TafavotTatbighModiriat
                Return 26
            ' From 27 on the numbering departs from the Contain_bedehi scheme. Nine codes found
            ' only here take 27 to 35. The four codes that scheme places at 27 to 30 move to 36 to
            ' 39 here.
            Case CodePardakht.Badi_Ab_O_Hava
                Return 27

            Case CodePardakht.AeleMandi
                Return 28
            Case CodePardakht.olad
                Return 29
            Case CodePardakht.FogholadeHemayatGhazai
                Return 30
            Case CodePardakht.fogholadeManateghKamtarToseaYafeth
                Return 31
            Case CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                Return 32

            Case CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                Return 33
            Case CodePardakht.TafavotTatbighKalanShahr
                Return 34
            Case CodePardakht.TafavotTatbighSal90
                Return 35
            ' Tatbigh_J_1_B_Alef_T_12_1403 is 36 here but 28 in the Contain_bedehi scheme.
            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                Return 36
            Case CodePardakht.FogholadeTakhassosi
                Return 37
            Case CodePardakht.FogholadeKhas
                Return 38
            Case CodePardakht.FogholadeMashaghelKhadamati
                Return 39

                '-----------------------------------------------
                '     تاریخ قدیم


            Case CodePardakht.HoghoghMabna, CodePardakht.HoghoghMabnaT
                ' Older-era codes again share numbers with newer ones, for example 1 for both
                ' HoghoghMabna and HaghShoghl. Since this function has no date, a caller must
                ' already know the era to interpret a result.
                Return 1

            Case CodePardakht.AfzayeshSanavati
                Return 2


            ' All four Jazb variants share 4 with the newer TafavotTatbigh.
            Case CodePardakht.FogholAdeJazbHiatOmana, CodePardakht.FogholAdeJazbModiran, CodePardakht.fogholadeJazb, CodePardakht.FogholAdeJazbAzMabda
                Return 4


            Case CodePardakht.HaghMasoliat, CodePardakht.HaghMasoliatT, CodePardakht.FogholAdeModiriatHeatElmi
                Return 5


            Case CodePardakht.TarmimFogholAdeJazb
                Return 6


            Case CodePardakht.FogholAdeBarjestegiT, CodePardakht.FogholAdeBarjestegi
                Return 9


            Case CodePardakht.FogholAdeEstesNai
                Return 10


            Case CodePardakht.TafavotHoghoghBaHiatAlemi
                Return 11

            Case CodePardakht.MahrimiatRosta
                Return 13

            Case CodePardakht.JazbManateghMahrom
                Return 14

            Case CodePardakht.haghFani
                Return 15

            Case CodePardakht.TafavotTabiigh
                Return 16


            Case CodePardakht.HaghSarparasti
                Return 17


            Case CodePardakht.FogholAdeNobatKari
                Return 18


            Case CodePardakht.AfzayeshSanavatiBasij
                Return 19


            ' This and every older code after it are numbered only in this scheme. The
            ' Contain_bedehi function sends all of them to 31.
            Case CodePardakht.HoghoghSabet
                Return 20


            Case CodePardakht.FogholAdeKharejAzMarkaz
                Return 21


            ' Each regular and Peimani pair from here down shares one position.
            Case CodePardakht.FogholAdeMahalKhedmat, CodePardakht.FogholAdeMahalKhedmatPeimani

                Return 22
            Case CodePardakht.FogholAdeMakhsos

                Return 23

            Case CodePardakht.HaghNavarMarzi, CodePardakht.HaghNavarMarziPeimani

                Return 24

            Case CodePardakht.HaghSeraiedari, CodePardakht.HaghSeraiedariPeimani

                Return 25

            Case CodePardakht.fogholadeBadiAb_O_HavaPeimani

                ' Shares 27 with the newer Badi_Ab_O_Hava, and 26 is left unused by older codes.
                Return 27


            Case CodePardakht.mahromiat_Az_Tashilat

                Return 30

            Case CodePardakht.haghKeshik, CodePardakht.HaghKeshikPeimani
                ' Here 31 is a real position, held by haghKeshik, its Peimani variant and the
                ' newer fogholadeManateghKamtarToseaYafeth. A 31 produced by the Contain_bedehi
                ' catch-all therefore means something different in this scheme.
                Return 31

            Case CodePardakht.KomakHazineMaskan
                Return 32

            Case CodePardakht.fogholAdeTadil
                Return 33

            Case CodePardakht.FogholAdeMahromiatAzTashilatZendegi
                Return 34

            Case CodePardakht.FogholadeTakhassosiNobatDom, CodePardakht.FogholadeTakhassosiNobatDomKhedmatGozaran
                Return 35

            Case CodePardakht.TafavotTatbighHamtaraziHeatElmi
                Return 36

            Case Else
                ' Unlisted codes get 40, one above the highest real position 39, so the catch-all
                ' never coincides with a real slot in this scheme.
                Return 40

        End Select


    End Function

End Class
