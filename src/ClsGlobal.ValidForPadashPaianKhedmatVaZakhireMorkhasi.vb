' Prices and classifies pay items for ClsGlobal. One function turns an education level into a
' fixed amount, and one gives a stepped Isargari allowance from a category and a numeric input.
' One keeps only two Savabegh types, and one sorts each CodePardakht into _Calced, _Only_View or
' _None. Every function is Shared and keeps no state, and none of them calls another. The only
' outside call is Calc_TafavotTatbigh passing its argument through _Set_ValueMAdrak first. The
' CodePardakht sort takes an optional flag that moves a large block of codes from _None to _Calced
' or _Only_View, so callers get a different set of processed codes depending on whether they pass
' it.
Imports janus.Windows.UI.Dock
Imports System.IO.MemoryStream
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared

Partial Public Class ClsGlobal

    ''' <summary>
    ''' Gives a fixed Int64 amount for an education level. Each amount is three times a per-level
    ''' base, and the amounts shrink as the level rises from Diplom to FoghLicans.
    ''' </summary>
    Public Shared Function Calc_TafavotTatbigh(ByVal _Var_Madrak_View As _Madrak_View) As Int64
        ' _Set_ValueMAdrak first turns the view value into a _Madrak. A _Madrak that matches no
        ' Case falls out of the Select without a Return, so the function yields the Int64 default
        ' of 0.
        Select Case _Set_ValueMAdrak(_Var_Madrak_View)
            ' All levels up to Sicl share one amount: 3 * 599000 = 1,797,000.
            Case _Madrak.Bisavad, _Madrak._1, _Madrak._2, _Madrak._3, _Madrak._4, _Madrak._5, _Madrak._6, _Madrak.paiane_Ebtedai, _Madrak.Sicl
                Return 3 * 599000
            Case _Madrak.Diplom
                ' Diplom gives the same 1,797,000 as the lower group but has its own Case.
                ' Changing one amount does not change the other.
                Return 3 * 599000
            Case _Madrak.FoghDiplom
                ' FoghDiplom: 3 * 461000 = 1,383,000.
                Return 3 * 461000
            Case _Madrak.Licans
                ' Licans: 3 * 364500 = 1,093,500.
                Return 3 * 364500
            Case _Madrak.FoghLicans
                ' FoghLicans: 3 * 224500 = 673,500, the smallest non-zero result here.
                Return 3 * 224500
        End Select

    End Function

    ''' <summary>
    ''' Gives an Integer allowance for an Isargari category. The three graded categories turn
    ''' _Var_Input into a step from a fixed ladder: 0, 400, 500, 600, and so on in steps of 100 up
    ''' to 1300, then 1500 and 1550. Every non-zero amount is written as 2 times a base value.
    ''' </summary>
    Public Shared Function Calc_Emtiaz_FogholadeIsargari(ByVal _type As _Isargari, ByVal _Var_Input As Integer) As Integer


        ' A _type not listed here also falls out without a Return, so the result is the Integer
        ' default of 0.
        Select Case _type
            Case _Isargari.Janbaz

                ' Janbaz steps every five input values after a zero band of 0 to 4. Each Case
                ' lists its values one by one instead of using a range, so an added or missing
                ' number changes which band an input falls into.
                Select Case _Var_Input
                    ' Inputs 0 to 4 earn nothing.
                    Case 0, 1, 2, 3, 4
                        Return 0
                    ' Only the single value 5 gives 400. It is the one band with one member.
                    Case 5
                        ' جانباز 25% 
                        Return 2 * 200
                    ' For example, input 8 lands here and returns 2 * 250 = 500. Input 23 lands
                    ' two bands later and returns 2 * 400 = 800.
                    Case 6, 7, 8, 9, 10
                        ' جانباز 30 الی 34
                        Return 2 * 250
                    Case 11, 12, 13, 14, 15
                        ' جانباز 35 الی 39
                        Return 2 * 300
                    Case 16, 17, 18, 19, 20
                        ' جانباز 40 الی 44
                        Return 2 * 350
                    Case 21, 22, 23, 24, 25
                        ' جانباز 45 الی 49
                        Return 2 * 400
                    Case 26, 27, 28, 29, 30
                        ' جانباز 50 الی 54
                        Return 2 * 450
                    Case 31, 32, 33, 34, 35
                        ' جانباز 55 الی 59
                        Return 2 * 500
                    Case 36, 37, 38, 39, 40
                        ' جانباز 60 الی 64
                        Return 2 * 550
                    Case 41, 42, 43, 44, 45
                        ' جانباز 65 الی 69
                        Return 2 * 600
                    Case 46, 47, 48, 49, 50
                        ' جانباز 70 الی 74
                        Return 2 * 650
                    ' This band is ten values wide (51 to 60) and returns 1500. It is twice as
                    ' wide as the bands before it.
                    Case 51, 52, 53, 54, 55, 56, 57, 58, 59, 60
                        ' جانباز 75 الی 100
                        Return 2 * 750
                    ' Any Janbaz input not listed above returns 1550. That covers values above 60
                    ' and also every negative value.
                    Case Else
                        Return 2 * 775
                End Select

            ' Esart uses the same amount ladder as Janbaz but with wider bands. The zero band is 0
            ' to 2, the first paid band has four values, and later bands have six. For example,
            ' input 23 falls in 19 to 24 and returns 700, while Janbaz would give 800 for the same
            ' input.
            Case _Isargari.Esart
                Select Case _Var_Input
                    ' Inputs 0 to 2 earn nothing for Esart.
                    Case 0, 1, 2
                        Return 0
                    ' The first paid Esart band covers four values (3 to 6) and returns 400.
                    Case 3, 4, 5, 6
                        ' آزاده ايثارگر 25% 
                        Return 2 * 200
                    Case 7, 8, 9, 10, 11, 12
                        ' آزاده ايثارگر 30 الی 34
                        Return 2 * 250
                    Case 13, 14, 15, 16, 17, 18
                        ' آزاده ايثارگر 35 الی 39
                        Return 2 * 300
                    Case 19, 20, 21, 22, 23, 24
                        ' آزاده ايثارگر 40 الی 44
                        Return 2 * 350
                    Case 25, 26, 27, 28, 29, 30
                        ' آزاده ايثارگر 45 الی 49
                        Return 2 * 400
                    Case 31, 32, 33, 34, 35, 36
                        ' آزاده ايثارگر 50 الی 54
                        Return 2 * 450
                    Case 37, 38, 39, 40, 41, 42
                        ' آزاده ايثارگر 55 الی 59
                        Return 2 * 500
                    Case 43, 44, 45, 46, 47, 48
                        ' آزاده ايثارگر 60 الی 64
                        Return 2 * 550
                    Case 49, 50, 51, 52, 53, 54
                        ' آزاده ايثارگر 65 الی 69
                        Return 2 * 600
                    Case 55, 56, 57, 58, 59, 60
                        ' آزاده ايثارگر 70 الی 74
                        Return 2 * 650
                    ' The last listed Esart band, 61 to 70, is ten values wide and returns 1500.
                    Case 61, 62, 63, 64, 65, 66, 67, 68, 69, 70
                        ' آزاده ايثارگر 75 الی 100
                        Return 2 * 750
                    ' Esart inputs above 70, and negative inputs, return 1550.
                    Case Else
                        Return 2 * 775
                End Select


            ' Razmande has exactly the same bands and amounts as Esart. A change to one table has
            ' to be repeated in the other to keep the two categories equal.
            Case _Isargari.Razmande
                Select Case _Var_Input
                    ' Inputs 0 to 2 earn nothing for Razmande.
                    Case 0, 1, 2
                        Return 0
                    Case 3, 4, 5, 6
                        ' رزمنده ايثارگر 25% 
                        Return 2 * 200
                    Case 7, 8, 9, 10, 11, 12
                        ' رزمنده ايثارگر 30 الی 34
                        Return 2 * 250
                    Case 13, 14, 15, 16, 17, 18
                        ' رزمنده ايثارگر 35 الی 39
                        Return 2 * 300
                    Case 19, 20, 21, 22, 23, 24
                        ' رزمنده ايثارگر 40 الی 44
                        Return 2 * 350
                    Case 25, 26, 27, 28, 29, 30
                        ' رزمنده ايثارگر 45 الی 49
                        Return 2 * 400
                    Case 31, 32, 33, 34, 35, 36
                        ' رزمنده ايثارگر 50 الی 54
                        Return 2 * 450
                    Case 37, 38, 39, 40, 41, 42
                        ' رزمنده ايثارگر 55 الی 59
                        Return 2 * 500
                    Case 43, 44, 45, 46, 47, 48
                        ' رزمنده ايثارگر 60 الی 64
                        Return 2 * 550
                    Case 49, 50, 51, 52, 53, 54
                        ' رزمنده ايثارگر 65 الی 69
                        Return 2 * 600
                    Case 55, 56, 57, 58, 59, 60
                        ' رزمنده ايثارگر 70 الی 74
                        Return 2 * 650
                    Case 61, 62, 63, 64, 65, 66, 67, 68, 69, 70
                        ' رزمنده ايثارگر 75 الی 100
                        Return 2 * 750
                    ' Razmande inputs above 70, and negative inputs, return 1550.
                    Case Else
                        Return 2 * 775
                End Select

            ' FarzandShahid ignores _Var_Input and always returns 1300, the same as the 70 to 74
            ' band of the graded tables.
            Case _Isargari.FarzandShahid
                Return 2 * 650
            ' FarzandJanbazUp50 also ignores the input and returns 1300.
            Case _Isargari.FarzandJanbazUp50
                Return 2 * 650
            ' Sayer returns an explicit 0, which matches the result for an unlisted _type.
            Case _Isargari.Sayer
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Passes through a Savabegh type only when it is _rasmi or _Peimani. Every other type becomes
    ''' 0.
    ''' </summary>
    Public Shared Function _Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi(ByVal _Var_Type_Savabegh_One As _Type_Savabegh_One) As Integer

        Select Case _Var_Type_Savabegh_One
            Case _Type_Savabegh_One._rasmi, _Type_Savabegh_One._Peimani
                ' Returns the enum's own numeric value, not a fixed flag, so callers can tell
                ' _rasmi from _Peimani by the result.
                Return _Var_Type_Savabegh_One
            Case Else
                ' Every other Savabegh type gives 0.
                Return 0
        End Select

    End Function
    ''' <summary>
    ''' Sorts a pay code into one of three modes: _Calced, _Only_View or _None. Some codes get the
    ''' same mode whatever the flag is. A second group depends on _var_View_Before_1388: when it is
    ''' False, which is the default when omitted, those codes give _None.
    ''' </summary>
    Public Shared Function _Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(ByVal _Var_codePardakht As CodePardakht, Optional ByVal _var_View_Before_1388 As Boolean = False) As _Type_Proccess_CodePardakht
        ' VB runs only the first Case that matches. If two enum names share a value, the earlier
        ' Case decides the result.
        Select Case _Var_codePardakht
            ' HaghShoghl, HaghShaghel and FogholadeShoghl each have their own Case, but all three
            ' give _Calced.
            Case CodePardakht.HaghShoghl
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.HaghShaghel
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeShoghl
                Return _Type_Proccess_CodePardakht._Calced
            ' These ten codes all give _Calced whatever the flag is.
            Case CodePardakht.TafavotTatbigh, _
                 CodePardakht.FogholAdeModiriat, _
                 CodePardakht.FogholAdeIsargari, _
                 CodePardakht.FogholadeSakhtiKar, _
                 CodePardakht.FogholAdeVizheh, _
                 CodePardakht.Tadil, _
                 CodePardakht.TafavotBandYe98, _
                 CodePardakht.KhadamatDarManateghJangZadeh, _
                 CodePardakht.HadeaghlDaryafti, _
                 CodePardakht.FogholAdeNeshanhaiDolai
                Return _Type_Proccess_CodePardakht._Calced
            ' FogholadeIsargariMade51 gives _Only_View whatever the flag is, unlike
            ' FogholAdeIsargari above, which gives _Calced.
            Case CodePardakht.FogholadeIsargariMade51
                Return _Type_Proccess_CodePardakht._Only_View
            Case CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                Return _Type_Proccess_CodePardakht._Calced
            ' TafavotTatbighMaghamat gives _Only_View even though the other Tatbigh codes near it
            ' give _Calced.
            Case CodePardakht.TafavotTatbighMaghamat
                Return _Type_Proccess_CodePardakht._Only_View
                '-------------------------------------------------------------------   1400/11/06
            Case CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                ' From here down to TafavotTatbighModiriat, each code gives _Calced whatever the
                ' flag is.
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


                '------------------------------------------------------------------    
            Case CodePardakht.Badi_Ab_O_Hava, _
                 CodePardakht.AeleMandi, _
                 CodePardakht.olad, _
                 CodePardakht.FogholadeHemayatGhazai, _
                 CodePardakht.fogholadeManateghKamtarToseaYafeth

                Return _Type_Proccess_CodePardakht._Only_View


                '------------------------------------------------------------------------------------------1391
            Case CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                Return _Type_Proccess_CodePardakht._Only_View

                '------------------------------------------------------------------------------------------139502
            Case CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                Return _Type_Proccess_CodePardakht._Only_View

                '-------------------------------------------------------------------------------------------140206 
            Case CodePardakht.TafavotTatbighKalanShahr
                Return _Type_Proccess_CodePardakht._Only_View

                '-------------------------------------------------------------------------------------------1402/10/29
            Case CodePardakht.TafavotTatbighSal90
                Return _Type_Proccess_CodePardakht._Only_View

            Case CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                ' Tatbigh_J_1_B_Alef_T_12_1403 gives _Calced whatever the flag is.
                Return _Type_Proccess_CodePardakht._Calced

                '------------------------------------------
            Case CodePardakht.FogholadeTakhassosi
                Return _Type_Proccess_CodePardakht._Calced
            Case CodePardakht.FogholadeKhas
                Return _Type_Proccess_CodePardakht._Calced
                '--------------------
            Case CodePardakht.FogholadeMashaghelKhadamati
                Return _Type_Proccess_CodePardakht._Calced
                '-------------------------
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
            ' The four Jazb codes share one branch, so they always get the same mode as each
            ' other.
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

            ' The three Vizheh codes in this branch give _Calced only with the flag, while
            ' FogholAdeVizheh above gives _Calced without it.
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

            ' HaghMasoliat, HaghMasoliatT and FogholAdeModiriatHeatElmi give _Calced with the flag
            ' and _None without it.
            Case CodePardakht.HaghMasoliat, CodePardakht.HaghMasoliatT, CodePardakht.FogholAdeModiriatHeatElmi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            Case CodePardakht.TarmimFogholAdeJazb
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If


            ' FogholAdeBarjestegi and FogholAdeBarjestegiT give _Calced with the flag and _None
            ' without it.
            Case CodePardakht.FogholAdeBarjestegi, CodePardakht.FogholAdeBarjestegiT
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

            ' TafavotTabiigh is a different enum member from TafavotTatbigh. Only TafavotTabiigh
            ' depends on the flag.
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

            ' FogholAdeNobatKari sits among the _Calced codes but gives only _Only_View when the
            ' flag is set.
            Case CodePardakht.FogholAdeNobatKari
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' AfzayeshSanavatiBasij follows the same rule as AfzayeshSanavati: _Calced with the
            ' flag, _None without it.
            Case CodePardakht.AfzayeshSanavatiBasij
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' HoghoghSabet gives _Calced with the flag and _None without it. It is the last code
            ' that becomes _Calced when the flag is set.
            Case CodePardakht.HoghoghSabet
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Calced
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If


                '-----------------------------------------------    
            Case CodePardakht.FogholAdeKharejAzMarkaz
                ' From here to the end, every flag-dependent code gives _Only_View when the flag
                ' is set, never _Calced.
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' The Peimani variants share a branch with their base codes, so both always get the
            ' same mode.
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

            ' HaghNavarMarzi and its Peimani variant give _Only_View with the flag and _None
            ' without it.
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

            ' haghKeshik and HaghKeshikPeimani give _Only_View with the flag and _None without it.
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
            ' Both FogholadeTakhassosiNobatDom codes share this branch. FogholadeTakhassosi itself
            ' gives _Calced without needing the flag.
            Case CodePardakht.FogholadeTakhassosiNobatDom, CodePardakht.FogholadeTakhassosiNobatDomKhedmatGozaran
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If

            ' TafavotTatbighHamtaraziHeatElmi gives _Only_View with the flag and _None without it.
            Case CodePardakht.TafavotTatbighHamtaraziHeatElmi
                If _var_View_Before_1388 = True Then
                    Return _Type_Proccess_CodePardakht._Only_View
                Else
                    Return _Type_Proccess_CodePardakht._None
                End If
            ' Any code not listed gives _None whatever the flag is, so a new CodePardakht member
            ' is ignored until it is added to a Case.
            Case Else
                Return _Type_Proccess_CodePardakht._None
        End Select
    End Function

End Class
