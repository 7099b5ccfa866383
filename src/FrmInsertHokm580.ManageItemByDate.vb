' Sets which fields of the insert form can be edited and cleans up fields that do not apply, based
' on the start date and end date typed by the user. `_ManageItemByDate` receives the control that
' changed and takes one of three paths. If it is a valid start date, the form-580 fields (no
' suffix) and their `_Hokm` counterparts follow their group boxes, and then year-by-year blocks
' lock, unlock or zero particular items. If it is the end date and the start date is valid, the
' end date is range-checked and the OK button is gated on the result. Any other call locks the end
' date and most form-580 fields and disables OK.
Imports misarel.ClsGlobal
Partial Public Class FrmInsertHokm580
    Inherits Form

    ''' <summary>
    ''' Called with the control whose value has just changed. Dates are read as fixed-position text:
    ''' the year is characters 0-3, the month 5-6 and the day 8-9. For example, "1401/07/15" gives
    ''' year 1401, month 07 and day 15. Every branch below relies on that layout once
    ''' `Validate_Date` has accepted the start date.
    ''' </summary>
    Public Sub _ManageItemByDate(ByVal objControl As Control)
        ' `And` does not short-circuit in Visual Basic, so `Validate_Date(TxtDtStart)` runs on
        ' every call, even when the changed control is not the start-date box.
        If objControl.Name = TxtDtStart.Name And Validate_Date(TxtDtStart) = ValidationResult.Valid Then
            TxtDtEnd.ReadOnly = False
            ' The end-date box is unlocked at once, but here it is only enabled when
            ' `info._Show_None_Calc` exceeds 1000.
            If info._Show_None_Calc > 1000 Then
                TxtDtEnd.Enabled = True
            End If
            CmbRaste.Enabled = True
            ' Picks which editing group gets switched on. `GrpForm580` is enabled only when
            ' `_Show_None_Calc` is above 1000 and the form is not inserting; otherwise `GrpHokm`
            ' is enabled. Neither group is disabled here, so the other group keeps whatever
            ' Enabled state it already had.
            If info._Show_None_Calc > 1000 And _Form_State <> ClsGlobal._state._insert Then
                GrpForm580.Enabled = True
            Else
                GrpHokm.Enabled = True
            End If
            Dim dv As New DataView
            ' From here on, each form-580 control copies `GrpForm580.Enabled`, and each numeric
            ' box is made read-only exactly when its group is disabled. These are only defaults,
            ' because the year-based blocks further down overwrite many of the same controls, so
            ' they must run after this section.
            CmbCourse.Enabled = GrpForm580.Enabled
            CmbRaste.Enabled = GrpForm580.Enabled
            CmbRotbe.Enabled = GrpForm580.Enabled
            CmbRotbeHerfei.Enabled = GrpForm580.Enabled
            NumTabaghe.Enabled = GrpForm580.Enabled
            NumTabaghe.ReadOnly = Not GrpForm580.Enabled
            NumGeradeRotbe.Enabled = GrpForm580.Enabled
            NumGeradeRotbe.ReadOnly = Not GrpForm580.Enabled
            NumGeradeRotbe.Enabled = GrpForm580.Enabled
            NumGeradeRotbe.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholAdeShoghl.Enabled = GrpForm580.Enabled
            NumEmtiazFogholAdeShoghl.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholadeIsargari.Enabled = GrpForm580.Enabled
            NumEmtiazFogholadeIsargari.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazKhGang.Enabled = GrpForm580.Enabled
            NumEmtiazKhGang.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholadeModiriat.Enabled = GrpForm580.Enabled
            NumEmtiazFogholadeModiriat.ReadOnly = Not GrpForm580.Enabled
            NumFogholAdeNeshanhaiDolai.Enabled = GrpForm580.Enabled
            NumFogholAdeNeshanhaiDolai.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholadeSakhtiKar.Enabled = GrpForm580.Enabled
            NumEmtiazFogholadeSakhtiKar.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazShaghel.Enabled = GrpForm580.Enabled
            NumEmtiazShaghel.ReadOnly = Not GrpForm580.Enabled
            NumAeleMandi.Enabled = GrpForm580.Enabled
            NumAeleMandi.ReadOnly = Not GrpForm580.Enabled
            NumBadiAboHava.Enabled = GrpForm580.Enabled
            NumBadiAboHava.ReadOnly = Not GrpForm580.Enabled
            NumHadeaghalDaryafti.Enabled = GrpForm580.Enabled
            NumHadeaghalDaryafti.ReadOnly = Not GrpForm580.Enabled
            NumIsargari51.Enabled = GrpForm580.Enabled
            NumIsargari51.ReadOnly = Not GrpForm580.Enabled
            NumMabeoTefavoteT2BandZM87Isaragran.Enabled = GrpForm580.Enabled
            NumMabeoTefavoteT2BandZM87Isaragran.ReadOnly = Not GrpForm580.Enabled
            NumOlad.Enabled = GrpForm580.Enabled
            NumOlad.ReadOnly = Not GrpForm580.Enabled
            NumTafavotTatbigh.Enabled = GrpForm580.Enabled
            NumTafavotTatbigh.ReadOnly = Not GrpForm580.Enabled
            numTafavotTatbigh_Maghamat.Enabled = GrpForm580.Enabled
            numTafavotTatbigh_Maghamat.ReadOnly = Not GrpForm580.Enabled
            NumTosea.Enabled = GrpForm580.Enabled
            NumTosea.ReadOnly = Not GrpForm580.Enabled
            ' `NumFogholadeVige` is enabled only when the software does not calculate it,
            ' independent of the group. Its read-only state still follows `GrpForm580`.
            NumFogholadeVige.Enabled = Not _Form580_Vige_Calc_By_Software
            NumFogholadeVige.ReadOnly = Not GrpForm580.Enabled
            '----------------------------------------------------
            CmbCourse_Hokm.Enabled = GrpHokm.Enabled
            ' The `_Hokm` controls mirror `GrpHokm` in the same way that the unsuffixed controls
            ' mirror `GrpForm580`.
            CmbRaste_Hokm.Enabled = GrpHokm.Enabled
            CmbRotbe_Hokm.Enabled = GrpHokm.Enabled
            CmbRotbeHerfei_Hokm.Enabled = GrpHokm.Enabled
            NumTabaghe_Hokm.Enabled = GrpHokm.Enabled
            NumTabaghe_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumGeradeRotbe_Hokm.Enabled = GrpHokm.Enabled
            NumGeradeRotbe_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumGeradeRotbe_Hokm.Enabled = GrpHokm.Enabled
            NumGeradeRotbe_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeVige_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazFogholadeVige_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholAdeShoghl_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazFogholAdeShoghl_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeIsargari_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazFogholadeIsargari_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazKhGang_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazKhGang_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeModiriat_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazFogholadeModiriat_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazFogholAdeNeshanhaiDolai_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeSakhtiKar_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazFogholadeSakhtiKar_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazShaghel_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazShaghel_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumAeleMandi_Hokm.Enabled = GrpHokm.Enabled
            NumAeleMandi_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumBadiAboHava_Hokm.Enabled = GrpHokm.Enabled
            NumBadiAboHava_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumHadeaghalDaryafti_Hokm.Enabled = GrpHokm.Enabled
            NumHadeaghalDaryafti_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumIsargari51_Hokm.Enabled = GrpHokm.Enabled
            NumIsargari51_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Enabled = GrpHokm.Enabled
            NumMabeoTefavoteT2BandZM87Isaragran_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumOlad_Hokm.Enabled = GrpHokm.Enabled
            NumOlad_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumTafavotTatbigh_Hokm.Enabled = GrpHokm.Enabled
            NumTafavotTatbigh_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumTafavotTatbigh_Maghamat_Hokm.Enabled = GrpHokm.Enabled
            NumTafavotTatbigh_Maghamat_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumTosea_Hokm.Enabled = GrpHokm.Enabled
            NumTosea_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumFogholadeVige_Hokm.Enabled = GrpHokm.Enabled
            NumFogholadeVige_Hokm.ReadOnly = Not GrpHokm.Enabled
            '------------------------------------------------------------
            NumEmtiazFogholadeHemayatGhazai.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholadeHemayatGhazai.Enabled = GrpForm580.Enabled
            NumFogholadeHemayatGhazai.ReadOnly = Not GrpForm580.Enabled
            NumFogholadeHemayatGhazai.Enabled = GrpForm580.Enabled

            NumEmtiazFogholadeHemayatGhazai_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeHemayatGhazai_Hokm.Enabled = GrpHokm.Enabled
            NumFogholadeHemayatGhazai_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumFogholadeHemayatGhazai_Hokm.Enabled = GrpHokm.Enabled

            NumEmtiazFogholadeTakhassosi.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholadeTakhassosi.Enabled = GrpForm580.Enabled
            NumFogholadeTakhassosi.ReadOnly = Not GrpForm580.Enabled
            NumFogholadeTakhassosi.Enabled = GrpForm580.Enabled

            NumEmtiazFogholadeTakhassosi_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeTakhassosi_Hokm.Enabled = GrpHokm.Enabled
            NumFogholadeTakhassosi_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumFogholadeTakhassosi_Hokm.Enabled = GrpHokm.Enabled

            NumEmtiazFogholadeKhas.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazFogholadeKhas.Enabled = GrpForm580.Enabled
            NumFogholadeKhas.ReadOnly = Not GrpForm580.Enabled
            NumFogholadeKhas.Enabled = GrpForm580.Enabled

            NumEmtiazFogholadeKhas_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazFogholadeKhas_Hokm.Enabled = GrpHokm.Enabled
            NumFogholadeKhas_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumFogholadeKhas_Hokm.Enabled = GrpHokm.Enabled
            '-------------------------------------------------------------------
            NumTafavotTatbighSal90.ReadOnly = Not GrpForm580.Enabled
            NumTafavotTatbighSal90.Enabled = GrpForm580.Enabled
            NumEmtiazTafavotTatbighSal90_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazTafavotTatbighSal90_Hokm.Enabled = GrpHokm.Enabled
            NumTafavotTatbighSal90_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumTafavotTatbighSal90_Hokm.Enabled = GrpHokm.Enabled

            NumTafavotTatbighKalanshahr.ReadOnly = Not GrpForm580.Enabled
            NumTafavotTatbighKalanshahr.Enabled = GrpForm580.Enabled
            NumTafavotTatbighKalanshahr_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumTafavotTatbighKalanshahr_Hokm.Enabled = GrpHokm.Enabled


            NumEmtiazAeleMandi.Enabled = GrpForm580.Enabled
            NumEmtiazAeleMandi.ReadOnly = Not GrpForm580.Enabled
            NumEmtiazOlad.Enabled = GrpForm580.Enabled
            NumEmtiazOlad.ReadOnly = Not GrpForm580.Enabled
            NumBadiAboHava.Enabled = GrpForm580.Enabled
            NumBadiAboHava.ReadOnly = Not GrpForm580.Enabled
            NumTosea.Enabled = GrpForm580.Enabled
            NumTosea.ReadOnly = Not GrpForm580.Enabled

            NumEmtiazAeleMandi_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazAeleMandi_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumEmtiazOlad_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazOlad_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumBadiAboHava_Hokm.Enabled = GrpHokm.Enabled
            NumBadiAboHava_Hokm.ReadOnly = Not GrpHokm.Enabled
            NumTosea_Hokm.Enabled = GrpHokm.Enabled
            NumTosea_Hokm.ReadOnly = Not GrpHokm.Enabled
            ' `NumEmtiazTadil_Hokm` and `NumEmtiazTafavotBandYe98_Hokm` get group defaults here.
            ' The 1397 and 1398 blocks below may override them depending on the start year.
            NumEmtiazTadil_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazTadil_Hokm.ReadOnly = Not GrpHokm.Enabled

            NumEmtiazTafavotBandYe98_Hokm.Enabled = GrpHokm.Enabled
            NumEmtiazTafavotBandYe98_Hokm.ReadOnly = Not GrpHokm.Enabled

            ' The post combos are only usable for the `_Maghamat` order type. For any other type,
            ' both selections are cleared (index -1) and both `Maghamat` difference values are
            ' reset to 0, so stale values are not kept.
            If cmbTypeHokm.SelectedValue = _TypeHokm_Bazneshastehi580._Maghamat Then
                CmbPost_Maghamat.Enabled = GrpForm580.Enabled
                CmbPost_Maghamat_Hokm.Enabled = GrpHokm.Enabled
            Else
                CmbPost_Maghamat.Enabled = False
                CmbPost_Maghamat_Hokm.Enabled = False
                CmbPost_Maghamat.SelectedIndex = -1
                CmbPost_Maghamat_Hokm.SelectedIndex = -1
                numTafavotTatbigh_Maghamat.Value = 0
                NumTafavotTatbigh_Maghamat_Hokm.Value = 0
            End If
            ' The four-character year text is compared with a number, which makes Visual Basic
            ' convert it numerically; "1398" >= 1397 is therefore true. Start dates before 1397
            ' fall to the Else branch, which locks and zeroes every `Tadil` field.
            If TxtDtStart.Text.Substring(0, 4) >= 1397 Then
                If TxtDtStart.Text.Substring(0, 4) = 1397 Then
                    ' For a start year of exactly 1397, `NumShoghl` and `NumShoghl_Hokm` follow
                    ' their groups like the other items.
                    NumShoghl.Enabled = GrpForm580.Enabled
                    NumShoghl.ReadOnly = Not GrpForm580.Enabled
                    NumShoghl_Hokm.Enabled = GrpHokm.Enabled
                    NumShoghl_Hokm.ReadOnly = Not GrpHokm.Enabled
                Else
                    NumShoghl.Enabled = Not GrpForm580.Enabled
                    NumShoghl.ReadOnly = GrpForm580.Enabled
                    NumShoghl_Hokm.Enabled = GrpHokm.Enabled
                    NumShoghl_Hokm.ReadOnly = GrpHokm.Enabled
                End If
                ' When the software calculates the `Tadil`/`BandAlef` amounts, editability depends
                ' on `_Show_None_Calc`. Values above 1000 with the exist flag set and a 1397 start
                ' load the person's orders. The values 971, 972 and 973 each unlock
                ' `NumTadil_Hokm` under a specific `FirstTadil97` setting.
                If _Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                    If info._Show_None_Calc > 1000 And _Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form And TxtDtStart.Text.Substring(0, 4) = 1397 Then
                        ' The source of the order list depends on how the input data was entered.
                        ' By payment code, rows come from the detail view, restricted by header to
                        ' the last order serial. Otherwise, rows come from the order table
                        ' selected by header. Both use `_Serial_TbH580` as the header id.
                        If _InputDataTwo = InputDataTwo._ByCodepardakht Then
                            Dim Info_TbDetailHokm580_ClsHokmView As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable
                            Info_TbDetailHokm580_ClsHokmView._ID_TbH580 = _Serial_TbH580
                            Info_TbDetailHokm580_ClsHokmView._selected_TbHeaderHokm580 = _Selection._By_Header
                            Info_TbDetailHokm580_ClsHokmView._Selection_TbHeaderHokm580 = ClsTbDetailHokm580_MatchBy_ClsHokmView.Selection.LastHokm_Nserial
                            dv.Table = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(Info_TbDetailHokm580_ClsHokmView)
                        Else
                            Dim info_Hokm As New ClsHokm.InfoTable
                            info_Hokm._ID_TbH580 = _Serial_TbH580
                            info_Hokm._selected = _Selection._By_Header
                            dv.Table = New ClsHokmAccess()._Search(info_Hokm, Nothing, _TypeDataBase.None, "")
                        End If


                        ' Keeps only shown rows whose `Dtstart` text begins with "1397", for
                        ' example "1397/05/01". `_CurrentMantaghe` is appended directly to the
                        ' filter expression, so it must be empty or start with its own logical
                        ' operator.
                        dv.RowFilter = "Dtstart like '1397*' and Show=1" & _CurrentMantaghe
                        ' Sorting by `Dtstart` puts the earliest 1397 order at index 0 and the
                        ' latest at `Count - 1`. An empty result skips the comparison entirely.
                        dv.Sort = "Dtstart"
                        If dv.Count <> 0 Then
                            ' The `FirstTadil97` flag chooses whether `_Serial_TbHokm` is compared
                            ' with the first 1397 order or the last one.
                            If _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                                If dv.Item(0)("Id_TbHokm") = _Serial_TbHokm Then
                                End If
                            Else
                                If dv.Item(dv.Count - 1)("Id_TbHokm") = _Serial_TbHokm Then
                                End If
                            End If
                        End If
                    ElseIf info._Show_None_Calc = 971 And _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                        ' With `_Show_None_Calc` equal to 971, `NumTadil_Hokm` is unlocked only if
                        ' the first-1397 option is on. The 972 and 973 cases below require that
                        ' option to be off.
                        NumTadil_Hokm.Enabled = GrpHokm.Enabled
                        NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                    ElseIf info._Show_None_Calc = 972 And Not _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                        NumTadil_Hokm.Enabled = GrpHokm.Enabled
                        NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                    ElseIf info._Show_None_Calc = 973 And Not _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                        NumTadil_Hokm.Enabled = GrpHokm.Enabled
                        NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                    End If
                Else
                    ' When the software does not calculate the `Tadil` amounts and the start year
                    ' is 1397, the form-580 `Tadil` value becomes typeable and its `Emtiaz` box is
                    ' locked.
                    If TxtDtStart.Text.Substring(0, 4) = 1397 Then
                        If Not _Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                            NumTadil.Enabled = True
                            NumTadil.ReadOnly = False
                        End If
                        NumEmtiazTadil.Enabled = False
                        NumEmtiazTadil.ReadOnly = True
                        NumTadil_Hokm.Enabled = GrpHokm.Enabled
                        NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                        ' `NumEmtiazTadil_Hokm` is made editable here regardless of whether
                        ' `GrpHokm` is enabled.
                        NumEmtiazTadil_Hokm.Enabled = True
                        NumEmtiazTadil_Hokm.ReadOnly = False

                    ElseIf TxtDtStart.Text.Substring(0, 4) > 1397 Then
                        ' For start years after 1397, the `Emtiaz Tadil` boxes follow their groups
                        ' instead.
                        NumEmtiazTadil.Enabled = GrpForm580.Enabled
                        NumEmtiazTadil.ReadOnly = Not GrpForm580.Enabled
                        NumEmtiazTadil_Hokm.Enabled = GrpHokm.Enabled
                        NumEmtiazTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                    End If
                End If
            Else
                ' Start years before 1397 lock all four `Tadil` boxes and reset their values to 0,
                ' so nothing from a later-year entry survives.
                NumEmtiazTadil.Enabled = False
                NumEmtiazTadil.ReadOnly = True

                NumEmtiazTadil_Hokm.Enabled = False
                NumEmtiazTadil_Hokm.ReadOnly = True
                NumTadil_Hokm.Enabled = False
                NumTadil_Hokm.ReadOnly = True
                NumTadil.Value = 0
                NumEmtiazTadil.Value = 0
                NumTadil_Hokm.Value = 0
                NumEmtiazTadil_Hokm.Value = 0
            End If
            ' The `BandYe98` items only exist from 1398 on. The `_Hokm` box follows its group,
            ' while the form-580 box is editable only when the item is shown and not calculated by
            ' the software.
            If TxtDtStart.Text.Substring(0, 4) >= 1398 Then
                NumEmtiazTafavotBandYe98_Hokm.Enabled = GrpHokm.Enabled
                NumEmtiazTafavotBandYe98_Hokm.ReadOnly = Not GrpHokm.Enabled
                NumEmtiazTafavotBandYe98.Enabled = _Form580_TafavotBandYe98_Show And Not _Form580_TafavotBandYe98_Calc_By_Software
                NumEmtiazTafavotBandYe98.ReadOnly = Not NumEmtiazTafavotBandYe98.Enabled
                ' If the item is hidden, its form-580 value is forced to 0. Otherwise the start
                ' month decides whether the rank-grade boxes can be edited.
                If Not _Form580_TafavotBandYe98_Show Then
                    NumEmtiazTafavotBandYe98.Value = 0
                Else
                    ' Any start in month 7 or later of a year from 1398 makes both rank-grade
                    ' boxes typeable, enabled whenever their rank combo is. For example,
                    ' "1398/07/01" and "1402/09/10" both qualify.
                    If TxtDtStart.Text.Substring(5, 2) >= 7 Then
                        NumGeradeRotbe_Hokm.Enabled = CmbRotbe_Hokm.Enabled
                        NumGeradeRotbe_Hokm.ReadOnly = False
                        NumGeradeRotbe.Enabled = CmbRotbe.Enabled
                        NumGeradeRotbe.ReadOnly = False
                    ElseIf TxtDtStart.Text.Substring(0, 4) = 1398 Then
                        ' A start in months 1-6 of 1398 locks the rank-grade boxes and zeroes
                        ' them. For a later year in months 1-6, for example "1399/03/10", neither
                        ' branch runs, so the group defaults set earlier remain.
                        NumGeradeRotbe_Hokm.Enabled = CmbRotbe_Hokm.Enabled
                        NumGeradeRotbe_Hokm.ReadOnly = True
                        NumGeradeRotbe.Enabled = CmbRotbe.Enabled
                        NumGeradeRotbe.ReadOnly = True
                        NumGeradeRotbe.Value = 0
                        NumGeradeRotbe_Hokm.Value = 0
                    End If
                End If
            Else
                ' Start years before 1398 lock all `BandYe98` boxes and zero their values. They
                ' also lock the rank-grade boxes and reset them to 0.
                NumEmtiazTafavotBandYe98.Enabled = False
                NumEmtiazTafavotBandYe98.ReadOnly = True

                NumEmtiazTafavotBandYe98_Hokm.Enabled = False
                NumEmtiazTafavotBandYe98_Hokm.ReadOnly = True
                NumTafavotBandYe98_Hokm.Enabled = False
                NumTafavotBandYe98_Hokm.ReadOnly = True

                NumEmtiazTafavotBandYe98.Value = 0
                NumTafavotBandYe98.Value = 0
                NumEmtiazTafavotBandYe98_Hokm.Value = 0
                NumTafavotBandYe98_Hokm.Value = 0
                NumGeradeRotbe_Hokm.Enabled = CmbRotbe_Hokm.Enabled
                NumGeradeRotbe_Hokm.ReadOnly = True
                NumGeradeRotbe.Enabled = CmbRotbe.Enabled
                NumGeradeRotbe.ReadOnly = True

                NumGeradeRotbe.Value = 0
                NumGeradeRotbe_Hokm.Value = 0
            End If

            '---------------------  13 - J -1 - B-Alef-T-12
            If TxtDtStart.Text.Substring(0, 4) = 1400 Then
                ' The 1400 reduction item applies only to start dates in 1400, and only when the
                ' form carries that item. The `_Hokm` box then follows `GrpHokm`.
                If _Form580_Hokm_1400_Exist_In_Form Then
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = GrpHokm.Enabled
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = Not GrpHokm.Enabled

                    '------------------------------------------------
                    If _Form580_Hokm_1400_Calc_By_Software Then
                        ' When the software calculates the 1400 reduction, both form-580 boxes are
                        ' locked but their current values are not cleared. Otherwise the reduction
                        ' box is made typeable.
                        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
                    Else
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = True
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = False
                    End If
                Else
                    ' The form does not carry the item, so both reduction boxes are locked and
                    ' zeroed.
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True

                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                    NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = 0
                End If
            Else
                ' Any start year other than 1400 locks and zeroes the reduction boxes.
                NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
                NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True

                NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = 0
            End If


            '------------------------------- 14 -J-1-B-Alef-T-12-1401
            If TxtDtStart.Text.Substring(0, 4) >= 1401 Then
                ' From 1401, the yearly difference box is enabled only when it is shown and not
                ' calculated. When the item is hidden, the box ends up disabled and its value and
                ' its `_Hokm` value are zeroed.
                NumTafavotTatbigh_Yearly.Enabled = _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show And Not _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc
                NumTafavotTatbigh_Yearly.ReadOnly = _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show And Not NumTafavotTatbigh_Yearly.Enabled

                ' In this branch the yearly difference `_Hokm` box is always locked, whatever the
                ' group state.
                NumTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                NumTafavotTatbigh_Yearly_Hokm.Enabled = False
                If Not _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                    NumTafavotTatbigh_Yearly.Value = 0
                    NumTafavotTatbigh_Yearly_Hokm.Value = 0
                End If
            Else
                ' Before 1401, all four yearly difference boxes are locked, but only the two
                ' non-`Emtiaz` values are reset to 0.
                NumEmtiazTafavotTatbigh_Yearly.ReadOnly = True
                NumEmtiazTafavotTatbigh_Yearly.Enabled = False

                NumTafavotTatbigh_Yearly.ReadOnly = True
                NumTafavotTatbigh_Yearly.Enabled = False

                NumEmtiazTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                NumEmtiazTafavotTatbigh_Yearly_Hokm.Enabled = False

                NumTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                NumTafavotTatbigh_Yearly_Hokm.Enabled = False

                NumTafavotTatbigh_Yearly.Value = 0
                NumTafavotTatbigh_Yearly_Hokm.Value = 0
            End If


            '------------------------------- 15-فوق العاده رتبه بندی ولیست سایرفوق العاده ها
            If ((TxtDtStart.Text.Substring(0, 4) = 1400 And (TxtDtStart.Text.Substring(5, 2) >= 7 Or (TxtDtStart.Text.Substring(5, 2) = 6 And TxtDtStart.Text.Substring(8, 2) = 31))) Or TxtDtStart.Text.Substring(0, 4) > 1400) Then

                ' The ranking allowance applies from the last day of month 6 of 1400 onward.
                ' "1400/06/31" qualifies, while "1400/06/30" fails the day test; any year after
                ' 1400 qualifies. The form-580 box is editable only when shown and not calculated
                ' by the software.
                NumFogholadeRotbeBandi.Enabled = _Form580_RotbeBandi_Show And Not (_Form580_RotbeBandi_Calc)
                NumFogholadeRotbeBandi.ReadOnly = _Form580_RotbeBandi_Show And Not NumFogholadeRotbeBandi.Enabled

                NumFogholadeRotbeBandi_Hokm.ReadOnly = Not GrpHokm.Enabled
                NumFogholadeRotbeBandi_Hokm.Enabled = GrpHokm.Enabled

                CmbRank.Enabled = GrpForm580.Enabled
                CmbRank_Hokm.Enabled = GrpHokm.Enabled
            Else
                ' Earlier start dates lock all four ranking boxes and zero them. Both rank combos
                ' are also disabled.
                NumEmtiazFogholadeRotbeBandi.ReadOnly = True
                NumEmtiazFogholadeRotbeBandi.Enabled = False
                NumFogholadeRotbeBandi.ReadOnly = True
                NumFogholadeRotbeBandi.Enabled = False
                NumEmtiazFogholadeRotbeBandi_Hokm.ReadOnly = True
                NumEmtiazFogholadeRotbeBandi_Hokm.Enabled = False
                NumFogholadeRotbeBandi_Hokm.ReadOnly = True
                NumFogholadeRotbeBandi_Hokm.Enabled = False

                NumEmtiazFogholadeRotbeBandi_Hokm.Value = 0
                NumFogholadeRotbeBandi_Hokm.Value = 0
                NumFogholadeRotbeBandi.Value = 0
                NumEmtiazFogholadeRotbeBandi.Value = 0

                ' Setting `SelectedValue` to 0 selects whichever item has value 0, if the combo's
                ' data contains one.
                CmbRank_Hokm.SelectedValue = 0
                CmbRank.SelectedValue = 0
                CmbRank_Hokm.Enabled = False
                CmbRank.Enabled = False
            End If

            '------------------------------- 17-تجدید شرایط
            If (TxtDtStart.Text.Substring(0, 4) = 1401 And TxtDtStart.Text.Substring(5, 2) > 6) Or TxtDtStart.Text.Substring(0, 4) > 1401 Then
                ' The start date is packed as year*10000 + month*100 + day; for example,
                ' "1401/07/15" becomes 14010715. The `Tarmim` box is enabled only when that option
                ' is on and its from-date, in the same packed form, is not later than the start.
                NumEmtiazTarmim.Enabled = _Form580_Tarmim And _Form580_Tarmim_From_Date <= CDbl(TxtDtStart.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtStart.Text.Substring(5, 2)) * 100 + CDbl(TxtDtStart.Text.Substring(8, 2))
                NumEmtiazTarmim.ReadOnly = _Form580_Tarmim And Not NumEmtiazTarmim.Enabled
                NumEmtiazTarmim_Hokm.ReadOnly = Not GrpHokm.Enabled
                NumEmtiazTarmim_Hokm.Enabled = GrpHokm.Enabled
                ' A `Tarmim` box that ends up disabled is reset to 0, so a value entered earlier
                ' is not kept.
                If Not NumEmtiazTarmim.Enabled Then
                    NumEmtiazTarmim.Value = 0
                End If
            Else
                NumEmtiazTarmim.ReadOnly = True
                NumEmtiazTarmim.Enabled = False
                NumEmtiazTarmim.Value = 0
                NumEmtiazTarmim_Hokm.ReadOnly = True
                NumEmtiazTarmim_Hokm.Enabled = False
                NumEmtiazTarmim_Hokm.Value = 0
            End If
            ' After 1402, the `Takhassosi` `Emtiaz` box depends on its show flag and packed
            ' from-date. For 1402 and earlier, this block does nothing, so the group defaults set
            ' earlier stay in force.
            If TxtDtStart.Text.Substring(0, 4) > 1402 Then
                NumEmtiazFogholadeTakhassosi.Enabled = _Form580_FogholadeTakhassosi_Show And _Form580_FogholadeTakhassosi_From_Date <= CDbl(TxtDtStart.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtStart.Text.Substring(5, 2)) * 100 + CDbl(TxtDtStart.Text.Substring(8, 2))
                NumEmtiazFogholadeTakhassosi.ReadOnly = _Form580_FogholadeTakhassosi_Show And Not NumEmtiazFogholadeTakhassosi.Enabled
                NumEmtiazFogholadeTakhassosi_Hokm.ReadOnly = Not GrpHokm.Enabled
                NumEmtiazFogholadeTakhassosi_Hokm.Enabled = GrpHokm.Enabled
                If NumEmtiazFogholadeTakhassosi.Enabled Then
                    NumEmtiazFogholadeTakhassosi.Value = 0
                Else
                    NumEmtiazFogholadeTakhassosi.ReadOnly = True
                    NumEmtiazFogholadeTakhassosi.Enabled = False
                    NumEmtiazFogholadeTakhassosi.Value = 0
                    NumEmtiazFogholadeTakhassosi_Hokm.ReadOnly = True
                    NumEmtiazFogholadeTakhassosi_Hokm.Enabled = False
                    NumEmtiazFogholadeTakhassosi_Hokm.Value = 0
                End If
            End If
            ' The special allowance (`Khas`) uses the same packed-date test from 1405 on. For any
            ' earlier start, both `Emtiaz Khas` boxes are locked and zeroed, overriding the group
            ' defaults set earlier.
            If TxtDtStart.Text.Substring(0, 4) > 1404 Then
                NumEmtiazFogholadeKhas.Enabled = _Form580_FogholadeKhas_Show And _Form580_FogholadeKhas_From_Date <= CDbl(TxtDtStart.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtStart.Text.Substring(5, 2)) * 100 + CDbl(TxtDtStart.Text.Substring(8, 2))
                ' Here read-only is simply the inverse of Enabled, unlike the `Show And Not
                ' Enabled` pattern used above.
                NumEmtiazFogholadeKhas.ReadOnly = Not NumEmtiazFogholadeKhas.Enabled
                NumEmtiazFogholadeKhas_Hokm.ReadOnly = Not GrpHokm.Enabled
                NumEmtiazFogholadeKhas_Hokm.Enabled = GrpHokm.Enabled
            Else
                NumEmtiazFogholadeKhas.ReadOnly = True
                NumEmtiazFogholadeKhas.Enabled = False
                NumEmtiazFogholadeKhas.Value = 0
                NumEmtiazFogholadeKhas_Hokm.ReadOnly = True
                NumEmtiazFogholadeKhas_Hokm.Enabled = False
                NumEmtiazFogholadeKhas_Hokm.Value = 0
            End If
            ' After 1403, the service-jobs (`MashaghelKhadamati`) box is gated by the `Khas` show
            ' flag and from-date, not by a flag of its own.
            If TxtDtStart.Text.Substring(0, 4) > 1403 Then
                NumEmtiazFogholadeMashaghelKhadamati.Enabled = _Form580_FogholadeKhas_Show And _Form580_FogholadeKhas_From_Date <= CDbl(TxtDtStart.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtStart.Text.Substring(5, 2)) * 100 + CDbl(TxtDtStart.Text.Substring(8, 2))
                NumEmtiazFogholadeMashaghelKhadamati.ReadOnly = Not NumEmtiazFogholadeMashaghelKhadamati.Enabled
                NumEmtiazFogholadeMashaghelKhadamati_Hokm.ReadOnly = Not GrpHokm.Enabled
                NumEmtiazFogholadeMashaghelKhadamati_Hokm.Enabled = GrpHokm.Enabled
                If NumEmtiazFogholadeKhas.Enabled Then
                    NumEmtiazFogholadeKhas.Value = 0
                End If
                If NumEmtiazFogholadeMashaghelKhadamati.Enabled Then
                    NumEmtiazFogholadeMashaghelKhadamati.Value = 0
                End If
            Else
                NumEmtiazFogholadeMashaghelKhadamati.ReadOnly = True
                NumEmtiazFogholadeMashaghelKhadamati.Enabled = False
                NumEmtiazFogholadeMashaghelKhadamati.Value = 0
                NumEmtiazFogholadeMashaghelKhadamati_Hokm.ReadOnly = True
                NumEmtiazFogholadeMashaghelKhadamati_Hokm.Enabled = False
                NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value = 0
            End If

            ' After all item states are set, the end-date box is made editable and enabled
            ' unconditionally.
            TxtDtEnd.ReadOnly = False
            TxtDtEnd.Enabled = True
            ' The end date is checked with the text overload of `Validate_Date` for the `_Shaghel`
            ' order type. That result decides whether the OK button and the order-type combo can
            ' be used.
            Dim _Validate As ValidationResult = ClsGlobal.Validate_Date(TxtDtEnd.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
            '----------------------
            If objControl.Name = TxtDtEnd.Name And _Validate = ValidationResult.Valid Then
                ' The three limits are checked in order: a year before 1390, then the packed date
                ' beyond `_Date_Max`, then beyond `_End_Date_License`. The first failure shows its
                ' message and marks the date invalid, and the later checks are skipped.
                If CDbl(TxtDtEnd.Text.Substring(0, 4)) < 1390 Then
                    MessageBox.Show("نرم افزار فقط قابلیت صدور فرم هایی با تاریخ پایان 1390/01/01 را دارد", "سامانه جامع کارگزینی", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _Validate = ValidationResult.InVaild
                ElseIf CDbl(TxtDtEnd.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtEnd.Text.Substring(5, 2)) * 100 + CDbl(TxtDtEnd.Text.Substring(8, 2)) > _Date_Max Then
                    ' The limit is shown as a date by cutting the packed number into parts. For
                    ' example, 14021229 gives "1402", "12" and "29" joined by `_Dt_Seplator`, and
                    ' a limit of 0 shows the fixed text "1300/01/01" instead.
                    MsgBox("بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(_Date_Max = 0, "1300/01/01", _Date_Max.ToString.Substring(0, 4) & _Dt_Seplator & _Date_Max.ToString.Substring(4, 2) & _Dt_Seplator & _Date_Max.ToString.Substring(6, 2)) & " می باشید ", MsgBoxStyle.Critical, "")
                    _Validate = ValidationResult.InVaild
                ElseIf CDbl(TxtDtEnd.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtEnd.Text.Substring(5, 2)) * 100 + CDbl(TxtDtEnd.Text.Substring(8, 2)) > _End_Date_License Then
                    ' Same formatting as the version limit, except that the licence message always
                    ' joins the parts with "/".
                    MsgBox("بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(_End_Date_License = 0, "1300/01/01", _End_Date_License.ToString.Substring(0, 4) & "/" & _End_Date_License.ToString.Substring(4, 2) & "/" & _End_Date_License.ToString.Substring(6, 2)) & " می باشید ", MsgBoxStyle.Critical, "")
                    _Validate = ValidationResult.InVaild

                End If
            End If
            ' OK and the order-type combo are enabled together only for a valid end date, so an
            ' order cannot be saved or retyped with a bad range.
            Btnok.Enabled = (_Validate = ValidationResult.Valid)
            cmbTypeHokm.Enabled = Btnok.Enabled
        ElseIf objControl.Name = TxtDtEnd.Name And Validate_Date(TxtDtStart) = ValidationResult.Valid Then
            ' An edit to the end date re-runs only the range checks. It does not recompute the
            ' item states set in the start-date branch.
            Dim _Validate As ValidationResult = ClsGlobal.Validate_Date(TxtDtEnd.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)

            If objControl.Name = TxtDtEnd.Name And _Validate = ValidationResult.Valid Then
                ' Example: "1389/12/29" fails the 1390 floor. "1403/01/01" becomes 14030101 and is
                ' then compared with `_Date_Max` and the licence end date.
                If CDbl(TxtDtEnd.Text.Substring(0, 4)) < 1390 Then
                    MessageBox.Show("نرم افزار فقط قابلیت صدور فرم هایی با تاریخ پایان 1390/01/01 را دارد", "سامانه جامع کارگزینی", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _Validate = ValidationResult.InVaild
                ElseIf CDbl(TxtDtEnd.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtEnd.Text.Substring(5, 2)) * 100 + CDbl(TxtDtEnd.Text.Substring(8, 2)) > _Date_Max Then
                    MsgBox("بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(_Date_Max = 0, "1300/01/01", _Date_Max.ToString.Substring(0, 4) & _Dt_Seplator & _Date_Max.ToString.Substring(4, 2) & _Dt_Seplator & _Date_Max.ToString.Substring(6, 2)) & " می باشید ", MsgBoxStyle.Critical, "")
                    _Validate = ValidationResult.InVaild
                ElseIf CDbl(TxtDtEnd.Text.Substring(0, 4)) * 10000 + CDbl(TxtDtEnd.Text.Substring(5, 2)) * 100 + CDbl(TxtDtEnd.Text.Substring(8, 2)) > _End_Date_License Then
                    MsgBox("بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " & IIf(_End_Date_License = 0, "1300/01/01", _End_Date_License.ToString.Substring(0, 4) & "/" & _End_Date_License.ToString.Substring(4, 2) & "/" & _End_Date_License.ToString.Substring(6, 2)) & " می باشید ", MsgBoxStyle.Critical, "")
                    _Validate = ValidationResult.InVaild

                End If
            End If
            ' The result gates the same two controls as in the start-date branch.
            Btnok.Enabled = (_Validate = ValidationResult.Valid)
            cmbTypeHokm.Enabled = Btnok.Enabled
        Else
            ' Reached for any other control or when the start date is invalid. It locks the end
            ' date, the combos and most form-580 boxes, but it does not change their values or
            ' touch the `_Hokm` boxes.
            TxtDtEnd.ReadOnly = True
            TxtDtEnd.Enabled = False
            CmbRaste.Enabled = False
            CmbRotbeHerfei.Enabled = False
            CmbNamePost.ReadOnly = True
            CmbNamePost.Enabled = False
            NumTabaghe.ReadOnly = True
            NumTabaghe.Enabled = False
            CmbRotbe.Enabled = False
            CmbRotbeHerfei.Enabled = False
            cmbTypeHokm.Enabled = False
            NumGeradeRotbe.ReadOnly = True
            NumGeradeRotbe.Enabled = False
            NumEmtiazFogholadeModiriat.ReadOnly = True
            NumEmtiazFogholadeModiriat.Enabled = False
            NumEmtiazShaghel.ReadOnly = True
            NumEmtiazShaghel.Enabled = False
            NumEmtiazFogholadeSakhtiKar.ReadOnly = True
            NumEmtiazFogholadeSakhtiKar.Enabled = False
            NumEmtiazFogholadeIsargari.ReadOnly = True
            NumEmtiazFogholadeIsargari.Enabled = False
            NumEmtiazFogholAdeShoghl.ReadOnly = True
            NumEmtiazFogholAdeShoghl.Enabled = False
            NumEmtiazKhGang.ReadOnly = True
            NumEmtiazKhGang.Enabled = False
            NumFogholAdeNeshanhaiDolai.ReadOnly = True
            NumFogholAdeNeshanhaiDolai.Enabled = False
            NumFogholadeVige.ReadOnly = True
            NumFogholadeVige.Enabled = False

            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False

            NumTafavotTatbigh.ReadOnly = True
            NumTafavotTatbigh.Enabled = False
            NumMabeoTefavoteT2BandZM87Isaragran.ReadOnly = True
            NumMabeoTefavoteT2BandZM87Isaragran.Enabled = False
            NumIsargari51.ReadOnly = True
            NumIsargari51.Enabled = False
            CmbCourse.Enabled = False
            cmbTypeHokm.Enabled = False
            ' With OK disabled, nothing can be saved until a valid start date is entered again.
            Btnok.Enabled = False
        End If
    End Sub

End Class
