' Computes a chain of figures from the rows of objClsHokm and the service, birth and date inputs
' on the form, and writes each result into a text box. A day-weighted average of the visible rows
' goes to TxtAveHogh and drives two debt amounts and their sum; the base of the second debt is
' picked by _BedehiKosor_Set_Type_Fi_For_Janbazan. An allowance Vij, gated by document type, age,
' service, execution date and form type, widens the 10800-day divisor used to prorate TxtAveHogh
' into TxtHoghogh when CmbJensiat is 1. Last, the value from _Calc_Eslahi_109 is prorated the same
' way into TxtHoghogh109. Days are counted throughout as years*360 + months*30 + days, and dates
' are read as yyyy?mm?dd by fixed substring positions.
Partial Public Class FrmStage580
    Inherits Form

    Function Calc_Hoghogh() As Long

        Dim Sumholly_Hoghogh As Long = 0
        ' Flag stays True unless some visible row lacks Per or MSum without being one of the two
        ' exempt Type values; a single such row blocks the whole average.
        Dim Flag As Boolean
        Flag = True
        Dim DvRecords As New DataView

        DvRecords.Table = objClsHokm
        ' Only rows with Show above 1000 or with no Show take part, both here and in the later
        ' filters that add Shoghl<>0.
        DvRecords.RowFilter = "Show > 1000 or Show is null"
        For I As Integer = 0 To DvRecords.Count - 1
            If IsDBNull(DvRecords(I).Item("Per")) = False And IsDBNull(DvRecords(I).Item("MSum")) = False Then
                ' Each complete row adds MSum weighted by its Per; for example, 30000*360 +
                ' 40000*360 gives 25,200,000.
                Sumholly_Hoghogh = Sumholly_Hoghogh + CLng(DvRecords(I).Item("MSum")) * CLng(DvRecords(I).Item("Per"))
            Else
                ' A row missing Per or MSum contributes nothing. It is tolerated only if its Type
                ' is set to _BedoneHoghogh_Variz_No or _Ghebat.
                If IsDBNull(DvRecords(I).Item("Type")) = True Then
                    Flag = False
                ElseIf DvRecords(I).Item("Type") <> _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No And DvRecords(I).Item("Type") <> _TypeHokm_Bazneshastehi580._Ghebat Then
                    Flag = False
                End If

            End If
        Next

        If Flag = False Then
            ' On failure the average is forced to 0 and the debt fields are left untouched, but
            ' the allowance and prorating below still run and read that 0.
            MessageBox.Show("مدت در یكی از ردیف های جدول حقوق دو سال آخر خالی می باشد . مقدار آن را وارد كنید", "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtAveHogh.Text = 0
        Else

            ' The sum is divided by 720 and rounded by the configured mode. For example,
            ' 25,200,000/720 = 35000 exactly; for 25,200,360/720 = 35000.5, Ceiling and Round give
            ' 35001 and Floor gives 35000.
            Select Case _Form580_Average_Hoghogh_RoundType
                Case ClsGlobal._TypeRound._Ceiling
                    TxtAveHogh.Text = Math.Ceiling(Sumholly_Hoghogh / 720)
                Case ClsGlobal._TypeRound._Floor
                    TxtAveHogh.Text = Math.Floor(Sumholly_Hoghogh / 720)
                Case ClsGlobal._TypeRound._Round
                    TxtAveHogh.Text = Math.Round(Sumholly_Hoghogh / 720, 0, MidpointRounding.AwayFromZero)
            End Select
            TxtMabnaBedehiHoghogh.Text = TxtAveHogh.Text
            ' The daily rate (base/30) is multiplied by the Erfaghi period in days. A base of
            ' 60000 with 1 year, 2 months and 5 days gives 2000*(360+60+5) = 850,000.
            TxtBedehiHoghogh.Text = Math.Round(CLng(TxtMabnaBedehiHoghogh.Text) / 30 * (CInt(TxtYearErfaghi.Text) * 360 + CInt(TxtMonthErfaghi.Text) * 30 + CInt(TxtDayErfaghi.Text)), 0)
            If _BedehiKosor_Set_Type_Fi_For_Janbazan = ClsGlobal._Type_Fi_Hokm_Calc_For_Calc_Bedehi._AverageForm580 Then
                TxtMabnaBedehi.Text = TxtAveHogh.Text
            ElseIf _BedehiKosor_Set_Type_Fi_For_Janbazan = ClsGlobal._Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm Then

                ' With the _LastHokm mode, the last row in view order that has a nonzero Shoghl
                ' supplies the base.
                DvRecords.RowFilter = "(Show > 1000 or Show is null ) and  Shoghl<>0"


                If DvRecords.Count <> 0 Then
                    Dim dr As DataRow
                    dr = DvRecords.Table.NewRow()
                    ' If that row starts in the execution year, it is used as is, so the MSum_Hokm
                    ' total below is written into the table row itself. Otherwise the fresh row dr
                    ' from NewRow is handed to _Proccess_Row_Hokm, and its columns are read after
                    ' the call.
                    If DvRecords.Item(DvRecords.Count - 1).Item("Dtstart").ToString.Substring(0, 4) = _DtEjra_Global.Substring(0, 4) Then
                        dr = DvRecords.Item(DvRecords.Count - 1).Row
                    Else
                        _Proccess_Row_Hokm(DvRecords.Item(DvRecords.Count - 1).Row, dr, False)
                    End If

                    ' MSum_Hokm is rebuilt as the sum of the listed _Hokm components, with each
                    ' DBNull counted as 0, so any earlier value in that column is overwritten.
                    dr("MSum_Hokm") = IIf(IsDBNull(dr("Shoghl_Hokm")), 0, dr("Shoghl_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeModiriat_Hokm")), 0, dr("FogholadeModiriat_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("Shaghel_Hokm")), 0, dr("Shaghel_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("TafavotTatbigh_Hokm")), 0, dr("TafavotTatbigh_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeIsarGari_Hokm")), 0, dr("FogholadeIsarGari_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeSakhtiKar_Hokm")), 0, dr("FogholadeSakhtiKar_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeShoghl_Hokm")), 0, dr("FogholadeShoghl_Hokm"))


                    dr("MSum_Hokm") += IIf(IsDBNull(dr("Vige_Hokm")), 0, dr("Vige_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeRotbeBandi_Hokm")), 0, dr("FogholadeRotbeBandi_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("Tadil_Hokm")), 0, dr("Tadil_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("TafavotBandYe98_Hokm")), 0, dr("TafavotBandYe98_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("Tarmim_Hokm")), 0, dr("Tarmim_Hokm"))

                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeTakhassosi_Hokm")), 0, dr("FogholadeTakhassosi_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeKhas_Hokm")), 0, dr("FogholadeKhas_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholadeMashaghelKhadamati_Hokm")), 0, dr("FogholadeMashaghelKhadamati_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("FogholAdeNeshanhaiDolai_Hokm")), 0, dr("FogholAdeNeshanhaiDolai_Hokm"))
                    dr("MSum_Hokm") += IIf(IsDBNull(dr("KhGang_Hokm")), 0, dr("KhGang_Hokm"))

                    dr("MSum_Hokm") += IIf(IsDBNull(dr("HadeaghlDaryafti_Hokm")), 0, dr("HadeaghlDaryafti_Hokm"))

                    TxtMabnaBedehi.Text = dr("MSum_Hokm")

                Else
                    TxtMabnaBedehi.Text = 0
                End If
            Else
                ' Any other mode takes the stored MSum of the same last nonzero-Shoghl row, or 0
                ' when no row qualifies.
                DvRecords.RowFilter = "(Show > 1000 or Show is null ) and  Shoghl<>0"
                If DvRecords.Count <> 0 Then
                    TxtMabnaBedehi.Text = DvRecords.Item(DvRecords.Count - 1).Item("MSum")
                Else
                    TxtMabnaBedehi.Text = 0
                End If
            End If

            TxtBedehiKosor.Text = Math.Round(CLng(TxtMabnaBedehi.Text) / 30 * 0.225 * (CInt(TxtYearErfaghi.Text) * 360 + CInt(TxtMonthErfaghi.Text) * 30 + CInt(TxtDayErfaghi.Text)), 0)
            TxtSumBedehiHoghogh.Text = CLng(TxtBedehiHoghogh.Text) + CLng(TxtBedehiKosor.Text)


        End If

        Dim Tanhapayeha As Long
        Dim Vij As Long = 0
        Dim Vij2 As Long = 0
        Tanhapayeha = 0
        ' Tanhapayeha becomes 1 only for the three listed cmbMostanad values. Any other value,
        ' including none, keeps it at 0, so the allowance below cannot apply.
        Select Case cmbMostanad.SelectedValue
            Case ClsGlobal._MostanadBazneshastegi._Made103GhMKhK, ClsGlobal._MostanadBazneshastegi._Tabsare1lMade103GhMKHK, ClsGlobal._MostanadBazneshastegi._GhanonResidegiBeTakhalofatEdari
                Tanhapayeha += 1
        End Select

        Dim TypeVaz As Long = 0

        ' TypeVaz is the whole 360-day years between txtDtBorn and _DtEjra_Global, and stays 0 if
        ' the birth date does not validate. Born 1350/07/20 with execution on 1404/03/10 gives
        ' 505540 - 486230 = 19310 days, so (19310 - 230)/360 = 53.
        If Validate_Date(txtDtBorn.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
            TypeVaz = CDbl(_DtEjra_Global.Substring(0, 4)) * 360 + CDbl(_DtEjra_Global.Substring(5, 2)) * 30 + CDbl(_DtEjra_Global.Substring(8, 2))
            Dim TypeVaz1 As Long = CDbl(txtDtBorn.Text.Substring(0, 4)) * 360 + CDbl(txtDtBorn.Text.Substring(5, 2)) * 30 + CDbl(txtDtBorn.Text.Substring(8, 2))
            TypeVaz = TypeVaz - TypeVaz1
            TypeVaz = (TypeVaz - (TypeVaz Mod 360)) / 360
        End If


        ' The allowance applies only when all of these hold: value 2 is under 55 years of age and
        ' 30 service years, or value 1 is under 62 and 35; the document type matched; the
        ' execution date is after 1403/05/02 by field comparison; and the form is _Form580.
        If ((CmbJensiat.SelectedValue = 2 And TypeVaz < 55 And NumSanavat.Value < 30) Or (CmbJensiat.SelectedValue = 1 And TypeVaz < 62 And NumSanavat.Value < 35)) And Tanhapayeha = 1 And (CInt(_DtEjra_Global.Substring(0, 4)) > 1403 Or (CInt(_DtEjra_Global.Substring(0, 4)) = 1403 And CInt(_DtEjra_Global.Substring(5, 2)) > 5) Or (CInt(_DtEjra_Global.Substring(0, 4)) = 1403 And CInt(_DtEjra_Global.Substring(5, 2)) = 5 And CInt(_DtEjra_Global.Substring(8, 2)) > 2)) And _Var_Type_For_Form = _Type_For_Form._Form580 Then


            Dim Sanavat1 As Long = 0
            Dim Sanavat2 As Long = 0

            If _Form580_Sanavat_Automatic = _Form580_AutomaticSanavat._Enable Then
                ' In automatic mode both figures come from _SumDays_Before_14030503. In either
                ' mode Sanavat2 always ends up equal to Sanavat1 - 1800.
                Sanavat1 = 10800 - _SumDays_Before_14030503
                Sanavat2 = 9000 - _SumDays_Before_14030503
            Else
                ' In manual mode, Sanavat1 first holds the days from 1403/05/03 to the execution
                ' date, then becomes 10800 minus the service days counted before it. For 28 years
                ' of service with execution on 1404/05/03, 360 days have elapsed, so Sanavat1 =
                ' 10800 - (10080 - 360) = 1080.
                Sanavat1 = (CInt(_DtEjra_Global.Substring(0, 4)) - 1403) * 360 + (CInt(_DtEjra_Global.Substring(5, 2)) - 5) * 30 + (CInt(_DtEjra_Global.Substring(8, 2)) - 3)
                Sanavat1 = 10800 - (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value - Sanavat1)
                Sanavat2 = 9000 - (10800 - Sanavat1)
            End If


            ' Three bands give per whole year, per whole month and per leftover days: 60, 5 and
            ' days/6; then 90, 7.5 floored and days/4; then 120, 10 and days/3. Above 5400 the
            ' value is capped at 1800, and at 720 or below (negatives included) it is 0. Sanavat1
            ' = 1000 gives 2*60 + 9*5 + floor(10/6) = 166. Exactly 3600 takes the second band
            ' because it is tested first.
            If Sanavat1 >= 721 And Sanavat1 <= 1800 Then
                Vij = (Math.Floor(Sanavat1 / 360) * 60) + (Math.Floor((Sanavat1 - (Math.Floor(Sanavat1 / 360)) * 360) / 30) * 5) + Math.Floor((Sanavat1 Mod 30) / 6)
            ElseIf Sanavat1 >= 1801 And Sanavat1 <= 3600 Then
                Vij = (Math.Floor(Sanavat1 / 360) * 90) + Math.Floor((Math.Floor((Sanavat1 - (Math.Floor(Sanavat1 / 360)) * 360) / 30)) * 7.5) + Math.Floor((Sanavat1 Mod 30) / 4)
            ElseIf Sanavat1 >= 3600 And Sanavat1 <= 5400 Then
                Vij = (Math.Floor(Sanavat1 / 360) * 120) + Math.Floor((Math.Floor((Sanavat1 - (Math.Floor(Sanavat1 / 360)) * 360) / 30)) * 10) + Math.Floor((Sanavat1 Mod 30) / 3)
            ElseIf Sanavat1 >= 5401 Then
                Vij = 1800
            Else
                Vij = 0
            End If

            ' Sanavat2 goes through the same bands; since it is Sanavat1 - 1800, it stays 0 unless
            ' Sanavat1 exceeds 2520.
            If Sanavat2 >= 721 And Sanavat2 <= 1800 Then
                Vij2 = (Math.Floor(Sanavat2 / 360) * 60) + (Math.Floor((Sanavat2 - (Math.Floor(Sanavat2 / 360)) * 360) / 30) * 5) + Math.Floor((Sanavat2 Mod 30) / 6)
            ElseIf Sanavat2 >= 1801 And Sanavat2 <= 3600 Then
                Vij2 = (Math.Floor(Sanavat2 / 360) * 90) + Math.Floor((Math.Floor((Sanavat2 - (Math.Floor(Sanavat2 / 360)) * 360) / 30)) * 7.5) + Math.Floor((Sanavat2 Mod 30) / 4)
            ElseIf Sanavat2 >= 3600 And Sanavat2 <= 5400 Then
                Vij2 = (Math.Floor(Sanavat2 / 360) * 120) + Math.Floor((Math.Floor((Sanavat2 - (Math.Floor(Sanavat2 / 360)) * 360) / 30)) * 10) + Math.Floor((Sanavat2 Mod 30) / 3)
            ElseIf Sanavat2 >= 5401 Then
                Vij2 = 1800
            Else
                Vij2 = 0
            End If

        Else
            Vij = 0
            Vij2 = 0
        End If

        If IsDBNull(CmbJensiat.SelectedValue) = False Then
            If CmbJensiat.SelectedValue = 1 Then
                ' For value 1, a service total up to 10800 + Vij prorates the average over that
                ' widened divisor. An average of 50000 with 10080 days and Vij 180 gives
                ' 504,000,000/10980 = 45901.6, which is 45901 by Floor and 45902 otherwise.
                If (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) <= 10800 + Vij Then

                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Ceiling
                            TxtHoghogh.Text = Math.Ceiling(CLng(TxtAveHogh.Text) * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / (10800 + Vij))
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh.Text = Math.Floor(CLng(TxtAveHogh.Text) * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / (10800 + Vij))
                        Case ClsGlobal._TypeRound._Round
                            TxtHoghogh.Text = Math.Round(CLng(TxtAveHogh.Text) * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / (10800 + Vij), 0, MidpointRounding.AwayFromZero)
                    End Select


                Else

                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Ceiling
                            ' Above the threshold, 2.5% of the average is added per 360 days
                            ' beyond 30 years. For 32 years this is 50000 + 50000*720*0.025/360 =
                            ' 52500.
                            TxtHoghogh.Text = CLng(TxtAveHogh.Text) + Math.Ceiling(CLng(TxtAveHogh.Text) * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh.Text = CLng(TxtAveHogh.Text) + Math.Floor(CLng(TxtAveHogh.Text) * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                        Case ClsGlobal._TypeRound._Round
                            TxtHoghogh.Text = CLng(TxtAveHogh.Text) + Math.Round(CLng(TxtAveHogh.Text) * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360, 0, MidpointRounding.AwayFromZero)
                    End Select
                End If

            Else

                ' For values other than 1 the allowance does not count: up to 30 years the
                ' average is prorated over 10800 alone.
                If (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) <= 10800 Then
                    ' Zeroing Vij here also makes it 0 for the TxtHoghogh109 threshold further
                    ' down.
                    Vij = 0
                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Ceiling
                            TxtHoghogh.Text = Math.Ceiling(CLng(TxtAveHogh.Text) * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / (10800 + Vij))
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh.Text = Math.Floor(CLng(TxtAveHogh.Text) * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / (10800 + Vij))
                        Case ClsGlobal._TypeRound._Round
                            TxtHoghogh.Text = Math.Round(CLng(TxtAveHogh.Text) * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / (10800 + Vij), 0, MidpointRounding.AwayFromZero)
                    End Select


                Else

                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Ceiling
                            TxtHoghogh.Text = CLng(TxtAveHogh.Text) + Math.Ceiling(CLng(TxtAveHogh.Text) * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh.Text = CLng(TxtAveHogh.Text) + Math.Floor(CLng(TxtAveHogh.Text) * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                        Case ClsGlobal._TypeRound._Round
                            TxtHoghogh.Text = CLng(TxtAveHogh.Text) + Math.Round(CLng(TxtAveHogh.Text) * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360, 0, MidpointRounding.AwayFromZero)
                    End Select

                End If
            End If
        End If

        ' The second figure is computed only when TxtHoghogh holds a number, so it is skipped when
        ' CmbJensiat is DBNull and no branch above wrote TxtHoghogh.
        If TxtHoghogh.Text <> String.Empty And IsNumeric(TxtHoghogh.Text) = True Then
            Dim Y As Long = 0

            ' Y is taken from the execution year only when the date is nonempty, differs from the
            ' blank mask text and passes Validate_Date; otherwise it stays 0.
            If _DtEjra_Global <> String.Empty And _DtEjra_Global <> "1   /  /" And ClsGlobal.Validate_Date(_DtEjra_Global, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                Y = CLng(_DtEjra_Global.Substring(0, 4))
            End If

            ' Shin is the base from _Calc_Eslahi_109, given numTabagheh raised by 4 and the
            ' execution date.
            Dim Shin As Long = _Calc_Eslahi_109(numTabagheh.Value + 4, _DtEjra_Global)


            If CmbJensiat.SelectedValue = 1 Then

                ' The threshold still includes Vij, but the divisor is a plain 10800. Floor
                ' truncates, and every other mode goes through CLng, which rounds halves to even,
                ' so 2.5 becomes 2.
                If (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) <= 10800 + Vij Then
                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh109.Text = Math.Floor(Shin * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / 10800)
                        Case Else
                            TxtHoghogh109.Text = CLng(Shin * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / 10800)
                    End Select

                Else
                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh109.Text = Shin + Math.Floor(Shin * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                        Case Else
                            TxtHoghogh109.Text = Shin + CLng(Shin * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                    End Select

                End If
            Else

                ' For other CmbJensiat values Vij is cleared, so the threshold is exactly 10800
                ' days.
                Vij = 0

                If (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) <= 10800 + Vij Then
                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Floor
                            TxtHoghogh109.Text = Math.Floor(Shin * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / 10800)
                        Case Else
                            TxtHoghogh109.Text = CLng(Shin * (NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value) / 10800)
                    End Select

                Else
                    Select Case _Form580_Average_Hoghogh_RoundType
                        Case ClsGlobal._TypeRound._Floor
                            ' This is the same 2.5%-per-year addition as TxtHoghogh, applied to
                            ' Shin, with the same split between Floor and CLng rounding.
                            TxtHoghogh109.Text = Shin + Math.Floor(Shin * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                        Case Else
                            TxtHoghogh109.Text = Shin + CLng(Shin * ((NumSanavat.Value - 30) * 360 + NumMah.Value * 30 + NumRoz.Value) * (2.5 / 100) / 360)
                    End Select

                End If
            End If
        End If

    End Function

End Class
