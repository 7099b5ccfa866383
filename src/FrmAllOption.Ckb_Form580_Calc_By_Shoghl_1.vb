' Keeps the Form 580 "by shoghl multiply 1" options on FrmAllOption consistent by enabling,
' disabling and clearing dependent checkboxes whenever a controlling checkbox changes. Two master
' checkboxes, calc-all and for-existing-vige, combine with each group's "calc by software"
' checkbox to decide which per-group options may be used. A dependent that ends up disabled is
' unchecked, so a greyed-out option does not stay set. Several options come as pairs, a box and
' its _Other twin, and paired handlers copy each one's Checked state into the other. No fields are
' shared; all state lives in the checkboxes' Checked and Enabled properties, and each handler that
' clears boxes recomputes Enabled first, because the clearing step reads it.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Windows.Forms
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.CalendarCombo

Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for the calc-all master. Checking it greys out the for-existing-vige master.
    ''' Unchecking it makes that box usable again, but the block at the end of this handler also
    ''' clears it, so the user starts from an unchecked state.
    ''' </summary>
    Private Sub Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.CheckedChanged
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Enabled = Not Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked
        ' Most groups follow one rule: a box is usable only when at least one master is checked
        ' and that group's by-software box is checked. For example, with calc-all True,
        ' for-existing-vige False and Vige_Calc_By_Software False, the result is (True Or False)
        ' And False = False, so the box is disabled.
        Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Vige_Calc_By_Software.Checked
        ' The shoghl RotbeBandi boxes ignore both masters. They are usable only when
        ' RotbeBandi_Show and RotbeBandi_Calc are both checked. The vige RotbeBandi boxes set just
        ' below also require Vige_Calc_By_Software.
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        ' The shoghl Hokm_Mabna option needs nothing but a checked master, so it is the broadest
        ' of the dependents.
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Enabled = Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked
        ' The Tadil Hokm_Mabna option accepts either Tadil_Calc_By_Software or the
        ' TafavotTatbigh_Other box as its second condition. The same formula is repeated in the
        ' Tadil and TafavotTatbigh handlers further down, so a change to any of its inputs
        ' re-evaluates it.
        Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And (Ckb_Tadil_Calc_By_Software.Checked Or Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked)
        Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        ' This block must run after all the Enabled assignments above, because every IIf below
        ' reads the freshly computed Enabled value. If the order were reversed, boxes that are
        ' about to be disabled would keep their checks.
        If Not Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Then
            ' Both IIf branches yield False here, so this box is always unchecked when calc-all is
            ' cleared. If it was checked, the assignment raises its CheckedChanged event. Its
            ' handler then runs nested, recomputes the same Enabled values with both masters
            ' False, and clears the same dependents before this block continues.
            Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked = IIf(Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked = True, False, Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked)
            ' In VB, Not binds looser than =, so the condition means Not (Enabled = True). A
            ' disabled box is forced to False and an enabled one keeps its current value. IIf
            ' evaluates both branches and returns Object, which is converted back to Boolean on
            ' assignment.
            Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked)
            ' The RotbeBandi boxes are cleared only if RotbeBandi_Show or RotbeBandi_Calc left
            ' them disabled. Unchecking the master alone does not clear them: with both RotbeBandi
            ' boxes checked, they keep their values.
            Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = IIf(Not Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = True, False, Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked)
            Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(Not Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = True, False, Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked)
            Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = True, False, Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked)
            ' By this point both masters are False, either directly or through the nested handler
            ' raised by the for-existing-vige assignment. Shoghl Hokm_Mabna is therefore disabled
            ' and is always cleared here.
            Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked)
            Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Handler for the for-existing-vige master. It recomputes the same master-dependent Enabled
    ''' values as the calc-all handler. It leaves the calc-all box and the shoghl RotbeBandi boxes
    ''' untouched.
    ''' </summary>
    Private Sub Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Tadil_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Hokm_1400_Calc_By_Software.Checked
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Enabled = Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And (Ckb_Tadil_Calc_By_Software.Checked Or Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked)
        Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        ' Unchecking this master clears only the dependents that are now disabled. If calc-all is
        ' still checked, (True Or False) keeps the master-based groups enabled. For example, with
        ' Hokm_1400_Calc_By_Software checked, both Hokm_1400 boxes stay enabled and keep their
        ' checks.
        If Not Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked Then
            Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(Not Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = True, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked)
            Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked = IIf(Not Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = True, False, Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked = IIf(Not Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = True, False, Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked)
            Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Checked)
            Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked)
            Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked)
        End If
    End Sub

    ''' <summary>
    ''' This handler responds to the _Other twin of the Tadil box and copies its state into the main
    ''' box. The handler below copies the other way. A WinForms CheckBox raises CheckedChanged only
    ''' when the value actually changes, so the echoed copy does not fire again and the pair does
    ''' not loop. A click on either box therefore ends up running this handler's enable logic.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And (Ckb_Tadil_Calc_By_Software.Checked Or Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked)
        ' The Tadil Hokm_Mabna option is cleared only when this box is unchecked and the option
        ' has just become disabled. If it is still enabled, for instance through
        ' TafavotTatbigh_Other, it keeps its value.
        If Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked Then Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked)
    End Sub

    ''' <summary>
    ''' This reverse copy does no enable work of its own. Its assignment raises the _Other handler
    ''' above whenever the two values differ, and that handler recomputes Tadil Hokm_Mabna.
    ''' </summary>
    Private Sub CkbCalc_Tadil_By_Shoghl_1_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Checked
    End Sub

    ''' <summary>
    ''' Mirrors the vige _Other box into the main vige box. Enabled state for this pair is decided
    ''' only by the master handlers.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked

    End Sub

    ''' <summary>
    ''' Reverse copy for the vige pair. Once the values match, the second assignment raises no
    ''' further event.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Shoghl_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Shoghl_1.CheckedChanged
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked = Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked
    End Sub

    ''' <summary>
    ''' The TafavotTatbigh_Other box counts toward enabling Tadil Hokm_Mabna. For example, with a
    ''' master checked, Tadil_Calc_By_Software unchecked and this box checked, the result is True
    ''' And (False Or True) = enabled. Unchecking this box disables the option again unless
    ''' Tadil_Calc_By_Software is checked.
    ''' </summary>
    Private Sub Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.CheckedChanged
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Checked = Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked
        Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And (Ckb_Tadil_Calc_By_Software.Checked Or Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked)
        ' The option is cleared only when this box is unchecked and Tadil Hokm_Mabna is now
        ' disabled. If Tadil_Calc_By_Software is still checked, the option stays enabled and keeps
        ' its value.
        If Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Checked Then Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked)
    End Sub

    ''' <summary>
    ''' Mirrors the vige TafavotTatbigh _Other box into the main box. These two boxes feed no
    ''' Enabled rule in this file.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Checked
    End Sub

    ''' <summary>
    ''' Reverse copy for the vige TafavotTatbigh pair. Because it assigns the same value back, the
    ''' event does not fire again and the pair settles after one round.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_TafavotTatbigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_TafavotTatbigh.CheckedChanged
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Checked = Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Checked
    End Sub

    ''' <summary>
    ''' Handler for the TafavotBandYe98 _Other box. It copies its state into the main box, then
    ''' recomputes the TafavotBandYe98 Hokm_Mabna enable as a checked master And
    ''' TafavotBandYe98_Calc_By_Software. For example, with calc-all checked and the by-software box
    ''' unchecked, the result is True And False = disabled.
    ''' </summary>
    Private Sub CkbCalc_TafavotBandYe98_By_Shoghl_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.CheckedChanged
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Checked = Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked
        Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked
        If Not Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked Then Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked = IIf(Not Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = True, False, Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked)
    End Sub


End Class
