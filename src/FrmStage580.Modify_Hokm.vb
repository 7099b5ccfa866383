' Saves one record edited in a FrmInsertHokm580 dialog for the row selected in grdinfo. The method
' first compares that grid row with the dialog and copies changed values into form-level _Modify
' fields. It then fills a ClsHokm.InfoTable from the dialog's controls, zeroes amounts for some
' record types and start dates, and works out the MSum and MSum_Hokm totals. The record is written
' through _Modify_TbHokm or through ClsHokmAccess, chosen by ClsGlobal._InputDataTwo, followed by
' extra rows under fixed Show_None_Calc codes for some start years. It ends with a result box,
' _Update_All_Hokm on success, and a LoadData reload.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    '*****************AzKarOftadegi**************************************
    Public Sub _Modify_Hokm(ByRef ObjFrmInsertHokm580 As FrmInsertHokm580, ByVal _Var_DtEjra_Global As String, ByVal _Var_Nserial_Main As Int64, ByVal _Var_Nserial_Prs As Int64, ByVal _Var_ClsHokm As ClsHokm, ByVal _Per As Integer)
        ' Every failure in the body lands in the single Catch at the end. That includes a DtStart
        ' shorter than ten characters, a non-numeric year part, or a failed late-bound comparison.
        ' Writes that finished before the failure are not undone by this method.
        Try
            ' The change-tracking block runs only when three tests pass: the dialog's
            ' Show_None_Calc code is above 1000, the dialog is in insert or edit state, and the
            ' grid has rows. VB's And evaluates every operand, so RecordCount is read even when an
            ' earlier test fails. CurrentRow is touched only inside the block.
            If ObjFrmInsertHokm580.info._Show_None_Calc > 1000 And (ObjFrmInsertHokm580._Form_State = ClsGlobal._state._insert Or ObjFrmInsertHokm580._Form_State = ClsGlobal._state._Edit) And (grdinfo.RecordCount > 0) Then
                ' Each comparison below treats a DBNull grid cell as 0, so a null Tabaghe cell
                ' against a dialog value of 0 counts as unchanged. When the values match, the
                ' _Modify field is not assigned at all and keeps whatever it held before this
                ' call.
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Tabaghe").Value), 0, grdinfo.CurrentRow.Cells("Tabaghe").Value) <> ObjFrmInsertHokm580.NumTabaghe.Value) Then
                    ' _Tabaghe_Modify takes the dialog's value, not the grid's, so it records the
                    ' new figure the user entered.
                    _Tabaghe_Modify = ObjFrmInsertHokm580.NumTabaghe.Value
                End If
                ' The combo comparisons set later _Modify fields the same way as Tabaghe. Because
                ' IIf returns Object, each one compares the cell against SelectedValue late-bound.
                ' A combo with no selection is compared as it stands; it is not mapped to 0 the
                ' way a null cell is.
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("RotbeShoghli").Value), 0, grdinfo.CurrentRow.Cells("RotbeShoghli").Value) <> ObjFrmInsertHokm580.CmbRotbe.SelectedValue) Then
                    _Rotbe_Modify = ObjFrmInsertHokm580.CmbRotbe.SelectedValue
                End If
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Rank").Value), 0, grdinfo.CurrentRow.Cells("Rank").Value) <> ObjFrmInsertHokm580.CmbRank.SelectedValue) Then
                    _Rank_Modify = ObjFrmInsertHokm580.CmbRank.SelectedValue
                End If
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("RotbeHerfei").Value), 0, grdinfo.CurrentRow.Cells("RotbeHerfei").Value) <> ObjFrmInsertHokm580.CmbRotbeHerfei.SelectedValue) Then
                    _RotbeHerfei_Modify = ObjFrmInsertHokm580.CmbRotbeHerfei.SelectedValue
                End If
                ' GradeRotbe is tracked on every qualifying save, even though later steps may zero
                ' it in the InfoTable for early start dates. Those later steps do not touch
                ' _GradeRotbe_Modify.
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("GradeRotbe").Value), 0, grdinfo.CurrentRow.Cells("GradeRotbe").Value) <> ObjFrmInsertHokm580.NumGeradeRotbe.Value) Then
                    _GradeRotbe_Modify = ObjFrmInsertHokm580.NumGeradeRotbe.Value
                End If

                ' The Tadil trackers run when the row's Show code is at least 973 or the row's
                ' start year is 1397 or later. A null Dtstart is read as "1388/01/01", whose year
                ' part 1388 fails the year test, so such a row needs a Show code of 973 or more.
                ' CDbl on the first four characters requires a stored Dtstart that begins with a
                ' four-digit year.
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Show").Value), 0, grdinfo.CurrentRow.Cells("Show").Value) >= 973 Or CDbl(IIf(IsDBNull(grdinfo.CurrentRow.Cells("Dtstart").Value), "1388/01/01", grdinfo.CurrentRow.Cells("Dtstart").Value).ToString.Substring(0, 4)) >= 1397) Then
                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Score_Tadil").Value), 0, grdinfo.CurrentRow.Cells("Score_Tadil").Value) <> ObjFrmInsertHokm580.NumEmtiazTadil.Value) Then
                        _Score_Tadil_Modify = ObjFrmInsertHokm580.NumEmtiazTadil.Value
                    End If

                    ' Year_Last_Fi_Tadil and the Tadil maximum and last values come from the
                    ' dialog's fields, not from its controls. They reflect whatever the dialog
                    ' worked out before this call.
                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Year_Last_Fi_Tadil").Value), 0, grdinfo.CurrentRow.Cells("Year_Last_Fi_Tadil").Value) <> ObjFrmInsertHokm580._Year_Last_Fi_Tadil) Then
                        _Year_Last_Fi_Tadil_Modify = ObjFrmInsertHokm580._Year_Last_Fi_Tadil
                    End If

                    ' _Max_Score_Tadil_Hokm_Modify records the dialog's maximum as it stood on
                    ' entry. The running-maximum step further down can raise the dialog's field
                    ' after this comparison has already been made.
                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Max_Score_Tadil_Hokm").Value), 0, grdinfo.CurrentRow.Cells("Max_Score_Tadil_Hokm").Value) <> ObjFrmInsertHokm580._Max_Score_Tadil_Hokm) Then
                        _Max_Score_Tadil_Hokm_Modify = ObjFrmInsertHokm580._Max_Score_Tadil_Hokm
                    End If

                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Max_Score_Tadil").Value), 0, grdinfo.CurrentRow.Cells("Max_Score_Tadil").Value) <> ObjFrmInsertHokm580._Max_Score_Tadil) Then
                        _Max_Score_Tadil_Modify = ObjFrmInsertHokm580._Max_Score_Tadil
                    End If

                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Last_Tadil_Hokm").Value), 0, grdinfo.CurrentRow.Cells("Last_Tadil_Hokm").Value) <> ObjFrmInsertHokm580._Last_Tadil_Hokm) Then
                        _Last_Tadil_Hokm_Modify = ObjFrmInsertHokm580._Last_Tadil_Hokm
                    End If
                End If
                ' This uses the same test as the Tadil block, but the year comparison is strict. A
                ' row starting in 1397 with a Show code below 973 updates the Tadil trackers above
                ' but skips these TafavotBandYe98 trackers. From year 1398 on, both blocks run.
                If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Show").Value), 0, grdinfo.CurrentRow.Cells("Show").Value) >= 973 Or CDbl(IIf(IsDBNull(grdinfo.CurrentRow.Cells("Dtstart").Value), "1388/01/01", grdinfo.CurrentRow.Cells("Dtstart").Value).ToString.Substring(0, 4)) > 1397) Then
                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Score_TafavotBandYe98").Value), 0, grdinfo.CurrentRow.Cells("Score_TafavotBandYe98").Value) <> ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98.Value) Then
                        _Score_TafavotBandYe98_Modify = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98.Value
                    End If

                    ' The TafavotBandYe98 trackers mirror the five Tadil trackers one for one:
                    ' score, last fiscal year, both maximums and the last _Hokm value.
                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Year_Last_Fi_TafavotBandYe98").Value), 0, grdinfo.CurrentRow.Cells("Year_Last_Fi_TafavotBandYe98").Value) <> ObjFrmInsertHokm580._Year_Last_Fi_TafavotBandYe98) Then
                        _Year_Last_Fi_TafavotBandYe98_Modify = ObjFrmInsertHokm580._Year_Last_Fi_TafavotBandYe98
                    End If

                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Max_Score_TafavotBandYe98_Hokm").Value), 0, grdinfo.CurrentRow.Cells("Max_Score_TafavotBandYe98_Hokm").Value) <> ObjFrmInsertHokm580._Max_Score_TafavotBandYe98_Hokm) Then
                        _Max_Score_TafavotBandYe98_Hokm_Modify = ObjFrmInsertHokm580._Max_Score_TafavotBandYe98_Hokm
                    End If

                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Max_Score_TafavotBandYe98").Value), 0, grdinfo.CurrentRow.Cells("Max_Score_TafavotBandYe98").Value) <> ObjFrmInsertHokm580._Max_Score_TafavotBandYe98) Then
                        _Max_Score_TafavotBandYe98_Modify = ObjFrmInsertHokm580._Max_Score_TafavotBandYe98
                    End If

                    If (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Last_TafavotBandYe98_Hokm").Value), 0, grdinfo.CurrentRow.Cells("Last_TafavotBandYe98_Hokm").Value) <> ObjFrmInsertHokm580._Last_TafavotBandYe98_Hokm) Then
                        _Last_TafavotBandYe98_Hokm_Modify = ObjFrmInsertHokm580._Last_TafavotBandYe98_Hokm
                    End If
                End If

                ' Tadil and TafavotBandYe98 changes are tracked only for rows whose Shoghl cell is
                ' non-zero, with null counting as zero. A row with no Shoghl never sets
                ' _Tadil_Modify or _TafavotBandYe98_Modify here. The later copy step can still set
                ' them from the InfoTable.
                If ((IIf(IsDBNull(grdinfo.CurrentRow.Cells("Tadil").Value), 0, grdinfo.CurrentRow.Cells("Tadil").Value) <> ObjFrmInsertHokm580.NumTadil.Value) And (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Shoghl").Value), 0, grdinfo.CurrentRow.Cells("Shoghl").Value) <> 0)) Then
                    _Tadil_Modify = ObjFrmInsertHokm580.NumTadil.Value
                End If
                ' Both operands of And are evaluated, so the Shoghl cell is read even when the
                ' TafavotBandYe98 values already match.
                If ((IIf(IsDBNull(grdinfo.CurrentRow.Cells("TafavotBandYe98").Value), 0, grdinfo.CurrentRow.Cells("TafavotBandYe98").Value) <> ObjFrmInsertHokm580.NumTafavotBandYe98.Value) And (IIf(IsDBNull(grdinfo.CurrentRow.Cells("Shoghl").Value), 0, grdinfo.CurrentRow.Cells("Shoghl").Value) <> 0)) Then
                    _TafavotBandYe98_Modify = ObjFrmInsertHokm580.NumTafavotBandYe98.Value
                End If
            End If

            '***************************************************
            '************Update Tb Hokm*************************
            Dim _StrDtStart As String
            ' _Show_Mess holds whether the main write succeeded. It decides which message box
            ' appears and whether _Update_All_Hokm runs.
            Dim _Show_Mess As Boolean
            ' The InfoTable is filled inside the With block, and each value is paired with its
            ' _Update_ flag set to _Yes. A value whose guard fails keeps the InfoTable's default
            ' while its flag is still set.
            Dim _Info As New ClsHokm.InfoTable()
            With _Info
                ' _Per comes from the caller, not from the dialog. The first type branch below can
                ' force it to 0.
                ._Per = _Per
                ._Update_Per = ClsGlobal._Updated._Yes
                ' _DtStart is the text of TxtDtStart as typed. Every date test that follows reads
                ' positions 0 to 3 as the year, 5 to 6 as the month and 8 to 9 as the day, so the
                ' text must be at least ten characters in that layout.
                ._DtStart = ObjFrmInsertHokm580.TxtDtStart.Text
                ._Update_DtStart = ClsGlobal._Updated._Yes
                ._DtEnd = ObjFrmInsertHokm580.TxtDtEnd.Text
                ._Update_DtEnd = ClsGlobal._Updated._Yes
                ' The DBNull and Nothing tests guard combos with no selection. When either holds,
                ' _Rotbe keeps its default, while its _Update_ flag below is still set to _Yes.
                ' Both tests run because And does not short-circuit; this causes no error, since
                ' IsDBNull(Nothing) is simply False.
                If Not IsDBNull(ObjFrmInsertHokm580.CmbRotbe.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbRotbe.SelectedValue) Then
                    ._Rotbe = ObjFrmInsertHokm580.CmbRotbe.SelectedValue
                End If
                ._Update_Rotbe = ClsGlobal._Updated._Yes
                ' The PerfectTalent, Rank and RotbeHerfei combos, and each of their _Hokm twins,
                ' use the same two-test guard and the same unconditional flag.
                If Not IsDBNull(ObjFrmInsertHokm580.CmbPerfectTalent.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbPerfectTalent.SelectedValue) Then
                    ._PerfectTalent = ObjFrmInsertHokm580.CmbPerfectTalent.SelectedValue
                End If
                ._Update_PerfectTalent = ClsGlobal._Updated._Yes
                If Not IsDBNull(ObjFrmInsertHokm580.CmbRotbe_Hokm.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbRotbe_Hokm.SelectedValue) Then
                    ._Rotbe_Hokm = ObjFrmInsertHokm580.CmbRotbe_Hokm.SelectedValue
                End If
                ._Update_Rotbe_Hokm = ClsGlobal._Updated._Yes
                If Not IsDBNull(ObjFrmInsertHokm580.CmbPerfectTalent_Hokm.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbPerfectTalent_Hokm.SelectedValue) Then
                    ._PerfectTalent_Hokm = ObjFrmInsertHokm580.CmbPerfectTalent_Hokm.SelectedValue
                End If
                ._Update_PerfectTalent_Hokm = ClsGlobal._Updated._Yes
                If Not IsDBNull(ObjFrmInsertHokm580.CmbRank.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbRank.SelectedValue) Then
                    ._Rank = ObjFrmInsertHokm580.CmbRank.SelectedValue
                End If
                ._Update_Rank = ClsGlobal._Updated._Yes
                If Not IsDBNull(ObjFrmInsertHokm580.CmbRank_Hokm.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbRank_Hokm.SelectedValue) Then
                    ._Rank_Hokm = ObjFrmInsertHokm580.CmbRank_Hokm.SelectedValue
                End If
                ._Update_Rank_Hokm = ClsGlobal._Updated._Yes
                If Not IsDBNull(ObjFrmInsertHokm580.CmbRotbeHerfei.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbRotbeHerfei.SelectedValue) Then
                    ._RotbeHerfei = ObjFrmInsertHokm580.CmbRotbeHerfei.SelectedValue
                End If
                ._Update_RotbeHerfei = ClsGlobal._Updated._Yes
                If Not IsDBNull(ObjFrmInsertHokm580.CmbRotbeHerfei_Hokm.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.CmbRotbeHerfei_Hokm.SelectedValue) Then
                    ._RotbeHerfei_Hokm = ObjFrmInsertHokm580.CmbRotbeHerfei_Hokm.SelectedValue
                End If
                ._Update_RotbeHerfei_Hokm = ClsGlobal._Updated._Yes
                ' Values read from numeric controls need no guard, because Value always holds a
                ' number.
                ._Tabaghe = ObjFrmInsertHokm580.NumTabaghe.Value
                ._Update_Tabaghe = ClsGlobal._Updated._Yes
                ._Tabaghe_Hokm = ObjFrmInsertHokm580.NumTabaghe_Hokm.Value
                ._Update_Tabaghe_Hokm = ClsGlobal._Updated._Yes
                ._GradeRotbe = ObjFrmInsertHokm580.NumGeradeRotbe.Value
                ._Update_GradeRotbe = ClsGlobal._Updated._Yes
                ._GradeRotbe_Hokm = ObjFrmInsertHokm580.NumGeradeRotbe_Hokm.Value
                ._Update_GradeRotbe_Hokm = ClsGlobal._Updated._Yes
                ' The Course, Post, code-post and Maghamat combo values are copied as
                ' SelectedValue returns them, without the DBNull and Nothing guard used for the
                ' combos above.
                ._Course = ObjFrmInsertHokm580.CmbCourse.SelectedValue
                ._Update_Course = ClsGlobal._Updated._Yes
                ._Course_Hokm = ObjFrmInsertHokm580.CmbCourse_Hokm.SelectedValue
                ._Update_Course_Hokm = ClsGlobal._Updated._Yes
                ' _Post stores the displayed text of CmbNamePost, while _ID_TbPost stores the
                ' selected value of CmbCodePost. The two can disagree if the combos are not kept
                ' in step.
                ._Post = ObjFrmInsertHokm580.CmbNamePost.Text
                ._ID_TbPost = ObjFrmInsertHokm580.CmbCodePost.SelectedValue
                ._CodePost_Calrorio = ObjFrmInsertHokm580.cmbCodePostCalrorio.SelectedValue
                ._Update_CodePost_Calrorio = ClsGlobal._Updated._Yes
                ._Update_Post = ClsGlobal._Updated._Yes
                ' When no type is selected, _Type falls back to 1. The Select Case later reads the
                ' combo itself, while the type checks near the end read _Type, so the two can see
                ' different values when nothing is selected.
                If Not IsDBNull(ObjFrmInsertHokm580.cmbTypeHokm.SelectedValue) And Not IsNothing(ObjFrmInsertHokm580.cmbTypeHokm.SelectedValue) Then
                    ._Type = ObjFrmInsertHokm580.cmbTypeHokm.SelectedValue
                Else
                    ._Type = 1
                End If
                ._Update_Type = ClsGlobal._Updated._Yes

                ' Each allowance is copied from up to four paired controls: NumX into _X,
                ' NumEmtiazX into _Score_X, and the _Hokm versions of both. Every copy sets its
                ' own update flag.
                ._Shoghl = ObjFrmInsertHokm580.NumShoghl.Value
                ._Update_Shoghl = ClsGlobal._Updated._Yes
                ._Score_Shoghl = ObjFrmInsertHokm580.NumEmtiazShoghl.Value
                ._Update_Score_Shoghl = ClsGlobal._Updated._Yes
                ._Shoghl_Hokm = ObjFrmInsertHokm580.NumShoghl_Hokm.Value
                ._Update_Shoghl_Hokm = ClsGlobal._Updated._Yes
                ._Score_Shoghl_Hokm = ObjFrmInsertHokm580.NumEmtiazShoghl_Hokm.Value
                ._Update_Score_Shoghl_Hokm = ClsGlobal._Updated._Yes
                ._KhGang = ObjFrmInsertHokm580.NumKhGang.Value
                ._Update_KhGang = ClsGlobal._Updated._Yes
                ._Score_KhGang = ObjFrmInsertHokm580.NumEmtiazKhGang.Value
                ._Update_Score_KhGang = ClsGlobal._Updated._Yes
                ._KhGang_Hokm = ObjFrmInsertHokm580.NumKhGang_Hokm.Value
                ._Update_KhGang_Hokm = ClsGlobal._Updated._Yes
                ._Score_KhGang_Hokm = ObjFrmInsertHokm580.NumEmtiazKhGang_Hokm.Value
                ._Update_Score_KhGang_Hokm = ClsGlobal._Updated._Yes
                ._FogholAdeNeshanhaiDolai = ObjFrmInsertHokm580.NumFogholAdeNeshanhaiDolai.Value
                ._Update_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
                ._Score_FogholAdeNeshanhaiDolai = ObjFrmInsertHokm580.NumEmtiazFogholAdeNeshanhaiDolai.Value
                ._Update_Score_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
                ._FogholAdeNeshanhaiDolai_Hokm = ObjFrmInsertHokm580.NumFogholAdeNeshanhaiDolai_Hokm.Value
                ._Update_FogholAdeNeshanhaiDolai_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholAdeNeshanhaiDolai_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value
                ._Update_Score_FogholAdeNeshanhaiDolai_Hokm = ClsGlobal._Updated._Yes
                ' KaheshNashiazAjraie is subtracted, not added, in both MSum totals below.
                ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ObjFrmInsertHokm580.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value
                ._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = ObjFrmInsertHokm580.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value
                ._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = ClsGlobal._Updated._Yes
                ._HadeaghlDaryafti = ObjFrmInsertHokm580.NumHadeaghalDaryafti.Value
                ._Update_HadeaghlDaryafti = ClsGlobal._Updated._Yes
                ._HadeaghlDaryafti_Hokm = ObjFrmInsertHokm580.NumHadeaghalDaryafti_Hokm.Value
                ._Update_HadeaghlDaryafti_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeModiriat = ObjFrmInsertHokm580.NumFogholadeModiriat.Value
                ._Update_FogholadeModiriat = ClsGlobal._Updated._Yes
                ._Score_FogholadeModiriat = ObjFrmInsertHokm580.NumEmtiazFogholadeModiriat.Value
                ._Update_Score_FogholadeModiriat = ClsGlobal._Updated._Yes
                ._FogholadeModiriat_Hokm = ObjFrmInsertHokm580.NumFogholadeModiriat_Hokm.Value
                ._Update_FogholadeModiriat_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeModiriat_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeModiriat_Hokm.Value
                ._Update_Score_FogholadeModiriat_Hokm = ClsGlobal._Updated._Yes
                ._Shaghel = ObjFrmInsertHokm580.NumShaghel.Value
                ._Update_Shaghel = ClsGlobal._Updated._Yes
                ._Score_Shaghel = ObjFrmInsertHokm580.NumEmtiazShaghel.Value
                ._Update_Score_Shaghel = ClsGlobal._Updated._Yes
                ._Shaghel_Hokm = ObjFrmInsertHokm580.NumShaghel_Hokm.Value
                ._Update_Shaghel_Hokm = ClsGlobal._Updated._Yes
                ._Score_Shaghel_Hokm = ObjFrmInsertHokm580.NumEmtiazShaghel_Hokm.Value
                ._Update_Score_Shaghel_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeSakhtiKar = ObjFrmInsertHokm580.NumFogholadeSakhtiKar.Value
                ._Update_FogholadeSakhtiKar = ClsGlobal._Updated._Yes
                ._Score_FogholadeSakhtiKar = ObjFrmInsertHokm580.NumEmtiazFogholadeSakhtiKar.Value
                ._Update_Score_FogholadeSakhtiKar = ClsGlobal._Updated._Yes
                ._FogholadeSakhtiKar_Hokm = ObjFrmInsertHokm580.NumFogholadeSakhtiKar_Hokm.Value
                ._Update_FogholadeSakhtiKar_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeSakhtiKar_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeSakhtiKar_Hokm.Value
                ._Update_Score_FogholadeSakhtiKar_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh = ObjFrmInsertHokm580.NumTafavotTatbigh.Value
                ._Update_TafavotTatbigh = ClsGlobal._Updated._Yes

                ' The Maghamat fields follow the same current/_Hokm pairing. _Post_Maghamat and
                ' _Post_Maghamat_Hokm take combo values rather than numbers.
                ._TafavotTatbigh_Maghamat = ObjFrmInsertHokm580.numTafavotTatbigh_Maghamat.Value
                ._Update_TafavotTatbigh_Maghamat = ClsGlobal._Updated._Yes
                ._Post_Maghamat = ObjFrmInsertHokm580.CmbPost_Maghamat.SelectedValue
                ._Update_Post_Maghamat = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_Hokm = ObjFrmInsertHokm580.NumTafavotTatbigh_Hokm.Value
                ._Update_TafavotTatbigh_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_Maghamat_Hokm = ObjFrmInsertHokm580.NumTafavotTatbigh_Maghamat_Hokm.Value
                ._Update_TafavotTatbigh_Maghamat_Hokm = ClsGlobal._Updated._Yes
                ._Post_Maghamat_Hokm = ObjFrmInsertHokm580.CmbPost_Maghamat_Hokm.SelectedValue
                ._Update_Post_Maghamat_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeIsargari = ObjFrmInsertHokm580.NumFogholadeIsargari.Value
                ._Update_FogholadeIsargari = ClsGlobal._Updated._Yes
                ._Score_FogholadeIsargari = ObjFrmInsertHokm580.NumEmtiazFogholadeIsargari.Value
                ._Update_Score_FogholadeIsargari = ClsGlobal._Updated._Yes
                ._FogholadeIsargari_Hokm = ObjFrmInsertHokm580.NumFogholadeIsargari_Hokm.Value
                ._Update_FogholadeIsargari_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeIsargari_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeIsargari_Hokm.Value
                ._Update_Score_FogholadeIsargari_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeShoghl = ObjFrmInsertHokm580.NumFogholAdeShoghl.Value
                ._Update_FogholadeShoghl = ClsGlobal._Updated._Yes
                ._Score_FogholadeShoghl = ObjFrmInsertHokm580.NumEmtiazFogholAdeShoghl.Value
                ._Update_Score_FogholadeShoghl = ClsGlobal._Updated._Yes
                ._FogholadeShoghl_Hokm = ObjFrmInsertHokm580.NumFogholAdeShoghl_Hokm.Value
                ._Update_FogholadeShoghl_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeShoghl_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholAdeShoghl_Hokm.Value
                ._Update_Score_FogholadeShoghl_Hokm = ClsGlobal._Updated._Yes
                ._Vige = ObjFrmInsertHokm580.NumFogholadeVige.Value
                ._Update_Vige = ClsGlobal._Updated._Yes
                ._Score_Vige = ObjFrmInsertHokm580.NumEmtiazFogholadeVige.Value
                ._Update_Score_Vige = ClsGlobal._Updated._Yes
                ._Vige_Hokm = ObjFrmInsertHokm580.NumFogholadeVige_Hokm.Value
                ._Update_Vige_Hokm = ClsGlobal._Updated._Yes
                ._Score_Vige_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeVige_Hokm.Value
                ._Update_Score_Vige_Hokm = ClsGlobal._Updated._Yes
                ._RotbeBandi = ObjFrmInsertHokm580.NumFogholadeRotbeBandi.Value
                ._Update_RotbeBandi = ClsGlobal._Updated._Yes
                ._Score_RotbeBandi = ObjFrmInsertHokm580.NumEmtiazFogholadeRotbeBandi.Value
                ._Update_Score_RotbeBandi = ClsGlobal._Updated._Yes
                ._RotbeBandi_Hokm = ObjFrmInsertHokm580.NumFogholadeRotbeBandi_Hokm.Value
                ._Update_RotbeBandi_Hokm = ClsGlobal._Updated._Yes
                ._Score_RotbeBandi_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeRotbeBandi_Hokm.Value
                ._Update_Score_RotbeBandi_Hokm = ClsGlobal._Updated._Yes
                ' _Calculated_Parameter stores what FrmMain._Write_Parameter_Calculate returns for
                ' the Form580 calculator selection. The saved record therefore carries the
                ' settings in force when it was written.
                ._Calculated_Parameter = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                ._Tadil = ObjFrmInsertHokm580.NumTadil.Value
                ._Update_Tadil = ClsGlobal._Updated._Yes
                ._Score_Tadil = ObjFrmInsertHokm580.NumEmtiazTadil.Value
                ._Update_Score_Tadil = ClsGlobal._Updated._Yes
                ._Tadil_Hokm = ObjFrmInsertHokm580.NumTadil_Hokm.Value
                ._Update_Tadil_Hokm = ClsGlobal._Updated._Yes
                ._Score_Tadil_Hokm = ObjFrmInsertHokm580.NumEmtiazTadil_Hokm.Value
                ._Update_Score_Tadil_Hokm = ClsGlobal._Updated._Yes
                ._TafavotBandYe98 = ObjFrmInsertHokm580.NumTafavotBandYe98.Value
                ._Update_TafavotBandYe98 = ClsGlobal._Updated._Yes
                ._Score_TafavotBandYe98 = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98.Value
                ._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes
                ._TafavotBandYe98_Hokm = ObjFrmInsertHokm580.NumTafavotBandYe98_Hokm.Value
                ._Update_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes
                ._Score_TafavotBandYe98_Hokm = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98_Hokm.Value
                ._Update_Score_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes
                ' These lines fill the amounts stored per record. Isargari51 and MabeoTefavote are
                ' later added into the totals, while Aelemandi, Olad and BadiAbohava are stored
                ' but appear in neither MSum total.
                ._MabeoTefavoteT2BandZM87Isaragran = ObjFrmInsertHokm580.NumMabeoTefavoteT2BandZM87Isaragran.Value
                ._Update_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes
                ._MabeoTefavoteT2BandZM87Isaragran_Hokm = ObjFrmInsertHokm580.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value
                ._Update_MabeoTefavoteT2BandZM87Isaragran_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeIsargari51 = ObjFrmInsertHokm580.NumIsargari51.Value
                ._Update_FogholadeIsargari51 = ClsGlobal._Updated._Yes
                ._FogholadeIsargari51_Hokm = ObjFrmInsertHokm580.NumIsargari51_Hokm.Value
                ._Update_FogholadeIsargari51_Hokm = ClsGlobal._Updated._Yes
                ._Aelemandi = ObjFrmInsertHokm580.NumAeleMandi.Value
                ._Update_Aelemandi = ClsGlobal._Updated._Yes
                ._Score_Aelemandi = ObjFrmInsertHokm580.NumEmtiazAeleMandi.Value
                ._Update_Score_Aelemandi = ClsGlobal._Updated._Yes
                ._Aelemandi_Hokm = ObjFrmInsertHokm580.NumAeleMandi_Hokm.Value
                ._Update_Aelemandi_Hokm = ClsGlobal._Updated._Yes
                ._Score_Aelemandi_Hokm = ObjFrmInsertHokm580.NumEmtiazAeleMandi_Hokm.Value
                ._Update_Score_Aelemandi_Hokm = ClsGlobal._Updated._Yes
                ._Olad = ObjFrmInsertHokm580.NumOlad.Value
                ._Update_Olad = ClsGlobal._Updated._Yes
                ._Score_Olad = ObjFrmInsertHokm580.NumEmtiazOlad.Value
                ._Update_Score_Olad = ClsGlobal._Updated._Yes
                ._Olad_Hokm = ObjFrmInsertHokm580.NumOlad_Hokm.Value
                ._Update_Olad_Hokm = ClsGlobal._Updated._Yes
                ._Score_Olad_Hokm = ObjFrmInsertHokm580.NumEmtiazOlad_Hokm.Value
                ._Update_Score_Olad_Hokm = ClsGlobal._Updated._Yes
                ._BadiAbohava = ObjFrmInsertHokm580.NumBadiAboHava.Value
                ._Update_BadiAbohava = ClsGlobal._Updated._Yes
                ._BadiAbohava_Hokm = ObjFrmInsertHokm580.NumBadiAboHava_Hokm.Value
                ._Update_BadiAbohava_Hokm = ClsGlobal._Updated._Yes
                ' NumTafavotTatbigh_Yearly and its _Hokm twin are routed into one year column,
                ' chosen by the year part of DtStart. A year of 1403 or later fills the 1403 pair;
                ' 1402, 1401, 1400 and 1399 each fill their own pair; every other column gets 0.
                ' For a start year of 1401, only the two _1401 fields carry the value. Before
                ' 1399, all ten fields stay 0.
                ._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = IIf(CDbl(._DtStart.Substring(0, 4)) >= 1403, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly_Hokm.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_J_1_B_Alef_T_12_1403 = IIf(CDbl(._DtStart.Substring(0, 4)) >= 1403, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = IIf(CDbl(._DtStart.Substring(0, 4)) = 1402, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly_Hokm.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_J_1_B_Alef_T_12_1402 = IIf(CDbl(._DtStart.Substring(0, 4)) = 1402, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = ClsGlobal._Updated._Yes

                ' IIf evaluates both arms, so the control value and the CDbl conversion run for
                ' every year column, even when the result is 0.
                ._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = IIf(CDbl(._DtStart.Substring(0, 4)) = 1401, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly_Hokm.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_J_1_B_Alef_T_12_1401 = IIf(CDbl(._DtStart.Substring(0, 4)) = 1401, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = ClsGlobal._Updated._Yes

                ._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = IIf(CDbl(._DtStart.Substring(0, 4)) = 1400, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly_Hokm.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_J_1_B_Alef_T_12_1400 = IIf(CDbl(._DtStart.Substring(0, 4)) = 1400, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes


                ._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = IIf(CDbl(._DtStart.Substring(0, 4)) = 1399, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly_Hokm.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbigh_J_1_B_Alef_T_12_1399 = IIf(CDbl(._DtStart.Substring(0, 4)) = 1399, ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly.Value, 0)
                ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = ClsGlobal._Updated._Yes
                ' The Tarmim, Takhassosi, Khas, MashaghelKhadamati and HemayatGhazai amounts are
                ' always stored. Whether they count toward MSum depends on the ClsGlobal switches
                ' and start dates tested below.
                ._Tarmim = ObjFrmInsertHokm580.NumTarmim.Value
                ._Update_Tarmim = ClsGlobal._Updated._Yes
                ._Score_Tarmim = ObjFrmInsertHokm580.NumEmtiazTarmim.Value
                ._Update_Score_Tarmim = ClsGlobal._Updated._Yes
                ._Tarmim_Hokm = ObjFrmInsertHokm580.NumTarmim_Hokm.Value
                ._Update_Tarmim_Hokm = ClsGlobal._Updated._Yes
                ._Score_Tarmim_Hokm = ObjFrmInsertHokm580.NumEmtiazTarmim_Hokm.Value
                ._Update_Score_Tarmim_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeTakhassosi = ObjFrmInsertHokm580.NumFogholadeTakhassosi.Value
                ._Update_FogholadeTakhassosi = ClsGlobal._Updated._Yes
                ._Score_FogholadeTakhassosi = ObjFrmInsertHokm580.NumEmtiazFogholadeTakhassosi.Value
                ._Update_Score_FogholadeTakhassosi = ClsGlobal._Updated._Yes
                ._FogholadeTakhassosi_Hokm = ObjFrmInsertHokm580.NumFogholadeTakhassosi_Hokm.Value
                ._Update_FogholadeTakhassosi_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeTakhassosi_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeTakhassosi_Hokm.Value
                ._Update_Score_FogholadeTakhassosi_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeKhas = ObjFrmInsertHokm580.NumFogholadeKhas.Value
                ._Update_FogholadeKhas = ClsGlobal._Updated._Yes
                ._Score_FogholadeKhas = ObjFrmInsertHokm580.NumEmtiazFogholadeKhas.Value
                ._Update_Score_FogholadeKhas = ClsGlobal._Updated._Yes
                ._FogholadeKhas_Hokm = ObjFrmInsertHokm580.NumFogholadeKhas_Hokm.Value
                ._Update_FogholadeKhas_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeKhas_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeKhas_Hokm.Value
                ._Update_Score_FogholadeKhas_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeMashaghelKhadamati = ObjFrmInsertHokm580.NumFogholadeMashaghelKhadamati.Value
                ._Update_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes
                ._Score_FogholadeMashaghelKhadamati = ObjFrmInsertHokm580.NumEmtiazFogholadeMashaghelKhadamati.Value
                ._Update_Score_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes
                ._FogholadeMashaghelKhadamati_Hokm = ObjFrmInsertHokm580.NumFogholadeMashaghelKhadamati_Hokm.Value
                ._Update_FogholadeMashaghelKhadamati_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeMashaghelKhadamati_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value
                ._Update_Score_FogholadeMashaghelKhadamati_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbighSal90_Hokm = ObjFrmInsertHokm580.NumTafavotTatbighSal90_Hokm.Value
                ._Update_TafavotTatbighSal90_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbighSal90 = ObjFrmInsertHokm580.NumTafavotTatbighSal90.Value
                ._Update_TafavotTatbighSal90 = ClsGlobal._Updated._Yes
                ._TafavotTatbighKalanshahr_Hokm = ObjFrmInsertHokm580.NumTafavotTatbighKalanshahr_Hokm.Value
                ._Update_TafavotTatbighKalanshahr_Hokm = ClsGlobal._Updated._Yes
                ._TafavotTatbighKalanshahr = ObjFrmInsertHokm580.NumTafavotTatbighKalanshahr.Value
                ._Update_TafavotTatbighKalanshahr = ClsGlobal._Updated._Yes
                ._FogholadeHemayatGhazai = ObjFrmInsertHokm580.NumFogholadeHemayatGhazai.Value
                ._Update_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes
                ._Score_FogholadeHemayatGhazai = ObjFrmInsertHokm580.NumEmtiazFogholadeHemayatGhazai.Value
                ._Update_Score_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes
                ._FogholadeHemayatGhazai_Hokm = ObjFrmInsertHokm580.NumFogholadeHemayatGhazai_Hokm.Value
                ._Update_FogholadeHemayatGhazai_Hokm = ClsGlobal._Updated._Yes
                ._Score_FogholadeHemayatGhazai_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeHemayatGhazai_Hokm.Value
                ._Update_Score_FogholadeHemayatGhazai_Hokm = ClsGlobal._Updated._Yes
                ' ToseaYafteh is taken from the NumTosea controls. It is stored but appears in
                ' neither MSum total.
                ._ToseaYafteh = ObjFrmInsertHokm580.NumTosea.Value
                ._Update_ToseaYafteh = ClsGlobal._Updated._Yes
                ._ToseaYafteh_Hokm = ObjFrmInsertHokm580.NumTosea_Hokm.Value
                ._Update_ToseaYafteh_Hokm = ClsGlobal._Updated._Yes
                ' _Load_From_Personli is always 1 on this save path.
                ._Load_From_Personli = 1
                ._Update_Load_From_Personli = ClsGlobal._Updated._Yes
                ' The BandZ score values here are paired with flags named without Score_; for
                ' example, _Score_FogholadeModiriat_BandZ goes with
                ' _Update_FogholadeModiriat_BandZ. The current-side _Update_Score_..._BandZ flags
                ' are set after the Select Case.
                ._Score_FogholadeModiriat_BandZ = ObjFrmInsertHokm580.NumEmtiazFogholadeModiriat_BandZ.Value
                ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes

                ._FogholadeModiriat_BandZ = ObjFrmInsertHokm580.NumFogholadeModiriat_BandZ.Value
                ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                ._Score_FogholadeModiriat_BandZ_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholadeModiriat_BandZ_Hokm.Value
                ._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes

                ._FogholadeModiriat_BandZ_Hokm = ObjFrmInsertHokm580.NumFogholadeModiriat_BandZ_Hokm.Value
                ._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes

                ._Score_FogholadeShoghl_BandZ = ObjFrmInsertHokm580.NumEmtiazFogholAdeShoghl_BandZ.Value
                ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                ._FogholadeShoghl_BandZ = ObjFrmInsertHokm580.NumFogholAdeShoghl_BandZ.Value
                ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                ._Score_FogholadeShoghl_BandZ_Hokm = ObjFrmInsertHokm580.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value
                ._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes
                ._FogholadeShoghl_BandZ_Hokm = ObjFrmInsertHokm580.NumFogholAdeShoghl_BandZ_Hokm.Value
                ._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes

                ' BandZ is stored as 1 when the checkbox is ticked and 0 otherwise.
                ._BandZ = IIf(ObjFrmInsertHokm580.Ckb_BandZ.Checked = True, 1, 0)
                ._Update_BandZ = ClsGlobal._Updated._Yes

                ' _Var_Type_For_Form is a form-level value. It is written here, again in both type
                ' branches and on the second save path, so the record and the later header
                ' searches use the same value.
                ._Type_For_Form_Hokm = _Var_Type_For_Form
                ._Update_Type_For_Form_Hokm = ClsGlobal._Updated._Yes
                ' The dialog's last-fiscal-year fields for Tadil and TafavotBandYe98 are copied
                ' here and again after the Select Case. Whatever branch runs, the InfoTable ends
                ' with the dialog's figures.
                ._Year_Last_Fi_Tadil = ObjFrmInsertHokm580._Year_Last_Fi_Tadil
                ._Update_Year_Last_Fi_Tadil = ClsGlobal._Updated._Yes
                ._Year_Last_Fi_TafavotBandYe98 = ObjFrmInsertHokm580._Year_Last_Fi_TafavotBandYe98
                ._Update_Year_Last_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes
                '#######################################################################################################################################
                '#######################################################################################################################################
                '#######################################################################################################################################
                ._MSum = ObjFrmInsertHokm580.NumTafavotTatbigh.Value + CLng(ObjFrmInsertHokm580.NumShoghl.Value) + CLng(ObjFrmInsertHokm580.NumFogholAdeNeshanhaiDolai.Value) - CLng(ObjFrmInsertHokm580.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value) + CLng(ObjFrmInsertHokm580.NumKhGang.Value) + ObjFrmInsertHokm580.NumFogholadeModiriat.Value + CLng(ObjFrmInsertHokm580.NumShaghel.Value) + ObjFrmInsertHokm580.NumFogholadeSakhtiKar.Value + ObjFrmInsertHokm580.NumFogholadeIsargari.Value + ObjFrmInsertHokm580.NumFogholAdeShoghl.Value + ObjFrmInsertHokm580.NumFogholadeVige.Value + ObjFrmInsertHokm580.NumIsargari51.Value + CLng(ObjFrmInsertHokm580.NumTadil.Value) + CLng(ObjFrmInsertHokm580.NumTafavotBandYe98.Value) + ObjFrmInsertHokm580.NumMabeoTefavoteT2BandZM87Isaragran.Value + ObjFrmInsertHokm580.NumHadeaghalDaryafti.Value + ObjFrmInsertHokm580.numTafavotTatbigh_Maghamat.Value
                ' RotbeBandi joins MSum whenever its ClsGlobal switch is on; it has no date gate.
                If ClsGlobal._Form580_RotbeBandi_Show Then
                    ._MSum += ObjFrmInsertHokm580.NumFogholadeRotbeBandi.Value
                End If
                ' The yearly amount joins MSum only when the start year is above 1400. A 1400
                ' start stores the amount in its _1400 column but leaves it out of MSum.
                If CDbl(ObjFrmInsertHokm580.TxtDtStart.Text.Substring(0, 4)) > 1400 And ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                    ._MSum += ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly.Value
                End If
                ' Each date gate packs DtStart into a yyyymmdd number: year times 10000, plus
                ' month times 100, plus day. "1388/01/01" gives 13880101. An item counts only when
                ' its switch is on and this number is at or past the matching _From_Date, which
                ' must use the same packing for the comparison to work. And does not
                ' short-circuit, so the Substring calls run even when the switch is off.
                If (ClsGlobal._Form580_Tarmim And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_Tarmim_From_Date)) Then
                    ._MSum += ObjFrmInsertHokm580.NumTarmim.Value
                End If
                If (ClsGlobal._Form580_FogholadeTakhassosi_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeTakhassosi_From_Date)) Then
                    ._MSum += ObjFrmInsertHokm580.NumFogholadeTakhassosi.Value
                End If
                If (ClsGlobal._Form580_FogholadeKhas_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeKhas_From_Date)) Then
                    ._MSum += ObjFrmInsertHokm580.NumFogholadeKhas.Value
                End If
                If (ClsGlobal._Form580_FogholadeMashaghelKhadamati_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeMashaghelKhadamati_From_Date)) Then
                    ._MSum += ObjFrmInsertHokm580.NumFogholadeMashaghelKhadamati.Value
                End If
                ' HemayatGhazai uses the same kind of gate. It appears in MSum only, with no
                ' counterpart in MSum_Hokm below.
                If (ClsGlobal._Form580_FogholadeHemayatGhazaei_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeHemayatGhazaei_From_Date)) Then
                    ._MSum += ObjFrmInsertHokm580.NumFogholadeHemayatGhazai.Value
                End If
                ' _Update_MSum is set once after all optional terms are in, so the stored total
                ' includes every gate that passed.
                ._Update_MSum = ClsGlobal._Updated._Yes
                '#############################################################
                '#############################################################
                '#######################################################################################################################################
                '#######################################################################################################################################
                '#######################################################################################################################################
                ._MSum_Hokm = ObjFrmInsertHokm580.NumTafavotTatbigh_Hokm.Value + CLng(ObjFrmInsertHokm580.NumShoghl_Hokm.Value) + CLng(ObjFrmInsertHokm580.NumFogholAdeNeshanhaiDolai_Hokm.Value) - CLng(ObjFrmInsertHokm580.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value) + CLng(ObjFrmInsertHokm580.NumKhGang_Hokm.Value) + ObjFrmInsertHokm580.NumFogholadeModiriat_Hokm.Value + CLng(ObjFrmInsertHokm580.NumShaghel_Hokm.Value) + ObjFrmInsertHokm580.NumFogholadeSakhtiKar_Hokm.Value + ObjFrmInsertHokm580.NumFogholadeIsargari_Hokm.Value + ObjFrmInsertHokm580.NumFogholAdeShoghl_Hokm.Value + ObjFrmInsertHokm580.NumFogholadeVige_Hokm.Value + ObjFrmInsertHokm580.NumIsargari51_Hokm.Value + CLng(ObjFrmInsertHokm580.NumTadil_Hokm.Value) + CLng(ObjFrmInsertHokm580.NumTafavotBandYe98_Hokm.Value) + ObjFrmInsertHokm580.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value + ObjFrmInsertHokm580.NumHadeaghalDaryafti_Hokm.Value + ObjFrmInsertHokm580.NumTafavotTatbigh_Maghamat_Hokm.Value
                ._MSum_Hokm += ObjFrmInsertHokm580.NumFogholadeRotbeBandi_Hokm.Value
                '##*************************************************
                ._MSum_Hokm += ObjFrmInsertHokm580.NumTafavotTatbigh_Yearly_Hokm.Value
                '##*************************************************
                ._MSum_Hokm += ObjFrmInsertHokm580.NumTarmim_Hokm.Value
                '##*************************************************
                ._MSum_Hokm += ObjFrmInsertHokm580.NumFogholadeTakhassosi_Hokm.Value
                '##*************************************************
                ._MSum_Hokm += ObjFrmInsertHokm580.NumFogholadeKhas_Hokm.Value
                '##*************************************************
                ._MSum_Hokm += ObjFrmInsertHokm580.NumFogholadeMashaghelKhadamati_Hokm.Value
                ' This flag is set here, and the first type branch sets it again without changing
                ' the value.
                ._Update_MSum_Hokm = ClsGlobal._Updated._Yes
                '#######################################################################################################################################
                '#######################################################################################################################################
                '#######################################################################################################################################
                ._Id_TbPrs = CStr(_Nserial)
                ._ID_TbH580 = CStr(_Nserial_TbH580)
                ._Id_TbHokm = ObjFrmInsertHokm580._Serial_TbHokm
                ._Sal = ObjFrmInsertHokm580.NumSal.Value
                ._Update_Sal = ClsGlobal._Updated._Yes
                ' A combo with no selection (SelectedIndex -1) stores 0. IIf still reads
                ' SelectedValue first, but discards it.
                ._Raste = IIf(ObjFrmInsertHokm580.CmbRaste.SelectedIndex = -1, 0, ObjFrmInsertHokm580.CmbRaste.SelectedValue)
                ._Update_Raste = ClsGlobal._Updated._Yes
                ._Raste_Hokm = IIf(ObjFrmInsertHokm580.CmbRaste_Hokm.SelectedIndex = -1, 0, ObjFrmInsertHokm580.CmbRaste_Hokm.SelectedValue)
                ._Update_Raste_Hokm = ClsGlobal._Updated._Yes
                ' This Select Case reads the combo directly, and any type not named in a Case
                ' leaves the InfoTable as built. For _BedoneHoghogh_Variz_No and _Ghebat, it
                ' zeroes most current-side amounts, the Vige and RotbeBandi scores, and all BandZ
                ' fields including their _Hokm versions, and it sets MSum to 0. The other _Hokm
                ' amounts and MSum_Hokm keep their values.
                Select Case ObjFrmInsertHokm580.cmbTypeHokm.SelectedValue
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No, ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat
                        ' Zeroing _Shoghl here also stops both tracker-copy blocks further down,
                        ' since both require a non-zero _Shoghl.
                        ._Shoghl = 0
                        ._Update_Shoghl = ClsGlobal._Updated._Yes
                        ._KhGang = 0
                        ._Update_KhGang = ClsGlobal._Updated._Yes
                        ._FogholAdeNeshanhaiDolai = 0
                        ._Update_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
                        ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0
                        ._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                        ._HadeaghlDaryafti = 0
                        ._Update_HadeaghlDaryafti = ClsGlobal._Updated._Yes
                        ._FogholadeModiriat = 0
                        ._Update_FogholadeModiriat = ClsGlobal._Updated._Yes
                        ._Shaghel = 0
                        ._Update_Shaghel = ClsGlobal._Updated._Yes
                        ._FogholadeSakhtiKar = 0
                        ._Update_FogholadeSakhtiKar = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh = 0
                        ._Update_TafavotTatbigh = ClsGlobal._Updated._Yes
                        ._FogholadeIsargari = 0
                        ._Update_FogholadeIsargari = ClsGlobal._Updated._Yes
                        ._FogholadeShoghl = 0
                        ._Update_FogholadeShoghl = ClsGlobal._Updated._Yes
                        ._Vige = 0
                        ._Update_Vige = ClsGlobal._Updated._Yes
                        ._Score_Vige = 0
                        ._Update_Score_Vige = ClsGlobal._Updated._Yes
                        ._Score_RotbeBandi = 0
                        ._Update_Score_RotbeBandi = ClsGlobal._Updated._Yes
                        ._FogholadeIsargari51 = 0
                        ._Update_FogholadeIsargari51 = ClsGlobal._Updated._Yes
                        ._Tadil = 0
                        ._Update_Tadil = ClsGlobal._Updated._Yes
                        ._TafavotBandYe98 = 0
                        ._Update_TafavotBandYe98 = ClsGlobal._Updated._Yes
                        ._MabeoTefavoteT2BandZM87Isaragran = 0
                        ._Update_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1403 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1402 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1401 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1400 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1399 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = ClsGlobal._Updated._Yes
                        ._RotbeBandi = 0
                        ._Update_RotbeBandi = ClsGlobal._Updated._Yes
                        ._Tarmim = 0
                        ._Update_Tarmim = ClsGlobal._Updated._Yes
                        ._FogholadeTakhassosi = 0
                        ._Update_FogholadeTakhassosi = ClsGlobal._Updated._Yes
                        ._FogholadeKhas = 0
                        ._Update_FogholadeKhas = ClsGlobal._Updated._Yes
                        ._FogholadeMashaghelKhadamati = 0
                        ._Update_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes
                        ._TafavotTatbighSal90 = 0
                        ._Update_TafavotTatbighSal90 = ClsGlobal._Updated._Yes
                        ._TafavotTatbighKalanshahr = 0
                        ._Update_TafavotTatbighKalanshahr = ClsGlobal._Updated._Yes
                        ._FogholadeHemayatGhazai = 0
                        ._Update_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes
                        ._Score_FogholadeModiriat_BandZ = 0
                        ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                        ._FogholadeModiriat_BandZ = 0
                        ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                        ._Score_FogholadeModiriat_BandZ_Hokm = 0
                        ._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._FogholadeModiriat_BandZ_Hokm = 0
                        ._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._Score_FogholadeShoghl_BandZ = 0
                        ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                        ._FogholadeShoghl_BandZ = 0
                        ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                        ._Score_FogholadeShoghl_BandZ_Hokm = 0
                        ._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._FogholadeShoghl_BandZ_Hokm = 0
                        ._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._BandZ = 0
                        ._Update_BandZ = ClsGlobal._Updated._Yes

                        ._Type_For_Form_Hokm = _Var_Type_For_Form
                        ._Update_Type_For_Form_Hokm = ClsGlobal._Updated._Yes

                        ' MSum becomes 0 for these types on the _ByCodepardakht path. The other
                        ' path rebuilds it from the now-zeroed fields, which can still leave terms
                        ' this branch did not clear.
                        ._MSum = 0
                        ._Update_MSum = ClsGlobal._Updated._Yes
                        ' _Update_MSum_Hokm is set without changing MSum_Hokm, so the
                        ' control-based _Hokm total built above is what goes out for these types.
                        ._Update_MSum_Hokm = ClsGlobal._Updated._Yes
                        ' When the type differs from _BedoneHoghogh_Variz_Full_None_View_Fi, _Per
                        ' becomes 0. Otherwise _Post is set to 0 and _Per keeps the caller's
                        ' value.
                        If ObjFrmInsertHokm580.cmbTypeHokm.SelectedValue <> ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Then
                            ._Per = 0
                        Else
                            ._Post = 0
                        End If
                        ._Update_Per = ClsGlobal._Updated._Yes
                        ' The last-fiscal-year values are reassigned from the dialog here, the
                        ' same values copied earlier.
                        ._Year_Last_Fi_Tadil = ObjFrmInsertHokm580._Year_Last_Fi_Tadil
                        ._Year_Last_Fi_TafavotBandYe98 = ObjFrmInsertHokm580._Year_Last_Fi_TafavotBandYe98
                        ._Update_Year_Last_Fi_Tadil = ClsGlobal._Updated._Yes
                        ._Update_Year_Last_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes
                    ' For _AzKarOftadegi, the current-side allowances are zeroed, apart from
                    ' Shoghl, Shaghel and FogholadeModiriat. The _Hokm side is cleared only when
                    ' the dialog's GrpHokm group is enabled. MSum is not touched, so on the
                    ' _ByCodepardakht path it keeps the control-based total, while the other path
                    ' recomputes it from these zeroed fields.
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi
                        ._FogholadeShoghl = 0
                        ._KhGang = 0
                        ._FogholAdeNeshanhaiDolai = 0
                        ._FogholadeIsargari = 0
                        ._FogholadeSakhtiKar = 0
                        ._Tadil = 0
                        ._TafavotBandYe98 = 0
                        ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0
                        ._FogholadeIsargari51 = 0
                        ._MabeoTefavoteT2BandZM87Isaragran = 0
                        ._BadiAbohava = 0
                        ._ToseaYafteh = 0
                        ._Vige = 0
                        ._HadeaghlDaryafti = 0
                        ._TafavotTatbigh = 0
                        ._TafavotTatbigh_Maghamat = 0
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1403 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1402 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1401 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1400 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                        ._TafavotTatbigh_J_1_B_Alef_T_12_1399 = 0
                        ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = ClsGlobal._Updated._Yes
                        ._RotbeBandi = 0
                        ._Update_RotbeBandi = ClsGlobal._Updated._Yes
                        ._Tarmim = 0
                        ._Update_Tarmim = ClsGlobal._Updated._Yes
                        ._FogholadeTakhassosi = 0
                        ._Update_FogholadeTakhassosi = ClsGlobal._Updated._Yes
                        ._FogholadeKhas = 0
                        ._Update_FogholadeKhas = ClsGlobal._Updated._Yes
                        ._FogholadeMashaghelKhadamati = 0
                        ._Update_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes
                        ._TafavotTatbighSal90 = 0
                        ._Update_TafavotTatbighSal90 = ClsGlobal._Updated._Yes
                        ._TafavotTatbighKalanshahr = 0
                        ._Update_TafavotTatbighKalanshahr = ClsGlobal._Updated._Yes
                        ._FogholadeHemayatGhazai = 0
                        ._Update_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes

                        ' The _Update_ flags for the values zeroed at the start of this Case are
                        ' set together here, not next to each value. _Update_Score_Vige and
                        ' _Update_Score_RotbeBandi are set without their score values being
                        ' changed.
                        ._Update_FogholadeShoghl = ClsGlobal._Updated._Yes
                        ._Update_KhGang = ClsGlobal._Updated._Yes
                        ._Update_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
                        ._Update_FogholadeIsargari = ClsGlobal._Updated._Yes
                        ._Update_FogholadeSakhtiKar = ClsGlobal._Updated._Yes
                        ._Update_Tadil = ClsGlobal._Updated._Yes
                        ._Update_TafavotBandYe98 = ClsGlobal._Updated._Yes
                        ._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                        ._Update_FogholadeIsargari51 = ClsGlobal._Updated._Yes
                        ._Update_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes
                        ._Update_BadiAbohava = ClsGlobal._Updated._Yes
                        ._Update_ToseaYafteh = ClsGlobal._Updated._Yes
                        ._Update_Vige = ClsGlobal._Updated._Yes
                        ._Update_Score_Vige = ClsGlobal._Updated._Yes
                        ._Update_Score_RotbeBandi = ClsGlobal._Updated._Yes
                        ._Update_HadeaghlDaryafti = ClsGlobal._Updated._Yes
                        ._Update_TafavotTatbigh = ClsGlobal._Updated._Yes
                        ._Update_TafavotTatbigh_Maghamat = ClsGlobal._Updated._Yes
                        ' The BandZ fields, current and _Hokm, and the BandZ checkbox value are
                        ' cleared here as in the first branch, whatever GrpHokm's state.
                        ._Score_FogholadeModiriat_BandZ = 0
                        ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                        ._FogholadeModiriat_BandZ = 0
                        ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                        ._Score_FogholadeModiriat_BandZ_Hokm = 0
                        ._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._FogholadeModiriat_BandZ_Hokm = 0
                        ._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._Score_FogholadeShoghl_BandZ = 0
                        ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                        ._FogholadeShoghl_BandZ = 0
                        ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                        ._Score_FogholadeShoghl_BandZ_Hokm = 0
                        ._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._FogholadeShoghl_BandZ_Hokm = 0
                        ._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes

                        ._BandZ = 0
                        ._Update_BandZ = ClsGlobal._Updated._Yes
                        ._Type_For_Form_Hokm = _Var_Type_For_Form
                        ._Update_Type_For_Form_Hokm = ClsGlobal._Updated._Yes
                        ' GrpHokm.Enabled decides whether the _Hokm figures are cleared too. With
                        ' the group disabled, they keep the dialog's values, and MSum_Hokm keeps
                        ' its control-based total on the first save path.
                        If ObjFrmInsertHokm580.GrpHokm.Enabled Then
                            ._FogholadeShoghl_Hokm = 0
                            ._KhGang_Hokm = 0
                            ._FogholAdeNeshanhaiDolai_Hokm = 0
                            ._FogholadeIsargari_Hokm = 0
                            ._FogholadeSakhtiKar_Hokm = 0
                            ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = 0
                            ._FogholadeIsargari51_Hokm = 0
                            ._MabeoTefavoteT2BandZM87Isaragran_Hokm = 0
                            ._BadiAbohava_Hokm = 0
                            ._RotbeBandi_Hokm = 0
                            ._Tarmim_Hokm = 0
                            ._FogholadeTakhassosi_Hokm = 0
                            ._FogholadeKhas_Hokm = 0
                            ._FogholadeMashaghelKhadamati_Hokm = 0
                            ._ToseaYafteh_Hokm = 0
                            ._Vige_Hokm = 0
                            ._HadeaghlDaryafti_Hokm = 0
                            ._TafavotTatbigh_Hokm = 0
                            ._TafavotTatbigh_Maghamat_Hokm = 0
                            ' All five yearly _Hokm columns are zeroed, so the rebuilt MSum_Hokm
                            ' on the second path gets nothing from them for this type.
                            ._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = 0
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = ClsGlobal._Updated._Yes
                            ._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = 0
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = ClsGlobal._Updated._Yes
                            ._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = 0
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = ClsGlobal._Updated._Yes
                            ._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = 0
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = ClsGlobal._Updated._Yes
                            ._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = 0
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = ClsGlobal._Updated._Yes

                            ._Update_RotbeBandi_Hokm = ClsGlobal._Updated._Yes
                            ._Update_Tarmim_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeTakhassosi_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeKhas_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeMashaghelKhadamati_Hokm = ClsGlobal._Updated._Yes

                            ._TafavotTatbighSal90_Hokm = 0
                            ._Update_TafavotTatbighSal90_Hokm = ClsGlobal._Updated._Yes
                            ._TafavotTatbighKalanshahr_Hokm = 0
                            ._Update_TafavotTatbighKalanshahr_Hokm = ClsGlobal._Updated._Yes
                            ._FogholadeHemayatGhazai_Hokm = 0
                            ._Update_FogholadeHemayatGhazai_Hokm = ClsGlobal._Updated._Yes

                            ._Update_FogholadeShoghl_Hokm = ClsGlobal._Updated._Yes
                            ._Update_KhGang_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholAdeNeshanhaiDolai_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeIsargari_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeSakhtiKar_Hokm = ClsGlobal._Updated._Yes
                            ._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeIsargari51_Hokm = ClsGlobal._Updated._Yes
                            ._Update_MabeoTefavoteT2BandZM87Isaragran_Hokm = ClsGlobal._Updated._Yes
                            ._Update_BadiAbohava_Hokm = ClsGlobal._Updated._Yes
                            ' Several flags below repeat ones set just above. Setting a flag to
                            ' _Yes twice leaves it the same.
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = ClsGlobal._Updated._Yes
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = ClsGlobal._Updated._Yes
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = ClsGlobal._Updated._Yes
                            ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = ClsGlobal._Updated._Yes

                            ._Update_RotbeBandi_Hokm = ClsGlobal._Updated._Yes
                            ._Update_Tarmim_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeTakhassosi_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeKhas_Hokm = ClsGlobal._Updated._Yes
                            ._Update_FogholadeMashaghelKhadamati_Hokm = ClsGlobal._Updated._Yes
                            ._Update_ToseaYafteh_Hokm = ClsGlobal._Updated._Yes
                            ._Update_Vige_Hokm = ClsGlobal._Updated._Yes
                            ._Update_HadeaghlDaryafti_Hokm = ClsGlobal._Updated._Yes
                            ._Update_TafavotTatbigh_Hokm = ClsGlobal._Updated._Yes
                            ._Update_TafavotTatbigh_Maghamat_Hokm = ClsGlobal._Updated._Yes
                        End If
                End Select

                ' After the Select Case, the last-year and last-_Hokm values for Tadil and
                ' TafavotBandYe98 are taken from the dialog again, so every branch ends with the
                ' dialog's figures. The two _Last_..._Hokm values get no _Update_ flag in this
                ' method.
                ._Year_Last_Fi_Tadil = ObjFrmInsertHokm580._Year_Last_Fi_Tadil
                ._Year_Last_Fi_TafavotBandYe98 = ObjFrmInsertHokm580._Year_Last_Fi_TafavotBandYe98
                ._Last_Tadil_Hokm = ObjFrmInsertHokm580._Last_Tadil_Hokm
                ._Last_TafavotBandYe98_Hokm = ObjFrmInsertHokm580._Last_TafavotBandYe98_Hokm
                ._Year_Last_Fi_Tadil = ObjFrmInsertHokm580._Year_Last_Fi_Tadil
                ._Year_Last_Fi_TafavotBandYe98 = ObjFrmInsertHokm580._Year_Last_Fi_TafavotBandYe98
                ._Update_Year_Last_Fi_Tadil = ClsGlobal._Updated._Yes
                ._Update_Year_Last_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes

                ' These four flags cover the current-side BandZ score and amount columns for both
                ' the Modiriat and Shoghl groups. The score values were set earlier under the
                ' non-score flag names.
                ._Update_Score_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                ._Update_FogholadeModiriat_BandZ = ClsGlobal._Updated._Yes
                ._Update_Score_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes
                ._Update_FogholadeShoghl_BandZ = ClsGlobal._Updated._Yes

                '=======================================
                If CDbl(._DtStart.Substring(0, 4)) > 1396 Then
                    ._Score_Tadil_Hokm = ObjFrmInsertHokm580.NumEmtiazTadil_Hokm.Value
                    ._Update_Score_Tadil_Hokm = ClsGlobal._Updated._Yes
                    ._Score_Tadil = ObjFrmInsertHokm580.NumEmtiazTadil.Value
                    ._Update_Score_Tadil = ClsGlobal._Updated._Yes
                    If ObjFrmInsertHokm580.GrpHokm.Enabled And ObjFrmInsertHokm580._Max_Score_Tadil_Hokm < ObjFrmInsertHokm580.NumEmtiazTadil_Hokm.Value Then
                        ' This change to ObjFrmInsertHokm580 outlives the call, so a later save
                        ' through the same dialog compares against the raised maximum.
                        ObjFrmInsertHokm580._Max_Score_Tadil_Hokm = ObjFrmInsertHokm580.NumEmtiazTadil_Hokm.Value
                        ._Max_Score_Tadil_Hokm = ObjFrmInsertHokm580._Max_Score_Tadil_Hokm
                    Else
                        ._Max_Score_Tadil_Hokm = ObjFrmInsertHokm580._Max_Score_Tadil_Hokm
                    End If
                    ._Update_Max_Score_Tadil_Hokm = ClsGlobal._Updated._Yes

                    ' Here the If branch only raises the dialog's _Max_Score_Tadil. The
                    ' InfoTable's _Max_Score_Tadil is assigned only in the Else branch.
                    If ObjFrmInsertHokm580.GrpForm580.Enabled And ObjFrmInsertHokm580._Max_Score_Tadil < ObjFrmInsertHokm580.NumEmtiazTadil.Value Then
                        ObjFrmInsertHokm580._Max_Score_Tadil = ObjFrmInsertHokm580.NumEmtiazTadil.Value
                    Else
                        ._Max_Score_Tadil = ObjFrmInsertHokm580._Max_Score_Tadil
                    End If
                    ._Update_Max_Score_Tadil = ClsGlobal._Updated._Yes
                End If

                ' The TafavotBandYe98 scores follow the same running-maximum rule, but only from
                ' start year 1398 (year part above 1397). In both tests of this block, the
                ' InfoTable receives the maximum only through the Else branch.
                If CDbl(._DtStart.Substring(0, 4)) > 1397 Then
                    ._Score_TafavotBandYe98_Hokm = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98_Hokm.Value
                    ._Update_Score_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes
                    ._Score_TafavotBandYe98 = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98.Value
                    ._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes
                    If ObjFrmInsertHokm580.GrpHokm.Enabled And ObjFrmInsertHokm580._Max_Score_TafavotBandYe98_Hokm < ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98_Hokm.Value Then
                        ObjFrmInsertHokm580._Max_Score_TafavotBandYe98_Hokm = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98_Hokm.Value
                    Else
                        ._Max_Score_TafavotBandYe98_Hokm = ObjFrmInsertHokm580._Max_Score_TafavotBandYe98_Hokm
                    End If
                    ._Update_Max_Score_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes
                    If ObjFrmInsertHokm580.GrpForm580.Enabled And ObjFrmInsertHokm580._Max_Score_TafavotBandYe98 < ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98.Value Then
                        ObjFrmInsertHokm580._Max_Score_TafavotBandYe98 = ObjFrmInsertHokm580.NumEmtiazTafavotBandYe98.Value
                    Else
                        ._Max_Score_TafavotBandYe98 = ObjFrmInsertHokm580._Max_Score_TafavotBandYe98
                    End If
                    ._Update_Max_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes
                End If
                ' _Sal is taken from NumSal again. The Year_Last_Fi_..._Modify trackers below copy
                ' this value.
                ._Sal = ObjFrmInsertHokm580.NumSal.Value
                ._Update_Sal = ClsGlobal._Updated._Yes
                ._Score = ObjFrmInsertHokm580.info._Score
                ' _Default_Zarib is a form-level field, set as a side effect of saving; it is not
                ' part of the InfoTable.
                _Default_Zarib = ObjFrmInsertHokm580.NumDefaultZarib.Value
                ._Update_Score = ClsGlobal._Updated._Yes
                ._ID_TbUser = ClsGlobal._CurrentUser
                ' _DarsadZarib is stored without setting an _Update_ flag in this method.
                ._DarsadZarib = ObjFrmInsertHokm580.NumDarsadZarib.Value
                '====================
                ._Update_Show_None_Calc = ClsGlobal._Updated._Yes
                ' A Show_None_Calc of 0 from the dialog is replaced with 10000 plus the current
                ' Mantaghe. For a Mantaghe of 5 this gives 10005, which passes the above-1000 test
                ' at the top of the method. The per-year steps after the main write overwrite this
                ' value with their own codes.
                ._Show_None_Calc = ObjFrmInsertHokm580.info._Show_None_Calc
                If ._Show_None_Calc = 0 Then
                    ._Show_None_Calc = 10000 + ClsGlobal._CurrentMantaghe
                End If
                ' The TafavotTatbigh trackers are set only when Shoghl is non-zero and _Type is
                ' not 3, 5, 9 or 10. Types 11 and 7 scale the amounts up by dividing by 0.75 and
                ' 0.5: 300 becomes 400 for type 11 and 600 for type 7. Any other type copies them
                ' unchanged. AndAlso skips the type tests when Shoghl is 0, as it is for the two
                ' types zeroed in the first branch.
                If (._Shoghl <> 0 AndAlso ((._Type <> 9) And (._Type <> 3) And (._Type <> 5) And (._Type <> 9) And (._Type <> 10))) Then
                    If (._Type = 11) Then
                        _TafavotTatbigh_Modify = ._TafavotTatbigh / 0.75
                        _TafavotTatbigh_Maghamat_Modify = ._TafavotTatbigh_Maghamat / 0.75
                    ElseIf (._Type = 7) Then
                        _TafavotTatbigh_Modify = ._TafavotTatbigh / 0.5
                        _TafavotTatbigh_Maghamat_Modify = ._TafavotTatbigh_Maghamat / 0.5
                    Else
                        _TafavotTatbigh_Modify = ._TafavotTatbigh
                        _TafavotTatbigh_Maghamat_Modify = ._TafavotTatbigh_Maghamat
                    End If
                End If
                ' This second gate excludes types 3, 5 and 9 but not 10, so a type-10 record with
                ' Shoghl set still updates the Tadil and TafavotBandYe98 trackers. Here And
                ' evaluates every operand.
                If (._Shoghl <> 0 And (._Type <> 9) And (._Type <> 3) And (._Type <> 5) And (._Type <> 9)) Then
                    ' From start year 1397 on, the Tadil maximums and scores settled above are
                    ' copied to the form-level trackers, overwriting anything the grid comparison
                    ' set at the top.
                    If CDbl(._DtStart.Substring(0, 4)) > 1396 Then
                        '=================================================
                        _Max_Score_Tadil_Hokm_Modify = ._Max_Score_Tadil_Hokm
                        _Score_Tadil_Hokm_Modify = ._Score_Tadil_Hokm
                        _Max_Score_Tadil_Modify = ._Max_Score_Tadil
                        _Score_Tadil_Modify = ._Score_Tadil
                        ' _Tadil_Modify is copied only when ClsGlobal says the software does not
                        ' calculate Tadil. Otherwise it keeps any value the grid comparison gave
                        ' it.
                        If Not ClsGlobal._Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                            _Tadil_Modify = ._Tadil
                        End If

                        ' The last fiscal year for Tadil becomes the record's _Sal, not the
                        ' dialog's _Year_Last_Fi_Tadil.
                        _Year_Last_Fi_Tadil_Modify = ._Sal
                    End If
                    ' From start year 1398 on, the TafavotBandYe98 maximums, scores and last
                    ' fiscal year are copied to the form-level trackers in the same way.
                    If CDbl(._DtStart.Substring(0, 4)) > 1397 Then
                        '=================================================
                        _Max_Score_TafavotBandYe98_Hokm_Modify = ._Max_Score_TafavotBandYe98_Hokm
                        _Score_TafavotBandYe98_Hokm_Modify = ._Score_TafavotBandYe98_Hokm
                        _Max_Score_TafavotBandYe98_Modify = ._Max_Score_TafavotBandYe98
                        _Score_TafavotBandYe98_Modify = ._Score_TafavotBandYe98
                        _Year_Last_Fi_TafavotBandYe98_Modify = ._Sal
                        ' _TafavotBandYe98_Modify is copied unless TafavotBandYe98 is both shown
                        ' and calculated by the software. Either flag being off is enough for the
                        ' copy.
                        If Not ClsGlobal._Form580_TafavotBandYe98_Show Then
                            _TafavotBandYe98_Modify = ._TafavotBandYe98
                        Else
                            If Not ClsGlobal._Form580_TafavotBandYe98_Calc_By_Software Then
                                _TafavotBandYe98_Modify = ._TafavotBandYe98
                            End If
                        End If
                    End If
                End If

                '=========================================================
                '=========================================================
                '=================================================
                If CDbl(._DtStart.Substring(0, 4)) < 1398 Or (CDbl(._DtStart.Substring(0, 4)) = 1398 And CDbl(._DtStart.Substring(5, 2)) < 7) Then
                    ._GradeRotbe = 0
                    ._GradeRotbe_Hokm = 0
                    ._Rank = 0
                    ._Rank_Hokm = 0
                    ._Update_GradeRotbe = ClsGlobal._Updated._Yes
                    ._Update_GradeRotbe_Hokm = ClsGlobal._Updated._Yes
                    ._Update_Rank = ClsGlobal._Updated._Yes
                    ._Update_Rank_Hokm = ClsGlobal._Updated._Yes
                ElseIf CDbl(._DtStart.Substring(0, 4)) < 1400 Or (CDbl(._DtStart.Substring(0, 4)) = 1400 And CDbl(._DtStart.Substring(5, 2)) < 6) Or (CDbl(._DtStart.Substring(0, 4)) = 1400 And CDbl(._DtStart.Substring(5, 2)) = 6 And CDbl(._DtStart.Substring(8, 2)) < 31) Then
                    ._Rank = 0
                    ._Rank_Hokm = 0
                    ._Update_Rank = ClsGlobal._Updated._Yes
                    ._Update_Rank_Hokm = ClsGlobal._Updated._Yes
                End If

                ' _StrDtStart keeps the saved start date for _Update_All_Hokm, since _Info is
                ' reused and changed for the extra rows below.
                _Show_Mess = False
                _StrDtStart = ._DtStart

                ' With _ByCodepardakht, the record goes through _Modify_TbHokm with mode 1, and a
                ' -1 serial is turned into 0. The other path rebuilds the totals from the
                ' InfoTable and calls ClsHokmAccess directly.
                If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                    ._Id_TbHokm = IIf(ObjFrmInsertHokm580._Serial_TbHokm = -1, 0, ObjFrmInsertHokm580._Serial_TbHokm)
                    ' Any return other than -1 counts as success and enables the extra-row
                    ' handling and the success box.
                    _Show_Mess = _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1) <> -1

                    '=================================================================
                    If _Show_Mess = True Then
                        Dim _Info_Hokm580Veiw As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                        Dim _TbHokm As ClsHokm
                        ' For start year 1397, three extra rows are kept in step, under
                        ' Show_None_Calc codes 971, 972 and 973 in that order. Each pass searches
                        ' the detail rows by this header id and code, then writes the same _Info
                        ' with its code and id replaced. The return values of these writes are not
                        ' checked.
                        If CDbl(._DtStart.Substring(0, 4)) = 1397 Then
                            _Info_Hokm580Veiw = New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                            _Info_Hokm580Veiw._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm580Veiw._Show_None_Calc_TbHeaderHokm580 = 971
                            _TbHokm = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_Info_Hokm580Veiw)
                            _Info._Show_None_Calc = 971
                            ' When no row exists for the code, _Id_TbHokm is set to 0 and
                            ' _Modify_TbHokm writes a new one. Otherwise the rows are sorted by
                            ' Dtstart and the earliest one is the candidate for reuse.
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                ' Sorting on the Dtstart text gives date order only when every
                                ' stored date uses the same zero-padded layout.
                                DataViewTbHokm.Sort = "Dtstart"
                                ' The earliest row's date is packed as year times 10000, plus
                                ' month times 100, plus day, with the text parts converted
                                ' late-bound; "1397/01/02" gives 13970102. The row is overwritten
                                ' only when that number is at or after the saved start date.
                                ' Otherwise it is left as it is.
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                ' Every row after the earliest is removed, whether or not the
                                ' earliest was reused. With one row found, the loop runs zero
                                ' times.
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    ' The header row is deleted through ClsTbHeaderHokm580Access,
                                    ' then its detail rows through ClsTbDetailHokm580Access, both
                                    ' by the same Id_TbHokm.
                                    Call New ClsTbHeaderHokm580Access()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"))
                                    Call New ClsTbDetailHokm580Access()._Delete_ID_TbHeaderHokm580(DataViewTbHokm(i).Item("Id_TbHokm"))
                                Next
                            End If
                            '=================================================================
                            '=================================================================
                            '=================================================================
                            _Info_Hokm580Veiw = New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                            _Info_Hokm580Veiw._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm580Veiw._Show_None_Calc_TbHeaderHokm580 = 972
                            _TbHokm = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_Info_Hokm580Veiw)
                            _Info._Show_None_Calc = 972
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsTbHeaderHokm580Access()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"))
                                    Call New ClsTbDetailHokm580Access()._Delete_ID_TbHeaderHokm580(DataViewTbHokm(i).Item("Id_TbHokm"))
                                Next
                            End If
                            '=================================================================
                            _Info_Hokm580Veiw = New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                            _Info_Hokm580Veiw._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm580Veiw._Show_None_Calc_TbHeaderHokm580 = 973

                            _TbHokm = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_Info_Hokm580Veiw)
                            _Info._Show_None_Calc = 973
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsTbHeaderHokm580Access()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"))
                                    Call New ClsTbDetailHokm580Access()._Delete_ID_TbHeaderHokm580(DataViewTbHokm(i).Item("Id_TbHokm"))
                                Next
                            End If
                            '=================================================================
                        ElseIf CDbl(._DtStart.Substring(0, 4)) = 1398 Then
                            _Info_Hokm580Veiw = New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                            _Info_Hokm580Veiw._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm580Veiw._Show_None_Calc_TbHeaderHokm580 = 981
                            _TbHokm = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_Info_Hokm580Veiw)
                            _Info._Show_None_Calc = 981
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsTbHeaderHokm580Access()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"))
                                    Call New ClsTbDetailHokm580Access()._Delete_ID_TbHeaderHokm580(DataViewTbHokm(i).Item("Id_TbHokm"))
                                Next
                            End If
                        ElseIf CDbl(._DtStart.Substring(0, 4)) = 1399 And CDbl(_DtEjra_Global.Substring(0, 4)) > 1399 Then
                            _Info_Hokm580Veiw = New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable()
                            _Info_Hokm580Veiw._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm580Veiw._Show_None_Calc_TbHeaderHokm580 = 992

                            _TbHokm = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_Info_Hokm580Veiw)
                            _Info._Show_None_Calc = 992
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsTbHeaderHokm580Access()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"))
                                    Call New ClsTbDetailHokm580Access()._Delete_ID_TbHeaderHokm580(DataViewTbHokm(i).Item("Id_TbHokm"))
                                Next
                            End If
                        End If
                        ' After a successful main write, the information box is shown and
                        ' _Update_All_Hokm runs with the start date kept earlier. The extra-row
                        ' writes do not affect which box appears.
                        MessageBox.Show("عملیات ثبت با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        _Update_All_Hokm(_StrDtStart)
                    ElseIf _Show_Mess Then
                        MessageBox.Show("عملیات ثبت با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        _Update_All_Hokm(_StrDtStart)
                    Else
                        ' If the main write returned -1, an error box appears, no extra rows are
                        ' written and _Update_All_Hokm is skipped. The grid is still reloaded at
                        ' the end.
                        MessageBox.Show("خطا در ثبت اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' On this path MSum is rebuilt from the InfoTable fields, so it reflects the
                    ' Select Case zeroing; the control-based MSum from above is discarded.
                    ' Isargari51 is left out when ClsGlobal._Form580_FogholadeIsargari51_Delete is
                    ' set. The CLng rounding applies only to the wrapped terms, as before.
                    ._Type_For_Form_Hokm = _Var_Type_For_Form
                    ._MSum = ._TafavotTatbigh + CLng(._Shoghl) + ._FogholAdeNeshanhaiDolai - ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 + CLng(._KhGang) + ._FogholadeModiriat + CLng(._Shaghel) + ._FogholadeSakhtiKar + ._FogholadeIsargari + ._FogholadeShoghl + ._Vige + IIf(ClsGlobal._Form580_FogholadeIsargari51_Delete, 0, ._FogholadeIsargari51) + CLng(._Tadil) + ._TafavotBandYe98 + ._MabeoTefavoteT2BandZM87Isaragran + ._HadeaghlDaryafti + ._TafavotTatbigh_Maghamat
                    ' The RotbeBandi switch and the date gates below match those of the
                    ' control-based total, but read the InfoTable fields.
                    If ClsGlobal._Form580_RotbeBandi_Show Then
                        ._MSum += ._RotbeBandi
                    End If
                    If CDbl(ObjFrmInsertHokm580.TxtDtStart.Text.Substring(0, 4)) > 1400 And ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                        ' Only the 1401, 1402 and 1403 year columns are added, and each was filled
                        ' by start year, so at most one of them is non-zero. A 1400 or 1399 start
                        ' adds nothing here.
                        ._MSum += ._TafavotTatbigh_J_1_B_Alef_T_12_1401 + ._TafavotTatbigh_J_1_B_Alef_T_12_1402 + ._TafavotTatbigh_J_1_B_Alef_T_12_1403
                    End If
                    If (ClsGlobal._Form580_Tarmim And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_Tarmim_From_Date)) Then
                        ._MSum += ._Tarmim
                    End If
                    If (ClsGlobal._Form580_FogholadeTakhassosi_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeTakhassosi_From_Date)) Then
                        ._MSum += ._FogholadeTakhassosi
                    End If
                    If (ClsGlobal._Form580_FogholadeKhas_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeKhas_From_Date)) Then
                        ._MSum += ._FogholadeKhas
                    End If
                    If (ClsGlobal._Form580_FogholadeMashaghelKhadamati_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeMashaghelKhadamati_From_Date)) Then
                        ._MSum += ._FogholadeMashaghelKhadamati
                    End If
                    If (ClsGlobal._Form580_FogholadeHemayatGhazaei_Show And (CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) >= ClsGlobal._Form580_FogholadeHemayatGhazaei_From_Date)) Then
                        ._MSum += ._FogholadeHemayatGhazai
                    End If
                    ' The rebuilt MSum replaces the value set in the Select Case, including the 0
                    ' given to the first branch's types.
                    ._Update_MSum = ClsGlobal._Updated._Yes
                    '#############################################################
                    '#############################################################
                    ._MSum_Hokm = ._TafavotTatbigh_Hokm + CLng(._Shoghl_Hokm) + CLng(._FogholAdeNeshanhaiDolai_Hokm) - CLng(._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm) + CLng(._KhGang_Hokm) + ._FogholadeModiriat_Hokm + CLng(._Shaghel_Hokm) + ._FogholadeSakhtiKar_Hokm + ._FogholadeIsargari_Hokm + ._FogholadeShoghl_Hokm + ._Vige_Hokm + IIf(ClsGlobal._Form580_FogholadeIsargari51_Delete, 0, ._FogholadeIsargari51_Hokm) + ._Tadil_Hokm + ._TafavotBandYe98_Hokm + ._MabeoTefavoteT2BandZM87Isaragran_Hokm + ._HadeaghlDaryafti_Hokm + ._TafavotTatbigh_Maghamat_Hokm
                    ._MSum_Hokm += ._RotbeBandi_Hokm
                    '##*************************************************
                    ._MSum_Hokm += (._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm + ._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm + ._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm)
                    '##*************************************************
                    ._MSum_Hokm += ._Tarmim_Hokm
                    '##*************************************************
                    ._MSum_Hokm += ._FogholadeTakhassosi_Hokm
                    '##*************************************************
                    ._MSum_Hokm += ._FogholadeKhas_Hokm
                    '##*************************************************
                    ._MSum_Hokm += ._FogholadeMashaghelKhadamati_Hokm
                    ._Update_MSum_Hokm = ClsGlobal._Updated._Yes
                    ' A serial of -1 inserts a new record, and any return other than -1 counts as
                    ' success. Otherwise the existing record is updated, and that call's result is
                    ' used directly as the success value.
                    If ObjFrmInsertHokm580._Serial_TbHokm = -1 Then
                        _Show_Mess = New ClsHokmAccess()._Insert(_Info, ClsGlobal._TypeDataBase.None, "") <> -1
                    Else
                        _Show_Mess = New ClsHokmAccess()._Update(_Info, ClsGlobal._TypeDataBase.None, "")
                    End If
                    If _Show_Mess Then
                        ' After a successful write, the extra rows for start years 1397, 1398 and
                        ' 1399 are handled as on the first path. Here they are found through
                        ' ClsHokmAccess._Search by header, code and _Type_For_Form_Hokm, and
                        ' surplus rows are removed through ClsHokmAccess._Delete only.
                        If CDbl(._DtStart.Substring(0, 4)) = 1397 Then
                            Dim _Info_Hokm As New ClsHokm.InfoTable()
                            _Info_Hokm._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm._selected = ClsGlobal._Selection._By_Header
                            _Info_Hokm._Show_None_Calc = 971
                            _Info_Hokm._Type_For_Form_Hokm = _Var_Type_For_Form
                            Dim _TbHokm As ClsHokm
                            ' The search passes Nothing and _TypeDataBase.None with an empty
                            ' string, the same arguments used for the insert and update above.
                            _TbHokm = New ClsHokmAccess()._Search(_Info_Hokm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            _Info._Show_None_Calc = 971
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    ' Only the record itself is deleted here; no separate detail
                                    ' delete follows, unlike the first path.
                                    Call New ClsHokmAccess()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"), ClsGlobal._TypeDataBase.None, "")
                                Next
                            End If
                            '-------------
                            _Info_Hokm = New ClsHokm.InfoTable()
                            _Info_Hokm._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm._selected = ClsGlobal._Selection._By_Header
                            _Info_Hokm._Show_None_Calc = 972
                            _Info_Hokm._Type_For_Form_Hokm = _Var_Type_For_Form

                            _TbHokm = New ClsHokmAccess()._Search(_Info_Hokm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            _Info._Show_None_Calc = 972
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                ' For code 972, the earliest row is reused only when both its
                                ' Dtstart and the saved DtStart are exactly "1397/01/02". Any
                                ' other pairing leaves it untouched, while the later rows are
                                ' still deleted.
                                If (DataViewTbHokm(0).Item("Dtstart") = "1397/01/02") And (_Info._DtStart = "1397/01/02") Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsHokmAccess()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"), ClsGlobal._TypeDataBase.None, "")
                                Next
                            End If
                            '------------------
                            _Info_Hokm = New ClsHokm.InfoTable()
                            _Info_Hokm._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm._selected = ClsGlobal._Selection._By_Header
                            _Info_Hokm._Show_None_Calc = 973
                            _Info_Hokm._Type_For_Form_Hokm = _Var_Type_For_Form

                            _TbHokm = New ClsHokmAccess()._Search(_Info_Hokm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            _Info._Show_None_Calc = 973
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                ' For code 973 the test is reversed: the earliest row is reused
                                ' when its date is at or before the saved start date.
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) <= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsHokmAccess()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"), ClsGlobal._TypeDataBase.None, "")
                                Next
                            End If
                        ElseIf CDbl(._DtStart.Substring(0, 4)) = 1398 Then
                            Dim _Info_Hokm As New ClsHokm.InfoTable()
                            _Info_Hokm._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm._selected = ClsGlobal._Selection._By_Header
                            _Info_Hokm._Show_None_Calc = 981
                            _Info_Hokm._Type_For_Form_Hokm = _Var_Type_For_Form
                            Dim _TbHokm As ClsHokm
                            _TbHokm = New ClsHokmAccess()._Search(_Info_Hokm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            _Info._Show_None_Calc = 981
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                ' The 981 row uses the at-or-after test, as on the first path.
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) >= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsHokmAccess()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"), ClsGlobal._TypeDataBase.None, "")
                                Next
                            End If
                            '------------------

                        ElseIf CDbl(._DtStart.Substring(0, 4)) = 1399 And CDbl(_DtEjra_Global.Substring(0, 4)) > 1399 Then
                            Dim _Info_Hokm As New ClsHokm.InfoTable()
                            _Info_Hokm._ID_TbH580 = _Info._ID_TbH580
                            _Info_Hokm._selected = ClsGlobal._Selection._By_Header
                            _Info_Hokm._Show_None_Calc = 992
                            _Info_Hokm._Type_For_Form_Hokm = _Var_Type_For_Form
                            Dim _TbHokm As ClsHokm
                            _TbHokm = New ClsHokmAccess()._Search(_Info_Hokm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            _Info._Show_None_Calc = 992
                            If _TbHokm.Rows.Count = 0 Then
                                _Info._Id_TbHokm = 0
                                _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                            ElseIf _TbHokm.Rows.Count <> 0 Then
                                Dim DataViewTbHokm As DataView
                                DataViewTbHokm = New DataView
                                DataViewTbHokm.Table = _TbHokm
                                DataViewTbHokm.Sort = "Dtstart"
                                ' The 992 row uses the at-or-before test, unlike its counterpart
                                ' on the first path.
                                If DataViewTbHokm(0).Item("Dtstart").ToString.Substring(0, 4) * 10000 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(5, 2) * 100 + DataViewTbHokm(0).Item("Dtstart").ToString.Substring(8, 2) <= CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2)) Then
                                    _Info._Id_TbHokm = DataViewTbHokm(0).Item("Id_TbHokm")
                                    _Modify_TbHokm(_Info, _Var_DtEjra_Global, _Var_Nserial_Main, _Var_Nserial_Prs, _Var_ClsHokm, 1)
                                End If
                                For i As Integer = 1 To DataViewTbHokm.Count - 1
                                    Call New ClsHokmAccess()._Delete(DataViewTbHokm(i).Item("Id_TbHokm"), ClsGlobal._TypeDataBase.None, "")
                                Next
                            End If
                            '------------------

                        End If
                        ' This shows the same success box and makes the same _Update_All_Hokm call
                        ' as the first path, run once after all extra rows are handled.
                        MessageBox.Show("عملیات ثبت با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        _Update_All_Hokm(_StrDtStart)
                    ElseIf _Show_Mess Then
                        MessageBox.Show("عملیات ثبت با موفقیت انجام شد", "عملیات موفق", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        _Update_All_Hokm(_StrDtStart)
                    Else
                        ' If the insert returned -1 or the update reported failure, no extra rows
                        ' are touched.
                        MessageBox.Show("خطا در ثبت اطلاعات", "عملیات ناموفق", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
                ' LoadData(0, True) reloads the grid after either path, even after a failed write.
                ' It is skipped only when an exception jumps to the Catch.
                Call LoadData(0, True)
                '#######################################################################################################################################
                '#######################################################################################################################################
                '#######################################################################################################################################
            End With
        Catch ex As Exception
            ' The box joins the fixed message with the exception text. The exception is not
            ' rethrown, so the caller gets no sign that the save failed.
            MessageBox.Show("خطا در ثبت اطلاعات حکم انتخابی" & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
