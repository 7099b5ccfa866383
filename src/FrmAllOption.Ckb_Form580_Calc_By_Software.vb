' Keeps the Form580 calculation options on this form consistent as the user ticks them. Three "by
' software" master boxes and one RotbeBandi display box decide which dependent boxes are enabled,
' and turning one off clears its dependents. Several box pairs, named with and without "_Other",
' are copied into each other, and some options exclude one another. All shared state lives in the
' controls' Checked and Enabled properties. Handlers trigger one another indirectly, because
' setting Checked in one handler raises the CheckedChanged handler of the box being set. In each
' master handler Enabled is recomputed before the clearing step, because that step reads it.
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.StatusBar

Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies only from Calc_By_Shoghl_1 into its _Other twin. When Only_For_Khadamat changes, this
    ''' just re-applies the current value. No handler here copies the _Other box back.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.CheckedChanged, Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Checked
    End Sub

    ''' <summary>
    ''' Together with the next handler, this keeps the Hokm_1400 Shoghl_1 pair equal in both
    ''' directions. On a standard check box, assigning the value it already holds is not a change,
    ''' so the exchange ends after one copy each way.
    ''' </summary>
    Private Sub CkbCalc_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_By_Shoghl_1_Other_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked
    End Sub

    ''' <summary>
    ''' Reverse direction of the previous handler. For example, unticking _Other sets the first box
    ''' to False, and its handler then copies False back onto a box that already holds it.
    ''' </summary>
    Private Sub CkbCalc_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_By_Shoghl_1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked = Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked
    End Sub

    ''' <summary>
    ''' Master switch for the Hokm_1400 options. The Shoghl_1 pair also needs one of the two Mutiply
    ''' Shoghl boxes, read as they stand now. For example, with software ticked but both Mutiply
    ''' boxes clear, the pair is disabled while Sabet_Hoghogh is enabled.
    ''' </summary>
    Private Sub Ckb_Form580_Hokm_1400_Calc_By_Software_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Calc_By_Software.CheckedChanged
        Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Enabled = Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        ' Runs only on turn-off. Turning the master on changes no Checked value, so dependents
        ' keep whatever ticks they have.
        If Ckb_Form580_Hokm_1400_Calc_By_Software.Checked = False Then

            ' IIf keeps a box's tick only while the box is enabled. The enables above were just
            ' recomputed from a False master, so all three lines give False. Placing these lines
            ' before the Enabled assignments would make them test the old states.
            Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Checked = IIf(Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Enabled = False, False, Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Checked)

            Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked = IIf(Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = False, False, Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked)

            Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked = IIf(Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = False, False, Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked)
        End If

    End Sub

    ''' <summary>
    ''' Master switch for the TafavotBandYe98 options. Most dependents simply follow it, while the
    ''' Shoghl_1 pair also needs one of the two Mutiply boxes.
    ''' </summary>
    Private Sub Ckb_Form580_TafavotBandYe98_Calc_By_Software_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Software.CheckedChanged

        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked


        ' Both "only 13970102" boxes need this master and the Tadil master. The Tadil handler
        ' recomputes the same two boxes with the same expression, so whichever master changes last
        ' leaves them correct. For example, Tafavot ticked and Tadil clear gives both boxes
        ' disabled.
        Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked And Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked And Ckb_Tadil_Calc_By_Software.Checked

        Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_Olad.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_Sayer.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked



        Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked

        Ckb_Form580_TafavotBandYe98_Max_Fi.Enabled = Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        ' Turning off clears every dependent directly, without the enabled test used by the other
        ' masters. Clearing Calc_By_Shoghl_1 also clears its _Other box through its handler.
        ' Clearing the Tadil "only 13970102" box also clears the Tafavot one through that box's
        ' handler.
        If Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked = False Then

            Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Checked = False
            Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_Olad.Checked = False
            Ckb_Form580_TafavotBandYe98_Calc_Sayer.Checked = False

            Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Checked = False

            Ckb_Form580_TafavotBandYe98_Max_Fi.Checked = False

        Else
            ' On switching on, the 18 percent option is ticked as the default unless
            ' LastHokm97_And_First_Hokm98 is already ticked. When that one is ticked, the 18
            ' percent box keeps its current value.
            If Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Checked = False Then


                Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Checked = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Master switch for the Tadil/BandAlef options. The rounding combo boxes, the digit box and
    ''' their labels all follow it directly.
    ''' </summary>
    Private Sub Ckb_Tadil_Calc_By_Software_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Tadil_Calc_By_Software.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Enabled = Ckb_Tadil_Calc_By_Software.Checked



        ' Same rule as the other masters: the Shoghl_1 pair needs this master plus at least one of
        ' the two Mutiply boxes.
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Tadil_Calc_By_Software.Checked

        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        ' Uses the same expression as the TafavotBandYe98 handler, so both "only 13970102" boxes
        ' need both masters. For example, ticking Tadil while Tafavot is clear leaves them
        ' disabled.
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Enabled = Ckb_Tadil_Calc_By_Software.Checked And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Enabled = Ckb_Tadil_Calc_By_Software.Checked And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked

        Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Enabled = Ckb_Tadil_Calc_By_Software.Checked

        Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Enabled = Ckb_Tadil_Calc_By_Software.Checked


        Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Enabled = Ckb_Tadil_Calc_By_Software.Checked
        ' On turn-off, each IIf keeps a tick only if its box is still enabled. Every box tested
        ' here depends on this now-False master, so each becomes False.
        If Ckb_Tadil_Calc_By_Software.Checked = False Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked)

            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Checked)

            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked)

            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Checked)
            ' Clearing the Tadil "only 13970102" box also runs its handler, which copies False
            ' into the Tafavot box before the next line clears it as well.
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked)
            Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Checked = IIf(Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Enabled = False, False, Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Checked)
            ' This line tests the Enabled state of the "only 13970102" box rather than its own.
            ' That box was disabled above, so the result here is False too.
            Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked)

            ' Clearing this box raises its handler, which clears ByScoreTarmim and re-enables
            ' three of the score-year boxes. The three boxes after it are cleared directly, with
            ' no enabled test.
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked = IIf(Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Enabled = False, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Makes FirstTadil97 and "only 13970102" exclusive: ticking either one clears the other,
    ''' through this handler and the next. Unticking either leaves the other alone.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.CheckedChanged
        If Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Checked Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking "only 13970102" also clears the Multiplied option and its ByScoreTarmim variant. The
    ''' Multiplied handler in turn clears this box when Multiplied is ticked, so the two cannot both
    ''' stay ticked.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.CheckedChanged
        If Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked Then
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked = False
        End If
        ' Runs on both ticking and unticking, so the Tafavot "only 13970102" box always ends with
        ' this box's value. This line is also reached when the Tadil master clears this box.
        Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked
    End Sub

    ''' <summary>
    ''' One-way copy into the _Other twin, run whenever the first box changes. No handler here
    ''' copies the twin back.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_other_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Checked
    End Sub

    ''' <summary>
    ''' The Multiplied option and the four score-year options are alternatives. While Multiplied is
    ''' ticked, the score boxes are disabled and cleared. The ByScoreTarmim pair is enabled only
    ''' when Ckb_Form580_Tarmim is also ticked.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.CheckedChanged

        ' Tarmim is read as it stands now. For example, with Multiplied ticked and Tarmim clear,
        ' ByScoreTarmim is disabled, and the ticked branch below does not clear it.
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Enabled = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked And Ckb_Form580_Tarmim.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Enabled = Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Enabled
        ' Score97's Enabled is set only by these assignments. The other three score boxes are set
        ' again in the branches below, to the same value.
        Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Enabled = Not Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Enabled = Not Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Enabled = Not Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Enabled = Not Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked

        If Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked Then
            ' Clearing "only 13970102" here keeps it exclusive with this option, matching the
            ' clearing done from that box's own handler.
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Enabled = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Enabled = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Enabled = False
        Else
            ' Unticking Multiplied clears ByScoreTarmim, which the Enabled line above has already
            ' disabled.
            Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Checked = False
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Enabled = True
            Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Enabled = True
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Enabled = True

        End If
    End Sub

    Private Sub Ckb_Form580_TafavotTatbigh_By_FirstHokm88_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_TafavotTatbigh_By_FirstHokm88.CheckedChanged

    End Sub


    ''' <summary>
    ''' Display switch for the RotbeBandi options. The two Vige boxes also need the Vige software
    ''' box, read as it stands now.
    ''' </summary>
    Private Sub Ckb_Form580_RotbeBandi_Show_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_RotbeBandi_Show.CheckedChanged
        Ckb_Form580_RotbeBandi_Calc.Enabled = Ckb_Form580_RotbeBandi_Show.Checked
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = Ckb_Form580_RotbeBandi_Show.Checked
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = Ckb_Form580_RotbeBandi_Show.Checked
        Ckb_Form580_RotbeBandi_14000701.Enabled = Ckb_Form580_RotbeBandi_Show.Checked
        Ckb_Form580_RotbeBandi_From_14010101.Enabled = Ckb_Form580_RotbeBandi_Show.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked

        ' When RotbeBandi is hidden, the main Shoghl and Vige boxes are cleared first, which
        ' copies False into their _Other twins through the mirror handlers. The IIf lines then
        ' find all four boxes disabled and leave them False.
        If Ckb_Form580_RotbeBandi_Show.Checked = False Then
            Ckb_Form580_RotbeBandi_Calc.Checked = False
            Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked = False
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = False
            Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = IIf(Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = False, False, Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked)
            Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = False, False, Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = IIf(Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = False, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = False, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked)
            Ckb_Form580_RotbeBandi_14000701.Checked = False
            Ckb_Form580_RotbeBandi_From_14010101.Checked = False
        End If


    End Sub

    ''' <summary>
    ''' Together with the matching handler further down, keeps the two Vige 1_1 boxes equal in both
    ''' directions.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked

    End Sub



    ''' <summary>
    ''' The same two-way mirror for the Shoghl 1_1 pair, paired with the last handler in the class.
    ''' </summary>
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.CheckedChanged
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked
    End Sub



    ''' <summary>
    ''' Reverse direction of the Vige mirror. For example, clearing this box from the RotbeBandi
    ''' handler also clears its _Other twin.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked
    End Sub

    ''' <summary>
    ''' Reverse direction of the Shoghl mirror. The RotbeBandi handler relies on it when it clears
    ''' this box, so that the _Other twin is cleared too.
    ''' </summary>
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.CheckedChanged
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked
    End Sub
End Class
