' Keeps the option checkboxes, date boxes and folder fields of this settings form consistent with
' one another, and connects four GridEX grids to shared edit and reload routines. Master
' checkboxes such as the "Show" boxes and Tarmim enable their dependent controls and, when
' cleared, uncheck or reset them. Unchecking a dependent in turn runs that dependent's own
' CheckedChanged handler, so a single click can cascade through several handlers. Other handlers
' keep groups of options mutually exclusive, or keep paired checkboxes and date boxes mirrored.
' Some dependents need two masters checked at once, so each master's handler recomputes the same
' AND condition.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Master switch for the TafavotTatbigh J_1_B_Alef_T_12 options: while it is unchecked, its
    ''' dependents are disabled and forced off, so a hidden option cannot stay selected.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.CheckedChanged
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Enabled = Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Enabled = Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Enabled = Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked
        ' The two ByTarmim dependents need both this box and Ckb_Form580_Tarmim, so they are
        ' enabled only when both are checked. Ckb_Form580_Tarmim_CheckedChanged computes the same
        ' AND, so the result is the same whichever box changes last.
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Enabled = Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked And Ckb_Form580_Tarmim.Checked
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Enabled = Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Enabled = Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked And Ckb_Form580_Tarmim.Checked
        ' Clearing is done only on uncheck. Re-checking the master re-enables the dependents but
        ' leaves them unchecked, so the user must choose them again.
        If Not Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked Then
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Checked = False
            ' This box is unchecked together with the others, although this handler does not
            ' change its Enabled state.
            Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps this checkbox and its _Other twin in the same state. Setting Checked to the value it
    ''' already has raises no CheckedChanged, so the two handlers call each other only once before
    ''' they stop.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked
    End Sub

    ''' <summary>
    ''' This is the other half of the mirror above. Checking either twin checks both.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Checked
    End Sub

    ''' <summary>
    ''' Checking this option clears the LastHokm97_And_First_Hokm98 option. The reverse is not done:
    ''' checking that option does not clear this one.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.CheckedChanged
        If Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Together with the handler for the 18_Darsad option, this makes LastHokm97_And_First_Hokm98
    ''' and 18_Darsad mutually exclusive. Checking either one unchecks the other.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.CheckedChanged
        If Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This handler and the next two form a three-way radio group among the 1400 score, the 1401
    ''' score and the score defined in the Hokm. After any check, at most one is selected.
    ''' Unchecking the selected one leaves all three unchecked.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.CheckedChanged
        If Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Checked Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion as above, seen from the 1401 option: it clears the 1400 option and the
    ''' Hokm-defined option.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.CheckedChanged
        If Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Checked Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion, seen from the Hokm-defined option: it clears both year-based options.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.CheckedChanged
        If Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Checked Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This handler and the next two form the same three-way exclusive group as the
    ''' Tadil_Or_BandAlef options, but for the TafavotBandYe98 set.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.CheckedChanged
        If Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the 1401 option clears the other two options of the TafavotBandYe98 group.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.CheckedChanged
        If Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the Hokm-defined option clears both year-based TafavotBandYe98 options.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.CheckedChanged
        If Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The two View_Hokm sub-options are usable only while From_14010101 is checked. Checking it
    ''' also clears the competing RotbeBandi_14000701 option. Unchecking it clears both sub-options
    ''' so that none stays selected while disabled.
    ''' </summary>
    Private Sub Ckb_Form580_RotbeBandi_From_14010101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_RotbeBandi_From_14010101.CheckedChanged
        Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Enabled = Ckb_Form580_RotbeBandi_From_14010101.Checked
        Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Enabled = Ckb_Form580_RotbeBandi_From_14010101.Checked
        If Ckb_Form580_RotbeBandi_From_14010101.Checked Then
            Ckb_Form580_RotbeBandi_14000701.Checked = False
        Else
            Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Checked = False
            Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Together with the branch above, this makes RotbeBandi_14000701 and From_14010101 exclusive.
    ''' Unchecking From_14010101 from here then cascades to clear its View_Hokm sub-options.
    ''' </summary>
    Private Sub Ckb_Form580_RotbeBandi_14000701_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_RotbeBandi_14000701.CheckedChanged
        If Ckb_Form580_RotbeBandi_14000701.Checked Then
            Ckb_Form580_RotbeBandi_From_14010101.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The two View_Hokm dates exclude each other. At most one is selected, and neither needs to
    ''' be.
    ''' </summary>
    Private Sub Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.CheckedChanged
        If Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Checked Then
            Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This is the mirror of the previous handler: checking the 14000701 view clears the 14000631
    ''' view.
    ''' </summary>
    Private Sub Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.CheckedChanged
        If Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Checked Then
            Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the whole Calrorio connection group box at once, so its child controls
    ''' follow without being listed.
    ''' </summary>
    Private Sub CkbConnectCalrorio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Calrorio_IsConnect.CheckedChanged
        GrpConnectCalrorio.Enabled = Ckb_Calrorio_IsConnect.Checked
    End Sub

    ''' <summary>
    ''' Master for every option that depends on Tarmim. It recomputes the Enabled state of each
    ''' dependent and, when unchecked, clears them and empties the Tarmim start date.
    ''' </summary>
    Private Sub Ckb_Form580_Tarmim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tarmim.CheckedChanged
        ' The ByScoreTarmim option also needs the base Multiplied_by_SumScoreHokm option checked.
        ' Its _Other twin copies the resulting Enabled value, so the pair is always enabled or
        ' disabled together.
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Enabled = Ckb_Form580_Tarmim.Checked And Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Enabled = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Enabled
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Enabled = Ckb_Form580_Tarmim.Checked And Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked
        Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Enabled = Ckb_Form580_Tarmim.Checked And Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked
        Txt_Form580_Tarmim_From_Date.Enabled = Ckb_Form580_Tarmim.Checked
        Ckb_Form580_Vige_Calc_By_Tarmim.Enabled = Ckb_Form580_Tarmim.Checked
        Ckb_Form580_Vige_Calc_By_Tarmim_Other.Enabled = Ckb_Form580_Tarmim.Checked
        ' Unchecking ByScoreTarmim and Vige_Calc_By_Tarmim here also fires their mirror handlers,
        ' which clear the _Other twins and the Vige date boxes. Vige_Calc_By_Tarmim_Other is
        ' cleared through that mirror rather than directly.
        If Not Ckb_Form580_Tarmim.Checked Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Checked = False
            Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Checked = False
            Txt_Form580_Tarmim_From_Date.Text = String.Empty
            Ckb_Form580_Vige_Calc_By_Tarmim.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Show box for FogholadeHemayatGhazaei. It gates its Calc box and its start date, and on
    ''' uncheck clears the Calc box and empties the date.
    ''' </summary>
    Private Sub Ckb_Form580_FogholadeHemayatGhazaei_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_FogholadeHemayatGhazaei_Show.CheckedChanged
        Ckb_Form580_FogholadeHemayatGhazaei_Calc.Enabled = Ckb_Form580_FogholadeHemayatGhazaei_Show.Checked
        Txt_Form580_FogholadeHemayatGhazaei_From_Date.Enabled = Ckb_Form580_FogholadeHemayatGhazaei_Show.Checked
        If Not Ckb_Form580_FogholadeHemayatGhazaei_Show.Checked Then
            Ckb_Form580_FogholadeHemayatGhazaei_Calc.Checked = False
            Txt_Form580_FogholadeHemayatGhazaei_From_Date.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This Show box has no Calc box. It only gates its start date and empties the date on uncheck.
    ''' </summary>
    Private Sub Ckb_Form580_FogholadeTakhassosi_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_FogholadeTakhassosi_Show.CheckedChanged
        Txt_Form580_FogholadeTakhassosi_From_Date.Enabled = Ckb_Form580_FogholadeTakhassosi_Show.Checked
        If Not Ckb_Form580_FogholadeTakhassosi_Show.Checked Then
            Txt_Form580_FogholadeTakhassosi_From_Date.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Unlike the sibling Show handlers, unchecking here resets the start date to the fixed text
    ''' "1405/01/01" instead of emptying it.
    ''' </summary>
    Private Sub Ckb_Form580_FogholadeKhas_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_FogholadeKhas_Show.CheckedChanged
        Ckb_Form580_FogholadeKhas_Calc.Enabled = Ckb_Form580_FogholadeKhas_Show.Checked
        Txt_Form580_FogholadeKhas_From_Date.Enabled = Ckb_Form580_FogholadeKhas_Show.Checked
        If Not Ckb_Form580_FogholadeKhas_Show.Checked Then
            Txt_Form580_FogholadeKhas_From_Date.Text = "1405/01/01"
            Ckb_Form580_FogholadeKhas_Calc.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same gating as the other Show handlers: Calc and start date are enabled only while shown,
    ''' and are reset on uncheck.
    ''' </summary>
    Private Sub Ckb_Form580_FogholadeMashaghelKhadamati_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_FogholadeMashaghelKhadamati_Show.CheckedChanged
        Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Enabled = Ckb_Form580_FogholadeMashaghelKhadamati_Show.Checked
        Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Enabled = Ckb_Form580_FogholadeMashaghelKhadamati_Show.Checked
        If Not Ckb_Form580_FogholadeMashaghelKhadamati_Show.Checked Then
            Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Text = String.Empty
            Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Master for the TafavotBandYe98 calculation options. Unchecking it clears every dependent.
    ''' That in turn runs the exclusive-group handlers above, which only act on check and so change
    ''' nothing further.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Show.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Software.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Enabled = Ckb_Form580_TafavotBandYe98_Show.Checked
        If Not Ckb_Form580_TafavotBandYe98_Show.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Checked = False
            Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Checked = False
            Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror pair for Vige_Calc_By_Tarmim. Either box sets the other, and the loop stops because
    ''' an unchanged Checked value raises no event.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Tarmim_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Tarmim_Other.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Tarmim.Checked = Ckb_Form580_Vige_Calc_By_Tarmim_Other.Checked
    End Sub

    ''' <summary>
    ''' Besides mirroring, this side owns the two date boxes. It enables both while checked and
    ''' empties both when unchecked.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Tarmim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Tarmim.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Tarmim_Other.Checked = Ckb_Form580_Vige_Calc_By_Tarmim.Checked
        Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Enabled = Ckb_Form580_Vige_Calc_By_Tarmim.Checked
        Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Enabled = Ckb_Form580_Vige_Calc_By_Tarmim.Checked
        If Not Ckb_Form580_Vige_Calc_By_Tarmim.Checked Then
            Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text = String.Empty
            Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' The two Vige date boxes are kept equal, but a value is copied only once Validate_Date
    ''' reports it Valid for the _Shaghel hokm type. A partly typed date therefore stays in the box
    ''' being edited and does not overwrite the other one.
    ''' </summary>
    Private Sub Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.TextChanged
        If ClsGlobal.Validate_Date(Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text = Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Text
        End If
    End Sub

    ''' <summary>
    ''' This is the reverse direction of the date mirror: a valid date typed here is copied into the
    ''' _Other box.
    ''' </summary>
    Private Sub Txt_Form580_Vige_Calc_By_Tarmim_From_Date_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Form580_Vige_Calc_By_Tarmim_From_Date.TextChanged
        If ClsGlobal.Validate_Date(Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Text = Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text
        End If
    End Sub

    ''' <summary>
    ''' The other half of the exclusion with LastHokm97_And_First_Hokm98: checking 18_Darsad clears
    ''' that option.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.CheckedChanged
        If Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Checked Then
            Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The dialog sits in a Using block so it is disposed after use. The text box changes only when
    ''' the user confirms with OK, and Cancel keeps the previous path.
    ''' </summary>
    Private Sub Btn_Set_Location_Report_Prs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Set_Location_Report_Prs.Click
        Using Foldrbrws As New FolderBrowserDialog
            If Foldrbrws.ShowDialog = Windows.Forms.DialogResult.OK Then
                Txt_Set_Location_Report_Prs.Text = Foldrbrws.SelectedPath
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Same folder-picking pattern as the report location, but for the backup location.
    ''' </summary>
    Private Sub Btn_Set_Location_BackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Set_Location_BackUp.Click
        Using Foldrbrws As New FolderBrowserDialog
            If Foldrbrws.ShowDialog = Windows.Forms.DialogResult.OK Then
                Txt_Set_Location_BackUp.Text = Foldrbrws.SelectedPath
            End If
        End Using
    End Sub

#Region "GridEx"
    ''' <summary>
    ''' Each grid in this region handles two events. UpdatingCell runs while an edit is being
    ''' committed and passes the event args and the grid to the shared Updatting_Cell. CellUpdated
    ''' runs after the commit and reloads that grid through its own loader.
    ''' </summary>
    Private Sub GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht_CellUpdated(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.CellUpdated

        _LoadData_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht()

    End Sub

    ''' <summary>
    ''' The grid is passed explicitly so that one shared routine can serve all four grids.
    ''' </summary>
    Private Sub GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht_UpdatingCell(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.UpdatingCell

        Updatting_Cell(e, GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht)

    End Sub

    ''' <summary>
    ''' After a HazineSafar cell is committed, its data is reloaded with the HazineSafar loader.
    ''' </summary>
    Private Sub GrdInfo_HazineSafar_CodePardakht_CellUpdated(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_HazineSafar_CodePardakht.CellUpdated

        _LoadData_HazineSafar_CodePardakht()

    End Sub

    ''' <summary>
    ''' HazineSafar edits go through the same shared Updatting_Cell routine as the other grids.
    ''' </summary>
    Private Sub GrdInfo_HazineSafar_CodePardakht_UpdatingCell(sender As Object, e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdInfo_HazineSafar_CodePardakht.UpdatingCell

        Updatting_Cell(e, GrdInfo_HazineSafar_CodePardakht)

    End Sub

    ''' <summary>
    ''' After a Type_Savabegh cell is committed, that grid is reloaded with its own loader.
    ''' </summary>
    Private Sub GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh_CellUpdated(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.CellUpdated

        _LoadData_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh()

    End Sub

    ''' <summary>
    ''' Type_Savabegh edits are routed to the shared Updatting_Cell routine together with this grid.
    ''' </summary>
    Private Sub GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh_UpdatingCell(sender As Object, e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.UpdatingCell

        Updatting_Cell(e, GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh)

    End Sub

    ''' <summary>
    ''' Despite its Type_Savabegh name, this handler is attached to GrdInfo_BedehiKosor_CodePardakht
    ''' and reloads the BedehiKosor data.
    ''' </summary>
    Private Sub GrdInfoType_Savabegh_For_BedehiKosor_CellUpdated(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GrdInfo_BedehiKosor_CodePardakht.CellUpdated

        _LoadData_BedehiKosor_CodePardakht()

    End Sub

    ''' <summary>
    ''' Also attached to the BedehiKosor grid, whatever its name says. Its edits go to the shared
    ''' routine.
    ''' </summary>
    Private Sub GrdInfoType_Savabegh_For_BedehiKosor_UpdatingCell(sender As Object, e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdInfo_BedehiKosor_CodePardakht.UpdatingCell

        Updatting_Cell(e, GrdInfo_BedehiKosor_CodePardakht)

    End Sub

#End Region

    ''' <summary>
    ''' Explicit values fix each member's integer, so reordering the members does not change which
    ''' number maps to which view. The values run from 0 for _All to 10.
    ''' </summary>
    Public Enum _ViewItemForm As Integer
        _All = 0
        _Main = 1
        _Form580 = 2
        _BedehiKosor = 3
        _Calrorio = 4
        _Darsad = 5
        _Form_Five_One = 6
        _MoafiatAzKosor = 7
        _PadashPaianKhedmatVaZakhireMorkhasi = 8
        _HazineSafar = 9
        _FormAzkaroftadegi = 10
    End Enum

End Class
