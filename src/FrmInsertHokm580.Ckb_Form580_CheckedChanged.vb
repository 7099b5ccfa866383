' Keeps the Form580 options and the post fields of the Hokm580 entry form in step with one
' another. Most handlers copy a check box's state onto its twin, so each pair shows one Checked
' value. A rank change recomputes the rank score and its amount from the job scores and the start
' date. The post code, name and Calrorio combos set one another through their SelectedValueChanged
' events, so one assignment can run through several handlers. Two picker buttons start that chain
' from a base-table dialog, and end-date edits are passed on once the form has a state;
' _Intialized and _Form_State decide which handlers act.
Imports Janus.Windows.GridEX
Imports Microsoft.VisualBasic

Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form


#Region "Form Events"
#Region "Tadil Hokm580"
    ''' <summary>
    ''' Each handler of a twin pair copies its box's Checked value onto the other box. The echo back
    ''' from the twin stops at once, because a CheckBox raises CheckedChanged only when Checked
    ''' actually changes. That is why two handlers pointing at each other do not loop.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Checked
    End Sub

    ''' <summary>
    ''' This is the reverse direction of the handler above, so either box can be clicked first. For
    ''' example, ticking this box ticks the Other box, and the Other box's handler then sets this
    ''' box to True again, which raises no further event.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Checked
    End Sub
#End Region

#Region "Vige Hokm580"
    ''' <summary>
    ''' This uses the same twin pattern as the Tadil region, here for the Calculated pair. The
    ''' Current and Source pairs below work the same way. The three pairs are independent: toggling
    ''' one pair never touches another.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Checked
    End Sub


    ''' <summary>
    ''' For the Current pair, both directions are wired by Handles, so the two boxes mirror each
    ''' other fully.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Checked
    End Sub


    ''' <summary>
    ''' The Source pair is also wired both ways. Its state is separate from the Calculated and
    ''' Current boxes.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Checked
    End Sub
#End Region


#End Region

#Region "Form Methods"
#Region "Hokm 1400"
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached with AddHandler or called
    ''' directly. The reverse copy, from the Calculated box to the Other box, is wired by Handles
    ''' just below.
    ''' </summary>
    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Checked
    End Sub

    ''' <summary>
    ''' This handler is wired by Handles, so ticking or clearing the Calculated box always carries
    ''' over to its Other twin.
    ''' </summary>
    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Checked
    End Sub

    ''' <summary>
    ''' The Current and Source pairs of this region are wired in both directions.
    ''' </summary>
    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Checked
    End Sub
#End Region

#Region "Calc TafavotBandYe98 by Shoghl"
    ''' <summary>
    ''' As in the Hokm 1400 region, this Other-to-Calculated copy carries no Handles clause. The
    ''' Current and Source pairs here are wired both ways.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Checked
    End Sub

    ''' <summary>
    ''' The Calculated box pushes its state to the Other box through Handles. The Other box's own
    ''' handler is not bound here, so the Calculated box does not follow the Other box through this
    ''' file's wiring.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Checked
    End Sub

    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Checked
    End Sub
#End Region

#Region "Tadil Calc By Shoghl"
    ''' <summary>
    ''' This region has the same arrangement: the Calculated pair is wired by Handles only from the
    ''' Calculated side.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Checked
    End Sub

    ''' <summary>
    ''' The Current pair of this region is mirrored in both directions.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Checked
    End Sub


    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Checked
    End Sub
#End Region

#Region "Vige Calc By Shoghl"
    ''' <summary>
    ''' The Vige-by-Shoghl Calculated pair is also wired only from the Calculated side. Its Current
    ''' and Source pairs mirror fully.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Checked
    End Sub


    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Checked
    End Sub
#End Region

#Region "Tadil Or Band Alef Calc By TafavotTatbigh"
    ''' <summary>
    ''' The Calculated pair of the TafavotTatbigh region follows the same one-sided wiring. Its
    ''' Current and Source pairs are bound both ways.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Checked
    End Sub


    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Checked
    End Sub


    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Checked
    End Sub
#End Region

#Region "Vige Calc by Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi"
    ''' <summary>
    ''' The Calculated box here is named with _Exist_Form580_RotbeBandi, while its Other twin uses
    ''' _Exist_RotbeBandi. Renaming either box must keep this pairing. This handler has no Handles
    ''' clause.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Checked
    End Sub

    ''' <summary>
    ''' In this region all three Other-side handlers lack a Handles clause. Only the Calculated,
    ''' Current and Source boxes push their state by event.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Checked
    End Sub

    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Checked
    End Sub
#End Region



#Region "F580_Changes"

    ''' <summary>
    ''' This recomputes the rank-based score and amount. Nothing runs while _Intialized is False,
    ''' and nothing is calculated unless every test below holds.
    ''' </summary>
    Private Sub CmbRank_Hokm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRank_Hokm.SelectedValueChanged
        If _Intialized Then
            ' A Nothing selection is turned into 0 before the checks below. Setting SelectedValue
            ' from inside its own change handler can raise this event again if the selection
            ' moves.
            CmbRank_Hokm.SelectedValue = IIf(IsNothing(CmbRank_Hokm.SelectedValue), 0, CmbRank_Hokm.SelectedValue)
            ' And does not short-circuit, so every test before AndAlso is evaluated. AndAlso has
            ' lower precedence than And, so Validate_Date is called only when the group is
            ' enabled, a rank is chosen, NumTabaghe is nonzero and the start date has exactly 10
            ' characters.
            If GrpHokm.Enabled And CmbRank_Hokm.SelectedIndex <> -1 And
               Not IsNothing(CmbRank_Hokm.SelectedValue) And NumTabaghe.Value <> 0 And TxtDtStart.Text.Length = 10 AndAlso Validate_Date(TxtDtStart) = ClsGlobal.ValidationResult.Valid Then
                ' The rank helper's result for this rank and start date is stored multiplied by
                ' 100; for example, 0.25 becomes 25.
                NumEmtiazFogholadeRotbeBandi_Hokm.Value = ClsGlobal.Calc_Emtiaz_RotbeBandi(CmbRank_Hokm.SelectedValue, TxtDtStart.Text) * 100
                ' The amount is the score taken as a fraction of the sum of the three job fields.
                ' CLng rounds it to the nearest whole number, with ties going to the even number.
                ' For example, a score of 25 with job fields 1000, 400 and 200 gives 25 × 0.01 ×
                ' 1600 = 400, and a product of 400.5 would also give 400.
                NumFogholadeRotbeBandi_Hokm.Value = CLng(NumEmtiazFogholadeRotbeBandi_Hokm.Value * 0.01 * (NumShoghl_Hokm.Value + NumShaghel_Hokm.Value + NumFogholAdeShoghl_Hokm.Value))
                ' _Calc_Shoghl and then _Calc_All run only after both rank fields hold the new
                ' figures. Keep this order when adding steps.
                _Calc_Shoghl()
                _Calc_All()
                ' The Hokm rank and score are copied into the parallel CmbRank and
                ' NumEmtiazFogholadeRotbeBandi fields when inserting, or when info._Show_None_Calc
                ' is below 1000. Both operands of Or are evaluated.
                If _Form_State = ClsGlobal._state._insert Or info._Show_None_Calc < 1000 Then
                    CmbRank.SelectedValue = IIf(IsNothing(CmbRank_Hokm.SelectedValue), 0, CmbRank_Hokm.SelectedValue)
                    NumEmtiazFogholadeRotbeBandi.Value = NumEmtiazFogholadeRotbeBandi_Hokm.Value
                End If
            End If
        End If
    End Sub

#End Region


#Region "Post Combos"

    ''' <summary>
    ''' As the post name is typed, the post is looked up through FrmMain._Match_Item_By_Calrorio by
    ''' its Text_TbXPost column. The lookup is limited to the rasteh matched from CmbRaste.Text in
    ''' the same way, and the resulting ID is selected in the Calrorio code combo. Both base tables
    ''' are searched anew on every text change.
    ''' </summary>
    Private Sub CmbNamePost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNamePost.TextChanged
        If CmbNamePost.Text.Length <> 0 Then
            ' The arguments are, in order: the match kind, the text and ID columns, the typed
            ' name, the full post table and that table's rasteh column. After these come the
            ' rasteh code matched from CmbRaste.Text (the inner call passes String.Empty, 0 and -1
            ' last) and the selected post code. CLng turns a Nothing code into 0.
            Dim PostId As Int64 = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable(), ClsGlobal._TypeDataBase.None, ""),
                                               "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable(), ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), CLng(CmbCodePost.SelectedValue))
            ' Selecting the ID raises cmbCodePostCalrorio.SelectedValueChanged. That handler moves
            ' cmbNamePost_Calrorio to the same item, or clears it when no numeric value ends up
            ' selected.
            cmbCodePostCalrorio.SelectedValue = PostId
        Else
            CmbNamePost.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A space passes through unchanged; any other key is replaced by the result of
    ''' ClsGlobal._FixFarsi_Hokm. IIf evaluates both arms, so that helper is still called for a
    ''' space and its result is dropped.
    ''' </summary>
    Private Sub cmbCodePost_Calrorio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCodePostCalrorio.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, ClsGlobal._FixFarsi_Hokm(e.KeyChar))
    End Sub

    ''' <summary>
    ''' The Calrorio code and name combos mirror each other, and the echo from the twin stops
    ''' because the selection no longer changes. And does not short-circuit, but all three tests run
    ''' on a cleared combo without error, with IsNumeric returning False for Nothing.
    ''' </summary>
    Private Sub CmbCodepost_Calrorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCodePostCalrorio.SelectedValueChanged
        If Not IsNothing(cmbCodePostCalrorio.SelectedValue) And Not IsDBNull(cmbCodePostCalrorio.SelectedValue) And IsNumeric(cmbCodePostCalrorio.SelectedValue) Then
            cmbNamePost_Calrorio.SelectedValue = cmbCodePostCalrorio.SelectedValue
        Else
            ' A cleared or non-numeric code clears the name as well. For example, code index -1
            ' sets name index -1, the name handler then sets code index -1 again, that changes
            ' nothing, and the chain ends.
            cmbNamePost_Calrorio.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' This is the reverse direction of the handler above, with the same tests and the same
    ''' clearing rule.
    ''' </summary>
    Private Sub Cmbpost_Calrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNamePost_Calrorio.SelectedValueChanged
        If Not IsNothing(cmbNamePost_Calrorio.SelectedValue) And Not IsDBNull(cmbNamePost_Calrorio.SelectedValue) And IsNumeric(cmbNamePost_Calrorio.SelectedValue) Then
            cmbCodePostCalrorio.SelectedValue = cmbNamePost_Calrorio.SelectedValue
        Else
            cmbCodePostCalrorio.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' The typed post name goes through the same key filter as the Calrorio code combo.
    ''' </summary>
    Private Sub CmbNamePost_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbNamePost.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, ClsGlobal._FixFarsi_Hokm(e.KeyChar))
    End Sub

    ''' <summary>
    ''' Picking a post by name selects the same ID in the code combo, which raises
    ''' CmbCodePost_SelectedValueChanged when the code changes. That handler also matches and sets
    ''' the Calrorio code, so the match can run twice for one pick.
    ''' </summary>
    Private Sub CmbNamePost_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNamePost.SelectedValueChanged
        If Not IsNothing(CmbNamePost.SelectedValue) And Not IsDBNull(CmbNamePost.SelectedValue) And IsNumeric(CmbNamePost.SelectedValue) Then
            CmbCodePost.SelectedValue = CmbNamePost.SelectedValue
            ' Unlike the text handler, this lookup matches the name text against the Index_TbXPost
            ' column and passes the selected ID, converted to a long, as the post code.
            Dim PostId As Int64 = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Index_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable(), ClsGlobal._TypeDataBase.None, ""),
                                              "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable(), ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), CLng(IIf(IsNumeric(CmbNamePost.SelectedValue), CmbNamePost.SelectedValue, -1)))
            cmbCodePostCalrorio.SelectedValue = PostId
            ' The post's own hardship and management scores for the start date are offered.
            _Cal_FogholadeModiriat()
        End If
    End Sub

    ''' <summary>
    ''' Picking a code first sets the name combo, so that by the match below CmbNamePost.Text
    ''' already shows the matching name. Swapping these two steps would match against the previous
    ''' name. The name change in turn raises CmbNamePost_SelectedValueChanged, which runs
    ''' _Cal_FogholadeModiriat.
    ''' </summary>
    Private Sub CmbCodePost_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCodePost.SelectedValueChanged
        If Not IsNothing(CmbCodePost.SelectedValue) And Not IsDBNull(CmbCodePost.SelectedValue) And IsNumeric(CmbCodePost.SelectedValue) Then
            CmbNamePost.SelectedValue = CmbCodePost.SelectedValue
            Dim PostId As Int64 = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Index_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable(), ClsGlobal._TypeDataBase.None, ""),
                                              "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable(), ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), CLng(IIf(IsNumeric(CmbCodePost.SelectedValue), CmbCodePost.SelectedValue, -1)))
            cmbCodePostCalrorio.SelectedValue = PostId
        End If
    End Sub

#End Region

#Region "Select Base Tables"
    ''' <summary>
    ''' This opens the base-table picker on the post table. On OK, the ID of the grid's current row
    ''' goes into CmbCodePost, which starts the chain from code to name to Calrorio; any other
    ''' result changes nothing.
    ''' </summary>
    Private Sub BtnSelectPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectPost.Click
        Dim Dlg As New FrmSelectBaseTable
        Dlg._Current_Tables = ClsGlobal._BaseTables._Post
        If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            CmbCodePost.SelectedValue = Dlg.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here on
        ' every path.
        Dlg.Dispose()
    End Sub

    ''' <summary>
    ''' This is the same picker on the XPost table, but it writes straight into the Calrorio code
    ''' combo and leaves the post combos alone.
    ''' </summary>
    Private Sub BtnSelectXPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectXPost.Click
        Dim Dlg As New FrmSelectBaseTable
        Dlg._Current_Tables = ClsGlobal._BaseTables._XPost
        If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' This raises cmbCodePostCalrorio.SelectedValueChanged, which moves the central name combo
            ' to the same item.
            cmbCodePostCalrorio.SelectedValue = Dlg.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        Dlg.Dispose()
    End Sub

#End Region

#Region "Txt End Date Changes True"
    ''' <summary>
    ''' Edits are ignored while _Form_State is _None. Otherwise every keystroke in the end date is
    ''' passed to _ManageItemByDate, even before the date is complete.
    ''' </summary>
    Private Sub TxtDtEnd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDtEnd.TextChanged
        If _Form_State = ClsGlobal._state._None Then Return
        _ManageItemByDate(TxtDtEnd)
    End Sub

    ''' <summary>
    ''' Validated fires only when validation of the box was not cancelled. The ValidationResult that
    ''' Validate_Date returns is not used here.
    ''' </summary>
    Private Sub TxtDtEnd_Validated(sender As Object, e As EventArgs) Handles TxtDtEnd.Validated
        Validate_Date(TxtDtEnd)
    End Sub
#End Region
#End Region

End Class
