' Checks a date typed as four-digit year, separator, two-digit month, separator, two-digit day in
' one of the form's date boxes and returns a ClsGlobal.ValidationResult for it. The text is first
' checked for shape and ranges. A valid start date then switches on GrpForm580 or GrpHokm, and
' each amount field's Enabled and ReadOnly follow that group, with year and month thresholds
' deciding which extra fields open and which are locked and zeroed. For the end date the method
' compares it with the start date by calling itself on TxtDtStart, which re-runs the whole
' start-date setup, then checks global date limits and ties Btnok and cmbTypeHokm to the result.
' No check runs unless _Form_State differs from _None.
Partial Public Class FrmInsertHokm580
    Inherits Form

    ''' <summary>
    ''' Takes the control whose Text is checked, and its Name decides the side effects: TxtDtStart
    ''' drives the field layout, TxtDtEnd gets the ordering and limit checks, and any other control
    ''' gets only the format checks. Positions 0-3, 5-6 and 8-9 of the text are read as year, month
    ''' and day throughout.
    ''' </summary>
    Public Function Validate_Date(ByVal objControl As Control) As ClsGlobal.ValidationResult
        ' When the form state is _None nothing below runs and the Function ends without a Return,
        ' so the caller gets the default value of ValidationResult.
        If _Form_State <> ClsGlobal._state._None Then
            ' i starts as Valid and the checks below can only lower it. The first two checks
            ' always run, and later ones run only while i is still Valid, so the first failure
            ' found is the one returned.
            Dim i As ClsGlobal.ValidationResult = ClsGlobal.ValidationResult.Valid
            ' A space or a prompt character (Mono's MaskedTextBox keeps its prompts while a date is
            ' typed) anywhere in the text marks the date as empty rather than malformed.
            If objControl.Text.Contains(" ") Or objControl.Text.Contains("_") Then
                i = ClsGlobal.ValidationResult.IsNull
            End If
            ' Runs whatever the previous check found, so text of the wrong length ends as InVaild
            ' even if it also held a prompt character. For example "1399/__/__" is ten characters
            ' and stays IsNull, while an empty text has length 0 and becomes InVaild.
            If objControl.Text.Length <> 10 Then
                i = ClsGlobal.ValidationResult.InVaild
            End If
            If i = ClsGlobal.ValidationResult.Valid Then
                ' A ten-character text must split into exactly three parts on
                ' ClsGlobal._Dt_Seplator; for example "1399/05/12" gives "1399", "05" and "12".
                If objControl.Text.Split(ClsGlobal._Dt_Seplator).Length <> 3 Then
                    i = ClsGlobal.ValidationResult.InVaild
                End If
            End If
            If i = ClsGlobal.ValidationResult.Valid Then
                If objControl.Text.Split(ClsGlobal._Dt_Seplator).Length = 3 Then

                    ' From here the parts are read by fixed position rather than from the split
                    ' array, so the separators are taken to sit at positions 4 and 7. A
                    ' non-numeric part makes CType raise InvalidCastException instead of producing
                    ' InVaild.
                    If CType(objControl.Text.Substring(5, 2), Double) > 12 Then
                        i = ClsGlobal.ValidationResult.InVaild
                    End If

                    ' Months below 7 allow up to 31 days, and months from 7 on allow up to 30.
                    If CType(objControl.Text.Substring(5, 2), Double) < 7 And CType(objControl.Text.Substring(8, 2), Double) > 31 Then
                        i = ClsGlobal.ValidationResult.InVaild
                    End If

                    If CType(objControl.Text.Substring(5, 2), Double) >= 7 And CType(objControl.Text.Substring(8, 2), Double) > 30 Then
                        i = ClsGlobal.ValidationResult.InVaild
                    End If

                End If
            End If

            If i = ClsGlobal.ValidationResult.Valid Then

                ' The year must be at least 1000, so "0999/01/01" is InVaild.
                If CType(objControl.Text.Substring(0, 4), Integer) < 1000 Then
                    i = ClsGlobal.ValidationResult.InVaild
                End If
            End If

            If i = ClsGlobal.ValidationResult.Valid Then
                If Not objControl.Text.Substring(5, 2).Length >= 2 Then
                    i = ClsGlobal.ValidationResult.InVaild
                End If
            End If
            If i = ClsGlobal.ValidationResult.Valid Then
                ' This also rejects month 00, which the greater-than-12 test above lets through;
                ' "1399/00/10" is caught here.
                If CType(objControl.Text.Substring(5, 2), Integer) < 1 Or CType(objControl.Text.Substring(5, 2), Integer) > 12 Then
                    i = ClsGlobal.ValidationResult.InVaild
                End If
            End If

            If i = ClsGlobal.ValidationResult.Valid Then
                If Not objControl.Text.Substring(8, 2).Length >= 2 Then
                    i = ClsGlobal.ValidationResult.InVaild
                End If
            End If
            If i = ClsGlobal.ValidationResult.Valid Then
                ' Repeats the day limits with a lower bound of 1, so day 00 is rejected. For
                ' example "1399/07/31" fails because month 7 allows at most 30 days, while
                ' "1399/06/31" passes.
                If (CType(objControl.Text.Substring(5, 2), Double) < 7 And (CType(objControl.Text.Substring(8, 2), Double) < 1 Or CType(objControl.Text.Substring(8, 2), Double) > 31)) Or (CType(objControl.Text.Substring(5, 2), Double) >= 7 And (CType(objControl.Text.Substring(8, 2), Double) < 1 Or CType(objControl.Text.Substring(8, 2), Double) > 30)) Then
                    i = ClsGlobal.ValidationResult.InVaild
                End If
            End If
            ' The end-after-start rule applies only when a hokm type is selected and it is not
            ' _Entesab_Mojadad_BaadAz_Ghebat. With no selection this block is skipped and the end
            ' date is not compared with the start.
            If Not IsNothing(Me.cmbTypeHokm.SelectedValue) And Not IsDBNull(Me.cmbTypeHokm.SelectedValue) Then
                If Me.cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._Entesab_Mojadad_BaadAz_Ghebat Then
                    ' Only an end date that already passed every format check is compared with the
                    ' start.
                    If objControl.Name = Me.TxtDtEnd.Name And i = ClsGlobal.ValidationResult.Valid Then
                        ' Both dates become yyyymmdd numbers: end 1399/07/01 gives 13990701 and
                        ' start 1399/06/31 gives 13990631, so the end is later and stays Valid,
                        ' while an equal or earlier end yields IsEqualLess. Calling Validate_Date
                        ' on TxtDtStart re-runs the start-date branch below with all its control
                        ' changes, and it goes no deeper because that call's control is not
                        ' TxtDtEnd. VB's And evaluates both operands, so the start text is parsed
                        ' even when its own validation fails.
                        If Validate_Date(Me.TxtDtStart) = ClsGlobal.ValidationResult.Valid And CType(Me.TxtDtEnd.Text.Substring(0, 4), Double) * 10000 + CType(Me.TxtDtEnd.Text.Substring(5, 2), Double) * 100 + CType(Me.TxtDtEnd.Text.Substring(8, 2), Double) <= CType(Me.TxtDtStart.Text.Substring(0, 4), Double) * 10000 + CType(Me.TxtDtStart.Text.Substring(5, 2), Double) * 100 + CType(Me.TxtDtStart.Text.Substring(8, 2), Double) Then
                            i = ClsGlobal.ValidationResult.IsEqualLess
                        End If
                    End If
                End If
            End If
            ' A valid start date unlocks the end date and the entry fields. The groups are enabled
            ' first because each field below copies its group's Enabled value at the moment its
            ' line runs.
            If objControl.Name = Me.TxtDtStart.Name And i = ClsGlobal.ValidationResult.Valid Then
                Me.TxtDtEnd.ReadOnly = False
                ' TxtDtEnd has just been made editable. It is also enabled here only when
                ' info._Show_None_Calc is above 1000.
                If info._Show_None_Calc > 1000 Then
                    Me.TxtDtEnd.Enabled = True
                End If

                ' Enabled unconditionally here, but the group copy just below replaces this with
                ' GrpForm580's value.
                Me.CmbRaste.Enabled = True
                ' Exactly one group is switched on: GrpForm580 when info._Show_None_Calc is above
                ' 1000 and the form is not inserting, otherwise GrpHokm. The other group keeps
                ' whatever Enabled value it already had.
                If info._Show_None_Calc > 1000 And _Form_State <> ClsGlobal._state._insert Then
                    GrpForm580.Enabled = True
                Else
                    GrpHokm.Enabled = True
                End If
                ' Filled only by the 1397 lookup further down.
                Dim obj_Data As New DataView
                ' Fields without the _Hokm suffix follow GrpForm580: Enabled copies it and
                ' ReadOnly is its negation, so a field is either usable or fully locked.
                Me.CmbCourse.Enabled = GrpForm580.Enabled
                Me.CmbRaste.Enabled = GrpForm580.Enabled
                Me.CmbRotbe.Enabled = GrpForm580.Enabled
                Me.CmbRotbeHerfei.Enabled = GrpForm580.Enabled
                Me.NumTabaghe.Enabled = GrpForm580.Enabled
                Me.NumTabaghe.ReadOnly = Not GrpForm580.Enabled
                Me.NumGeradeRotbe.Enabled = GrpForm580.Enabled
                Me.NumGeradeRotbe.ReadOnly = Not GrpForm580.Enabled
                Me.NumGeradeRotbe.Enabled = GrpForm580.Enabled
                Me.NumGeradeRotbe.ReadOnly = Not GrpForm580.Enabled

                Me.NumEmtiazFogholAdeShoghl.Enabled = GrpForm580.Enabled
                Me.NumEmtiazFogholAdeShoghl.ReadOnly = Not GrpForm580.Enabled
                Me.NumEmtiazFogholadeIsargari.Enabled = GrpForm580.Enabled
                Me.NumEmtiazFogholadeIsargari.ReadOnly = Not GrpForm580.Enabled

                Me.NumEmtiazKhGang.Enabled = GrpForm580.Enabled
                Me.NumEmtiazKhGang.ReadOnly = Not GrpForm580.Enabled

                Me.NumEmtiazFogholadeModiriat.Enabled = GrpForm580.Enabled
                Me.NumEmtiazFogholadeModiriat.ReadOnly = Not GrpForm580.Enabled
                Me.NumFogholAdeNeshanhaiDolai.Enabled = GrpForm580.Enabled
                Me.NumFogholAdeNeshanhaiDolai.ReadOnly = Not GrpForm580.Enabled
                Me.NumEmtiazFogholadeSakhtiKar.Enabled = GrpForm580.Enabled
                Me.NumEmtiazFogholadeSakhtiKar.ReadOnly = Not GrpForm580.Enabled
                Me.NumEmtiazShaghel.Enabled = GrpForm580.Enabled
                Me.NumEmtiazShaghel.ReadOnly = Not GrpForm580.Enabled
                Me.NumAeleMandi.Enabled = GrpForm580.Enabled
                Me.NumAeleMandi.ReadOnly = Not GrpForm580.Enabled
                Me.NumBadiAboHava.Enabled = GrpForm580.Enabled
                Me.NumBadiAboHava.ReadOnly = Not GrpForm580.Enabled
                Me.NumHadeaghalDaryafti.Enabled = GrpForm580.Enabled
                Me.NumHadeaghalDaryafti.ReadOnly = Not GrpForm580.Enabled
                Me.NumIsargari51.Enabled = GrpForm580.Enabled
                Me.NumIsargari51.ReadOnly = Not GrpForm580.Enabled
                Me.NumMabeoTefavoteT2BandZM87Isaragran.Enabled = GrpForm580.Enabled
                Me.NumMabeoTefavoteT2BandZM87Isaragran.ReadOnly = Not GrpForm580.Enabled
                Me.NumOlad.Enabled = GrpForm580.Enabled
                Me.NumOlad.ReadOnly = Not GrpForm580.Enabled

                Me.NumTafavotTatbigh.Enabled = GrpForm580.Enabled
                Me.NumTafavotTatbigh.ReadOnly = Not GrpForm580.Enabled
                Me.numTafavotTatbigh_Maghamat.Enabled = GrpForm580.Enabled
                Me.numTafavotTatbigh_Maghamat.ReadOnly = Not GrpForm580.Enabled

                Me.NumTosea.Enabled = GrpForm580.Enabled
                Me.NumTosea.ReadOnly = Not GrpForm580.Enabled
                Me.NumFogholadeVige.Enabled = GrpForm580.Enabled
                Me.NumFogholadeVige.ReadOnly = Not GrpForm580.Enabled

                Me.NumFogholadeVige.Enabled = GrpForm580.Enabled
                Me.NumFogholadeVige.ReadOnly = Not GrpForm580.Enabled


                ' Fields with the _Hokm suffix follow GrpHokm in the same way.
                Me.CmbCourse_Hokm.Enabled = GrpHokm.Enabled
                Me.CmbRaste_Hokm.Enabled = GrpHokm.Enabled
                Me.CmbRotbe_Hokm.Enabled = GrpHokm.Enabled
                Me.CmbRotbeHerfei_Hokm.Enabled = GrpHokm.Enabled
                Me.NumTabaghe_Hokm.Enabled = GrpHokm.Enabled
                Me.NumTabaghe_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumGeradeRotbe_Hokm.Enabled = GrpHokm.Enabled
                Me.NumGeradeRotbe_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumGeradeRotbe_Hokm.Enabled = GrpHokm.Enabled
                Me.NumGeradeRotbe_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazFogholadeVige_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazFogholadeVige_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazFogholAdeShoghl_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazFogholAdeShoghl_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumEmtiazFogholadeIsargari_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazFogholadeIsargari_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazKhGang_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazKhGang_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazFogholadeModiriat_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazFogholadeModiriat_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazFogholadeSakhtiKar_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazFogholadeSakhtiKar_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazShaghel_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazShaghel_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumAeleMandi_Hokm.Enabled = GrpHokm.Enabled
                Me.NumAeleMandi_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumBadiAboHava_Hokm.Enabled = GrpHokm.Enabled
                Me.NumBadiAboHava_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumHadeaghalDaryafti_Hokm.Enabled = GrpHokm.Enabled
                Me.NumHadeaghalDaryafti_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumIsargari51_Hokm.Enabled = GrpHokm.Enabled
                Me.NumIsargari51_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Enabled = GrpHokm.Enabled
                Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumOlad_Hokm.Enabled = GrpHokm.Enabled
                Me.NumOlad_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumTafavotTatbigh_Hokm.Enabled = GrpHokm.Enabled
                Me.NumTafavotTatbigh_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumTafavotTatbigh_Maghamat_Hokm.Enabled = GrpHokm.Enabled
                Me.NumTafavotTatbigh_Maghamat_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumTosea_Hokm.Enabled = GrpHokm.Enabled
                Me.NumTosea_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumFogholadeVige_Hokm.Enabled = GrpHokm.Enabled
                Me.NumFogholadeVige_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazFogholadeHemayatGhazai.ReadOnly = Not GrpForm580.Enabled
                Me.NumEmtiazFogholadeHemayatGhazai.Enabled = GrpForm580.Enabled

                Me.NumFogholadeHemayatGhazai.ReadOnly = Not GrpForm580.Enabled
                Me.NumFogholadeHemayatGhazai.Enabled = GrpForm580.Enabled


                Me.NumEmtiazFogholadeHemayatGhazai_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Enabled = GrpHokm.Enabled

                Me.NumFogholadeHemayatGhazai_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumFogholadeHemayatGhazai_Hokm.Enabled = GrpHokm.Enabled

                Me.NumTafavotTatbighSal90.ReadOnly = Not GrpForm580.Enabled
                Me.NumTafavotTatbighSal90.Enabled = GrpForm580.Enabled

                Me.NumEmtiazTafavotTatbighSal90_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumEmtiazTafavotTatbighSal90_Hokm.Enabled = GrpHokm.Enabled

                Me.NumTafavotTatbighSal90_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumTafavotTatbighSal90_Hokm.Enabled = GrpHokm.Enabled


                Me.NumTafavotTatbighKalanshahr.ReadOnly = Not GrpForm580.Enabled
                Me.NumTafavotTatbighKalanshahr.Enabled = GrpForm580.Enabled

                Me.NumTafavotTatbighKalanshahr_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumTafavotTatbighKalanshahr_Hokm.Enabled = GrpHokm.Enabled


                Me.NumEmtiazAeleMandi.Enabled = GrpForm580.Enabled
                Me.NumEmtiazAeleMandi.ReadOnly = Not GrpForm580.Enabled
                Me.NumEmtiazOlad.Enabled = GrpForm580.Enabled
                Me.NumEmtiazOlad.ReadOnly = Not GrpForm580.Enabled
                Me.NumBadiAboHava.Enabled = GrpForm580.Enabled
                Me.NumBadiAboHava.ReadOnly = Not GrpForm580.Enabled
                Me.NumTosea.Enabled = GrpForm580.Enabled
                Me.NumTosea.ReadOnly = Not GrpForm580.Enabled

                Me.NumEmtiazAeleMandi_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazAeleMandi_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumEmtiazOlad_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazOlad_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumBadiAboHava_Hokm.Enabled = GrpHokm.Enabled
                Me.NumBadiAboHava_Hokm.ReadOnly = Not GrpHokm.Enabled
                Me.NumTosea_Hokm.Enabled = GrpHokm.Enabled
                Me.NumTosea_Hokm.ReadOnly = Not GrpHokm.Enabled

                ' These two are opened here with GrpHokm, but the year checks below assign them
                ' again, and the later values are the ones kept.
                Me.NumEmtiazTadil_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazTadil_Hokm.ReadOnly = Not GrpHokm.Enabled

                Me.NumEmtiazTafavotBandYe98_Hokm.Enabled = GrpHokm.Enabled
                Me.NumEmtiazTafavotBandYe98_Hokm.ReadOnly = Not GrpHokm.Enabled

                ' The post combos are usable only for the _Maghamat hokm type. For any other type
                ' they are disabled and cleared with SelectedIndex -1, so no post stays selected.
                If Me.cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Maghamat Then
                    Me.CmbPost_Maghamat.Enabled = GrpForm580.Enabled
                    Me.CmbPost_Maghamat_Hokm.Enabled = GrpHokm.Enabled
                Else
                    Me.CmbPost_Maghamat.Enabled = False
                    Me.CmbPost_Maghamat_Hokm.Enabled = False

                    Me.CmbPost_Maghamat.SelectedIndex = -1
                    Me.CmbPost_Maghamat_Hokm.SelectedIndex = -1
                End If
                ' Start years from 1397 on open the occupation and adjustment fields. Earlier
                ' years lock the Emtiaz Tadil fields and NumTadil_Hokm and reset both Emtiaz Tadil
                ' values to 0.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) >= 1397 Then

                    ' For 1397 NumShoghl follows GrpForm580. For later years it is inverted and is
                    ' usable only while GrpForm580 is off, and NumShoghl_Hokm takes both Enabled
                    ' and ReadOnly from GrpHokm, so with the group on it is enabled but read-only.
                    If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1397 Then
                        Me.NumShoghl.Enabled = GrpForm580.Enabled
                        Me.NumShoghl.ReadOnly = Not GrpForm580.Enabled

                        Me.NumShoghl_Hokm.Enabled = GrpHokm.Enabled
                        Me.NumShoghl_Hokm.ReadOnly = Not GrpHokm.Enabled
                    Else
                        Me.NumShoghl.Enabled = Not GrpForm580.Enabled
                        Me.NumShoghl.ReadOnly = GrpForm580.Enabled

                        Me.NumShoghl_Hokm.Enabled = GrpHokm.Enabled
                        Me.NumShoghl_Hokm.ReadOnly = GrpHokm.Enabled
                    End If

                    ' With this flag set, the Tadil fields open only through the branches below.
                    ' Otherwise the start year alone chooses which of them are typed by the user.
                    If _Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                        ' The lookup runs only for a start year of 1397, info._Show_None_Calc
                        ' above 1000 and the _by_Item_Exist_Form flag set.
                        If info._Show_None_Calc > 1000 And _Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form And CType(TxtDtStart.Text.Substring(0, 4), Double) = 1397 Then
                            ' When ClsGlobal._InputDataTwo is _ByCodepardakht, the detail view is
                            ' searched with the LastHokm_Nserial selection under header
                            ' _Serial_TbH580. Otherwise ClsHokmAccess._Search is called for the
                            ' same header. Either result becomes obj_Data's table.
                            If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                                Dim pms As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable

                                pms._ID_TbH580 = _Serial_TbH580
                                pms._selected_TbHeaderHokm580 = ClsGlobal._Selection._By_Header
                                pms._Selection_TbHeaderHokm580 = ClsTbDetailHokm580_MatchBy_ClsHokmView.Selection.LastHokm_Nserial
                                obj_Data.Table = (New ClsTbDetailHokm580Access)._Search_ClsTbDetailHokm580Veiw(pms)
                            Else
                                Dim pm As ClsHokm.InfoTable

                                pm = New ClsHokm.InfoTable
                                pm._ID_TbH580 = _Serial_TbH580
                                pm._selected = ClsGlobal._Selection._By_Header
                                obj_Data.Table = (New ClsHokmAccess)._Search(pm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            End If
                            ' Keeps rows whose Dtstart text begins with 1397 and whose Show is 1,
                            ' then sorts by Dtstart so the first and last rows are the earliest
                            ' and latest. _CurrentMantaghe is appended straight onto the filter
                            ' expression, so its text must continue a valid DataView filter.
                            obj_Data.RowFilter = "Dtstart like '1397*' and Show=1" & _CurrentMantaghe
                            obj_Data.Sort = "Dtstart"
                            If obj_Data.Count <> 0 Then
                                If _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                                    If obj_Data(0)("Id_TbHokm") = _Serial_TbHokm Then
                                    End If
                                Else
                                    If obj_Data(obj_Data.Count - 1)("Id_TbHokm") = _Serial_TbHokm Then
                                    End If
                                End If
                            End If
                        ElseIf _Show_None_Calc = 971 And _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                            ' These ElseIf branches are reached only when the lookup condition
                            ' above fails. NumTadil_Hokm then follows GrpHokm when _Show_None_Calc
                            ' is 971 with the _By_FirstTadil97 flag set, or 972 or 973 with that
                            ' flag cleared; for any other value the field keeps its earlier state.
                            Me.NumTadil_Hokm.Enabled = GrpHokm.Enabled
                            Me.NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                        ElseIf _Show_None_Calc = 972 And Not _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                            Me.NumTadil_Hokm.Enabled = GrpHokm.Enabled
                            Me.NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                        ElseIf _Show_None_Calc = 973 And Not _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                            Me.NumTadil_Hokm.Enabled = GrpHokm.Enabled
                            Me.NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                        End If
                    Else
                        ' Without software calculation, a 1397 start opens NumTadil, locks
                        ' NumEmtiazTadil, makes NumTadil_Hokm follow GrpHokm and opens
                        ' NumEmtiazTadil_Hokm regardless of GrpHokm. After 1397 both Emtiaz Tadil
                        ' fields follow their groups instead.
                        If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1397 Then
                            If Not _Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                                Me.NumTadil.Enabled = True
                                Me.NumTadil.ReadOnly = False
                            End If
                            Me.NumEmtiazTadil.Enabled = False
                            Me.NumEmtiazTadil.ReadOnly = True
                            Me.NumTadil_Hokm.Enabled = GrpHokm.Enabled
                            Me.NumTadil_Hokm.ReadOnly = Not GrpHokm.Enabled

                            Me.NumEmtiazTadil_Hokm.Enabled = True
                            Me.NumEmtiazTadil_Hokm.ReadOnly = False
                        ElseIf CType(Me.TxtDtStart.Text.Substring(0, 4), Double) > 1397 Then
                            Me.NumEmtiazTadil.Enabled = GrpForm580.Enabled
                            Me.NumEmtiazTadil.ReadOnly = Not GrpForm580.Enabled
                            Me.NumEmtiazTadil_Hokm.Enabled = GrpHokm.Enabled
                            Me.NumEmtiazTadil_Hokm.ReadOnly = Not GrpHokm.Enabled
                        End If
                    End If
                Else
                    ' Before 1397 the adjustment fields are locked and their Emtiaz values reset
                    ' to 0, so a value entered while a later start date was shown does not remain.
                    Me.NumEmtiazTadil.Enabled = False
                    Me.NumEmtiazTadil.ReadOnly = True

                    Me.NumEmtiazTadil_Hokm.Enabled = False
                    Me.NumEmtiazTadil_Hokm.ReadOnly = True
                    Me.NumTadil_Hokm.Enabled = False
                    Me.NumTadil_Hokm.ReadOnly = True

                    Me.NumEmtiazTadil_Hokm.Value = 0
                    Me.NumEmtiazTadil.Value = 0
                End If

                ' From 1398 on the BandYe98 fields open. Before that all three are locked and
                ' their values reset to 0.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) >= 1398 Then
                    Me.NumEmtiazTafavotBandYe98_Hokm.Enabled = GrpHokm.Enabled
                    Me.NumEmtiazTafavotBandYe98_Hokm.ReadOnly = Not GrpHokm.Enabled

                    Me.NumTafavotBandYe98_Hokm.Enabled = GrpHokm.Enabled
                    Me.NumTafavotBandYe98_Hokm.ReadOnly = Not GrpHokm.Enabled
                    ' When the software computes this amount, NumEmtiazTafavotBandYe98 is inverted
                    ' and usable only while GrpForm580 is off. Otherwise it follows GrpForm580.
                    If _Form580_TafavotBandYe98_Calc_By_Software Then
                        Me.NumEmtiazTafavotBandYe98.Enabled = Not GrpForm580.Enabled
                        Me.NumEmtiazTafavotBandYe98.ReadOnly = GrpForm580.Enabled
                    Else
                        Me.NumEmtiazTafavotBandYe98.Enabled = GrpForm580.Enabled
                        Me.NumEmtiazTafavotBandYe98.ReadOnly = Not GrpForm580.Enabled
                    End If

                    ' The grade fields take Enabled from their rank combos and ReadOnly from the
                    ' month. The later check on 1398 from month 7 onward assigns the same
                    ' properties again, and its values are the ones left in place.
                    If CType(Me.TxtDtStart.Text.Substring(5, 2), Double) >= 7 Then
                        Me.NumGeradeRotbe_Hokm.Enabled = CmbRotbe_Hokm.Enabled
                        Me.NumGeradeRotbe_Hokm.ReadOnly = False
                        Me.NumGeradeRotbe.Enabled = CmbRotbe.Enabled
                        Me.NumGeradeRotbe.ReadOnly = False
                    Else
                        Me.NumGeradeRotbe_Hokm.Enabled = CmbRotbe_Hokm.Enabled
                        Me.NumGeradeRotbe_Hokm.ReadOnly = True
                        Me.NumGeradeRotbe.Enabled = CmbRotbe.Enabled
                        Me.NumGeradeRotbe.ReadOnly = True
                    End If

                Else
                    Me.NumEmtiazTafavotBandYe98.Enabled = False
                    Me.NumEmtiazTafavotBandYe98.ReadOnly = True

                    Me.NumEmtiazTafavotBandYe98_Hokm.Enabled = False
                    Me.NumEmtiazTafavotBandYe98_Hokm.ReadOnly = True

                    Me.NumTafavotBandYe98_Hokm.Enabled = False
                    Me.NumTafavotBandYe98_Hokm.ReadOnly = True

                    Me.NumEmtiazTafavotBandYe98.Value = 0
                    Me.NumEmtiazTafavotBandYe98_Hokm.Value = 0
                    Me.NumTafavotBandYe98_Hokm.Value = 0
                End If

                ' For a 1400 start the hokm-side field opens with GrpHokm only when
                ' _Form580_Hokm_1400_Exist_In_Form is set. The form-side field is then opened
                ' regardless of GrpForm580 unless _Form580_Hokm_1400_Calc_By_Software is True, in
                ' which case it and its Emtiaz counterpart are locked. Any other year, or the flag
                ' cleared, locks both sides.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1400 Then
                    If _Form580_Hokm_1400_Exist_In_Form Then
                        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = GrpHokm.Enabled
                        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = Not GrpHokm.Enabled
                        If _Form580_Hokm_1400_Calc_By_Software = True Then
                            Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                            Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                            Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                            Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                        Else
                            Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = True
                            Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = False
                        End If
                    Else
                        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
                        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
                    End If
                Else
                    Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
                    Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True

                    Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
                    Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
                End If
                ' For 1401 with _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show set, only the two
                ' non-Emtiaz yearly fields follow their groups, and the Emtiaz ones keep their
                ' state. In every other case all four are locked, without resetting their values.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1401 Then
                    If _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                        Me.NumTafavotTatbigh_Yearly.ReadOnly = Not GrpForm580.Enabled
                        Me.NumTafavotTatbigh_Yearly.Enabled = GrpForm580.Enabled

                        Me.NumTafavotTatbigh_Yearly_Hokm.ReadOnly = Not GrpHokm.Enabled
                        Me.NumTafavotTatbigh_Yearly_Hokm.Enabled = GrpHokm.Enabled
                    Else
                        Me.NumEmtiazTafavotTatbigh_Yearly.ReadOnly = True
                        Me.NumEmtiazTafavotTatbigh_Yearly.Enabled = False
                        Me.NumTafavotTatbigh_Yearly.ReadOnly = True
                        Me.NumTafavotTatbigh_Yearly.Enabled = False

                        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Enabled = False

                        Me.NumTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                        Me.NumTafavotTatbigh_Yearly_Hokm.Enabled = False
                    End If
                Else
                    Me.NumEmtiazTafavotTatbigh_Yearly.ReadOnly = True
                    Me.NumEmtiazTafavotTatbigh_Yearly.Enabled = False
                    Me.NumTafavotTatbigh_Yearly.ReadOnly = True
                    Me.NumTafavotTatbigh_Yearly.Enabled = False

                    Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                    Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Enabled = False

                    Me.NumTafavotTatbigh_Yearly_Hokm.ReadOnly = True
                    Me.NumTafavotTatbigh_Yearly_Hokm.Enabled = False
                End If
                ' And binds tighter than Or, so this reads (year 1398 and month 7 or later) or
                ' year after 1398. Thus 1398/07/01 and 1399/01/01 pass, and 1398/06/31 does not.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1398 And CType(Me.TxtDtStart.Text.Substring(5, 2), Double) >= 7 Or CType(Me.TxtDtStart.Text.Substring(0, 4), Double) > 1398 Then
                    Me.NumGeradeRotbe.Enabled = GrpForm580.Enabled
                    Me.NumGeradeRotbe.ReadOnly = Not GrpForm580.Enabled
                    Me.NumGeradeRotbe_Hokm.Enabled = GrpHokm.Enabled
                    Me.NumGeradeRotbe_Hokm.ReadOnly = Not GrpHokm.Enabled

                    ' Read as (year 1400 and (month 7 or later, or exactly 06/31)) or (year after
                    ' 1400 and _Form580_RotbeBandi_Show), so the show flag gates only the later
                    ' years. For example 1400/06/31 passes and 1400/06/30 does not.
                    If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1400 And (CType(Me.TxtDtStart.Text.Substring(5, 2), Double) >= 7 Or CType(Me.TxtDtStart.Text.Substring(5, 2), Double) = 6 And CType(Me.TxtDtStart.Text.Substring(8, 2), Double) = 31) _
                        Or CType(Me.TxtDtStart.Text.Substring(0, 4), Double) > 1400 And _Form580_RotbeBandi_Show Then
                        ' The form-side field is usable only when GrpForm580 is on and
                        ' _Form580_RotbeBandi_Calc is off. The hokm side simply follows GrpHokm.
                        Me.NumFogholadeRotbeBandi.ReadOnly = Not (GrpForm580.Enabled And Not _Form580_RotbeBandi_Calc)
                        Me.NumFogholadeRotbeBandi.Enabled = GrpForm580.Enabled And Not _Form580_RotbeBandi_Calc

                        Me.NumFogholadeRotbeBandi_Hokm.ReadOnly = Not GrpHokm.Enabled
                        Me.NumFogholadeRotbeBandi_Hokm.Enabled = GrpHokm.Enabled
                    Else
                        Me.NumEmtiazFogholadeRotbeBandi.ReadOnly = True
                        Me.NumEmtiazFogholadeRotbeBandi.Enabled = False
                        Me.NumFogholadeRotbeBandi.ReadOnly = True
                        Me.NumFogholadeRotbeBandi.Enabled = False

                        Me.NumEmtiazFogholadeRotbeBandi_Hokm.ReadOnly = True
                        Me.NumEmtiazFogholadeRotbeBandi_Hokm.Enabled = False
                        Me.NumFogholadeRotbeBandi_Hokm.ReadOnly = True
                        Me.NumFogholadeRotbeBandi_Hokm.Enabled = False
                    End If
                Else
                    ' Before 1398/07/01 the grade fields are inverted against their groups and
                    ' reset to 0, and all four rotbe bandi fields are locked.
                    Me.NumGeradeRotbe.Enabled = Not GrpForm580.Enabled
                    Me.NumGeradeRotbe.ReadOnly = GrpForm580.Enabled
                    Me.NumGeradeRotbe_Hokm.Enabled = Not GrpHokm.Enabled
                    Me.NumGeradeRotbe_Hokm.ReadOnly = GrpHokm.Enabled

                    Me.NumGeradeRotbe.Value = 0
                    Me.NumGeradeRotbe_Hokm.Value = 0
                    Me.NumEmtiazFogholadeRotbeBandi.ReadOnly = True
                    Me.NumEmtiazFogholadeRotbeBandi.Enabled = False

                    Me.NumFogholadeRotbeBandi.ReadOnly = True
                    Me.NumFogholadeRotbeBandi.Enabled = False
                    Me.NumEmtiazFogholadeRotbeBandi_Hokm.ReadOnly = True
                    Me.NumEmtiazFogholadeRotbeBandi_Hokm.Enabled = False
                    Me.NumFogholadeRotbeBandi_Hokm.ReadOnly = True
                    Me.NumFogholadeRotbeBandi_Hokm.Enabled = False
                End If
                ' Uses the same date rule as the rotbe bandi check but without the show flag:
                ' 1400/06/31 or later opens the rank combos. Earlier dates disable them and set
                ' SelectedValue to 0.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1400 And (CType(Me.TxtDtStart.Text.Substring(5, 2), Double) > 6 Or CType(Me.TxtDtStart.Text.Substring(5, 2), Double) = 6 And CType(Me.TxtDtStart.Text.Substring(8, 2), Double) = 31) _
                    Or CType(Me.TxtDtStart.Text.Substring(0, 4), Double) > 1400 Then
                    Me.CmbRank.Enabled = GrpForm580.Enabled
                    Me.CmbRank_Hokm.Enabled = GrpHokm.Enabled
                Else
                    Me.CmbRank.Enabled = False
                    Me.CmbRank_Hokm.Enabled = False

                    Me.CmbRank.SelectedValue = 0
                    Me.CmbRank_Hokm.SelectedValue = 0
                End If

                ' Parsed as (year 1401 and month after 6) or year after 1401, so 1401/07/01 opens
                ' the Tarmim fields and 1401/06/31 does not.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) = 1401 And CType(Me.TxtDtStart.Text.Substring(5, 2), Double) > 6 Or CType(Me.TxtDtStart.Text.Substring(0, 4), Double) > 1401 Then

                    Me.NumEmtiazTarmim.ReadOnly = Not GrpForm580.Enabled
                    Me.NumEmtiazTarmim.Enabled = GrpForm580.Enabled

                    Me.NumEmtiazTarmim_Hokm.ReadOnly = Not GrpHokm.Enabled
                    Me.NumEmtiazTarmim_Hokm.Enabled = GrpHokm.Enabled
                Else
                    Me.NumEmtiazTarmim.ReadOnly = True
                    Me.NumEmtiazTarmim.Enabled = False

                    Me.NumEmtiazTarmim.Value = 0

                    ' The hokm value is cleared only while the field is still enabled, so this
                    ' test must come before the field is disabled. A field that was already
                    ' disabled keeps its value.
                    If Me.NumEmtiazTarmim_Hokm.Enabled Then
                        Me.NumEmtiazTarmim_Hokm.Value = 0
                    End If
                    Me.NumEmtiazTarmim_Hokm.ReadOnly = True
                    Me.NumEmtiazTarmim_Hokm.Enabled = False


                End If

                ' Only start years after 1402 open the Takhassosi fields. Otherwise the form value
                ' is reset, and the hokm value is reset under the same enabled-first rule as
                ' Tarmim.
                If CType(Me.TxtDtStart.Text.Substring(0, 4), Double) > 1402 Then
                    Me.NumEmtiazFogholadeTakhassosi.ReadOnly = Not GrpForm580.Enabled
                    Me.NumEmtiazFogholadeTakhassosi.Enabled = GrpForm580.Enabled

                    Me.NumEmtiazFogholadeTakhassosi_Hokm.ReadOnly = Not GrpHokm.Enabled
                    Me.NumEmtiazFogholadeTakhassosi_Hokm.Enabled = GrpHokm.Enabled
                Else
                    Me.NumEmtiazFogholadeTakhassosi.ReadOnly = True
                    Me.NumEmtiazFogholadeTakhassosi.Enabled = False

                    Me.NumEmtiazFogholadeTakhassosi.Value = 0

                    If Me.NumEmtiazFogholadeTakhassosi_Hokm.Enabled Then
                        Me.NumEmtiazFogholadeTakhassosi_Hokm.Value = 0
                    End If
                    Me.NumEmtiazFogholadeTakhassosi_Hokm.ReadOnly = True
                    Me.NumEmtiazFogholadeTakhassosi_Hokm.Enabled = False
                End If

                ' OK is enabled once the start-date layout is complete, and a later end-date check
                ' may disable it again.
                Me.Btnok.Enabled = True
            ElseIf objControl.Name = Me.TxtDtStart.Name Then
                ' A start date that is not Valid, including an empty one, locks the end date so it
                ' cannot be entered yet. It also disables OK and the hokm type and locks the
                ' listed form-side fields, while the _Hokm fields and both groups are left as they
                ' were.
                Me.TxtDtEnd.ReadOnly = True
                Me.TxtDtEnd.Enabled = False
                Me.CmbRaste.Enabled = False
                Me.CmbRotbeHerfei.Enabled = False
                Me.CmbNamePost.ReadOnly = True
                Me.CmbNamePost.Enabled = False
                Me.NumTabaghe.ReadOnly = True
                Me.NumTabaghe.Enabled = False
                Me.CmbRotbe.Enabled = False
                Me.CmbRotbeHerfei.Enabled = False
                Me.cmbTypeHokm.Enabled = False
                Me.NumGeradeRotbe.ReadOnly = True
                Me.NumGeradeRotbe.Enabled = False

                Me.NumEmtiazFogholadeModiriat.ReadOnly = True
                Me.NumEmtiazFogholadeModiriat.Enabled = False
                Me.NumEmtiazShaghel.ReadOnly = True
                Me.NumEmtiazShaghel.Enabled = False
                Me.NumEmtiazFogholadeSakhtiKar.ReadOnly = True
                Me.NumEmtiazFogholadeSakhtiKar.Enabled = False
                Me.NumEmtiazFogholadeIsargari.ReadOnly = True
                Me.NumEmtiazFogholadeIsargari.Enabled = False

                Me.NumEmtiazFogholAdeShoghl.ReadOnly = True
                Me.NumEmtiazFogholAdeShoghl.Enabled = False

                Me.NumEmtiazKhGang.ReadOnly = True
                Me.NumEmtiazKhGang.Enabled = False


                Me.NumFogholAdeNeshanhaiDolai.ReadOnly = True
                Me.NumFogholAdeNeshanhaiDolai.Enabled = False
                Me.NumFogholadeVige.ReadOnly = True
                Me.NumFogholadeVige.Enabled = False
                Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
                Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False

                Me.NumTafavotTatbigh.ReadOnly = True
                Me.NumTafavotTatbigh.Enabled = False

                Me.NumMabeoTefavoteT2BandZM87Isaragran.ReadOnly = True
                Me.NumMabeoTefavoteT2BandZM87Isaragran.Enabled = False
                Me.NumIsargari51.ReadOnly = True
                Me.NumIsargari51.Enabled = False
                Me.CmbCourse.Enabled = False
                Me.cmbTypeHokm.Enabled = False
                Me.Btnok.Enabled = False

            ElseIf objControl.Name = Me.TxtDtEnd.Name Then
                ' Runs for the end date whatever the earlier checks gave, re-validating the text
                ' through ClsGlobal.Validate_Date with the _Shaghel type. The three limits below
                ' apply only when that call returns Valid, and if it does not, i keeps its earlier
                ' value, including IsEqualLess.
                If ClsGlobal.Validate_Date(Me.TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                    ' End years before 1390 are refused with an error box.
                    If CType(Me.TxtDtEnd.Text.Substring(0, 4), Double) < 1390 Then
                        MessageBox.Show("نرم افزار فقط قابلیت صدور فرم هایی با تاریخ پایان 1390/01/01 را دارد", "سامانه جامع کارگزینی", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Setting InVaild here makes the last two lines of this branch disable OK
                        ' and the hokm type.
                        i = ClsGlobal.ValidationResult.InVaild
                    ElseIf CType(Me.TxtDtEnd.Text.Substring(0, 4), Double) * 10000 + CType(Me.TxtDtEnd.Text.Substring(5, 2), Double) * 100 + CType(Me.TxtDtEnd.Text.Substring(8, 2), Double) > ClsGlobal._Date_Max Then

                        ' The end date as yyyymmdd must not exceed ClsGlobal._Date_Max. The
                        ' message rebuilds that limit from its eight digits, so 14021229 is shown
                        ' as 1402, 12 and 29 joined by ClsGlobal._Dt_Seplator. A zero limit is
                        ' replaced by a fixed date, which also avoids Substring(0, 4) on the
                        ' one-character text "0", since that would throw.
                        MsgBox("بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " + If(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) + " می باشید ", MsgBoxStyle.Critical, "")
                        i = ClsGlobal.ValidationResult.InVaild
                    ElseIf CType(Me.TxtDtEnd.Text.Substring(0, 4), Double) * 10000 + CType(Me.TxtDtEnd.Text.Substring(5, 2), Double) * 100 + CType(Me.TxtDtEnd.Text.Substring(8, 2), Double) > ClsGlobal._End_Date_License Then

                        ' Runs the same test against ClsGlobal._End_Date_License, checked only
                        ' after the _Date_Max test passes. This message always joins the parts
                        ' with "/" rather than ClsGlobal._Dt_Seplator.
                        MsgBox("بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " + If(ClsGlobal._End_Date_License = 0, "1300/01/01", ClsGlobal._End_Date_License.ToString.Substring(0, 4) & "/" & ClsGlobal._End_Date_License.ToString.Substring(4, 2) & "/" & ClsGlobal._End_Date_License.ToString.Substring(6, 2)) + " می باشید ", MsgBoxStyle.Critical, "")
                        i = ClsGlobal.ValidationResult.InVaild
                    End If
                End If
                ' OK and the hokm type combo are enabled only for a Valid end date, so
                ' IsEqualLess, IsNull or any limit failure disables both.
                Me.Btnok.Enabled = i = ClsGlobal.ValidationResult.Valid
                Me.cmbTypeHokm.Enabled = Me.Btnok.Enabled

            End If
            ' A control that is neither date box reaches here with only the format result and no
            ' control changes.
            Return i
        End If
    End Function
End Class
