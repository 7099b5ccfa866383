' Prepares the all-options form before it is shown. It chooses which tab pages appear for the
' requested view, fills the year and lookup combo boxes with their lists and starting selections,
' and then copies stored parameter rows into the matching check boxes, combo boxes, text boxes and
' numeric fields. Everything happens in one method whose order matters, because a combo box needs
' its data source and value member before a stored value can select an item in it. Stored values
' come from three searches that share one region-and-user filter and differ only in the parameter
' selection.
Imports Janus.Windows.UI.Tab
Imports Microsoft.Win32


Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes the form's controls, so it has to run after the designer code has created
    ''' them. It reads shared state (_Var_ViewItemForm, _CurrentMantaghe, _CurrentUser, _Date_Max,
    ''' _Default_Year, _Current_Software, _IsConnectPajohesh) and changes only controls. Running it
    ''' again re-applies the stored value to each control that has a matching parameter row, while a
    ''' control with no matching row keeps its current state.
    ''' </summary>
    Sub _Intialize()
        ' AutoScroll adds scroll bars to these two pages whenever their controls reach past the
        ' visible area, so fields lower on the page stay reachable instead of being clipped.
        TbpMainForm580.AutoScroll = True
        TbpTadil.AutoScroll = True

        ' These two pages start hidden for every view. The Select Case below only hides pages and
        ' never sets TabVisible back to True, so nothing later in this method shows them again.
        TbpFormFiveOne.TabVisible = False
        TbpDarsad.TabVisible = False
        ' VB's Or does not short-circuit, so both comparisons are always evaluated. The page is
        ' enabled only for the _Test and _Setad_MadaresGhir regions; elsewhere it stays visible
        ' but disabled. The next line applies the same rule to the KaheshNashiaz page.
        TbpFogholadeHemayatGhazaei.Enabled = _CurrentMantaghe = _Manategh._Test Or _CurrentMantaghe = _Manategh._Setad_MadaresGhir
        TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = _CurrentMantaghe = _Manategh._Test Or _CurrentMantaghe = _Manategh._Setad_MadaresGhir

        ' Each case hides every listed page except the one that belongs to the requested view,
        ' then sets ShowTabs to False so no tab headers remain to switch pages with. Views without
        ' a case here, such as _All, _Darsad and _PadashPaianKhedmatVaZakhireMorkhasi, keep the
        ' tab strip and lose no further pages. A new tab page must be hidden by hand in each case
        ' whose view should not show it.
        Select Case _Var_ViewItemForm
            ' _Main keeps only TbpMain among the listed pages.
            Case _ViewItemForm._Main
                TbpForm580.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                ' With the headers gone, the user cannot move to another page even if a page is
                ' still marked visible, so the single page kept by the case is the only one that
                ' can be reached.
                TbMain.ShowTabs = False
            ' _Form580 keeps only TbpForm580, the page whose options the _Form580_Options
            ' selection loads below.
            Case _ViewItemForm._Form580
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                TbMain.ShowTabs = False
            ' _BedehiKosor keeps only TbpBedehiOKosor. Its combo boxes and check boxes are filled
            ' from the _BedehiKosor_Options selection further down.
            Case _ViewItemForm._BedehiKosor
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpForm580.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                TbMain.ShowTabs = False
            ' _Calrorio keeps only TbpCalrorio, which holds the four Sayer code combos and the
            ' Calrorio login text boxes filled later.
            Case _ViewItemForm._Calrorio
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpForm580.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                TbMain.ShowTabs = False
            ' _MoafiatAzKosor keeps only TbpMoafiatAzBedediKosor.
            Case _ViewItemForm._MoafiatAzKosor
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpForm580.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                TbMain.ShowTabs = False
            ' _HazineSafar keeps only TbpHazineSafar. The list order differs from the other cases,
            ' but the outcome is the same: every listed page except the view's own is hidden.
            Case _ViewItemForm._HazineSafar
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpForm580.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                TbMain.ShowTabs = False
            ' _FormAzkaroftadegi keeps only TbpFormAzKaroftadegi among the pages this method
            ' hides.
            Case _ViewItemForm._FormAzkaroftadegi
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpForm580.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpFormFiveOne.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbMain.ShowTabs = False
            Case _ViewItemForm._Form_Five_One
                TbpMain.TabVisible = False
                TbpDarsad.TabVisible = False
                TbpForm580.TabVisible = False
                TbpBedehiOKosor.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpFormAzKaroftadegi.TabVisible = False
                TbpMoafiatAzBedediKosor.TabVisible = False
                TbpFormPadash.TabVisible = False
                TbpHazineSafar.TabVisible = False
                TbMain.ShowTabs = False
        End Select

        ' The page is switched on here and the check box copies that state on the next line, so
        ' Ckb_Form580_RotbeBandi_Show is always enabled when this method ends. Whether it is
        ' checked still depends on the stored parameter read in the loop.
        TbpRotbeBandi.Enabled = True
        Ckb_Form580_RotbeBandi_Show.Enabled = TbpRotbeBandi.Enabled


        '--- Fill Combobox's Data---
        Dim _Dt_Combo As New FrmInsertHokm580.ValueTable
        Dim _row As DataRow

        'By All
        _row = _Dt_Combo.NewRow
        ' Key 0 is the all-years choice; the Persian caption means "all years". The stored
        ' default-year branch selects key 0 when that parameter is null, so this is the row such a
        ' null lands on.
        _row("Value") = 0
        _row("Msg") = "همه سال ها"
        _Dt_Combo.Rows.Add(_row)
        'By Real year
        For I As Integer = 1392 To Int(_Date_Max / 10000)
            _row = _Dt_Combo.NewRow
            ' Key and caption are the same number for every year row, so a selected value can be
            ' read back as the year itself.
            _row("Value") = I
            _row("Msg") = I
            _Dt_Combo.Rows.Add(_row)
        Next

        ' The order here is DataSource, then ValueMember and DisplayMember, then SelectedValue.
        ' Selection looks the value up in the Value column, so it only works once that column has
        ' been named. _Default_Year is just the first pick; a stored _Default_Year parameter
        ' replaces it in the loop.
        Cmb_Default_Year.DataSource = _Dt_Combo
        Cmb_Default_Year.ValueMember = "Value"
        Cmb_Default_Year.DisplayMember = "Msg"
        Cmb_Default_Year.SelectedValue = _Default_Year

        ' Each rounding-type combo is bound to its own New ClsDomain built from _Enum._TypeRound.
        ' Two combos bound to one DataView would share a currency manager in the form's binding
        ' context and move their selections together. Each combo starts on
        ' CInt(_TypeRound._Round). A stored rounding parameter replaces that in the loop, and
        ' there a stored 0 is mapped back to _TypeRound._Round.
        Cmb_Form580_Average_Hoghogh_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_Average_Hoghogh_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Average_Hoghogh_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Average_Hoghogh_RoundType.SelectedValue = CInt(_TypeRound._Round)

        Cmb_Form580_FogholAdeModiriat_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_FogholAdeModiriat_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_FogholAdeModiriat_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_FogholAdeModiriat_RoundType.SelectedValue = CInt(_TypeRound._Round)

        Cmb_Form580_FogholAdeIsargari_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_FogholAdeIsargari_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_FogholAdeIsargari_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_FogholAdeIsargari_RoundType.SelectedValue = CInt(_TypeRound._Round)

        Cmb_Form580_RotbeBandi_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_RotbeBandi_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_RotbeBandi_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_RotbeBandi_RoundType.SelectedValue = CInt(_TypeRound._Round)

        Cmb_Form580_Shaghel_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_Shaghel_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Shaghel_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Shaghel_RoundType.SelectedValue = CInt(_TypeRound._Round)

        Cmb_Form580_Shoghl_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_Shoghl_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Shoghl_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Shoghl_RoundType.SelectedValue = CInt(_TypeRound._Round)

        'Calrorio
        Cmb_Calrorio_CodePardakht_Sayer1.DataSource = New ClsDomain(_Enum._Type_Sayer_Calrorio, False).DefaultView
        ' The four Sayer combos share the _Type_Sayer_Calrorio list and start on the preset codes
        ' 11, 15, 17 and 57 in turn. The loop may replace these with stored codes. The last block
        ' of this method sets the same four presets again whenever GrpSayer is disabled.
        Cmb_Calrorio_CodePardakht_Sayer1.ValueMember = "Id_Domain"
        Cmb_Calrorio_CodePardakht_Sayer1.DisplayMember = "Name_Domain"
        Cmb_Calrorio_CodePardakht_Sayer1.SelectedValue = 11

        Cmb_Calrorio_CodePardakht_Sayer2.DataSource = New ClsDomain(_Enum._Type_Sayer_Calrorio, False).DefaultView
        Cmb_Calrorio_CodePardakht_Sayer2.ValueMember = "Id_Domain"
        Cmb_Calrorio_CodePardakht_Sayer2.DisplayMember = "Name_Domain"
        Cmb_Calrorio_CodePardakht_Sayer2.SelectedValue = 15

        Cmb_Calrorio_CodePardakht_Sayer3.DataSource = New ClsDomain(_Enum._Type_Sayer_Calrorio, False).DefaultView
        Cmb_Calrorio_CodePardakht_Sayer3.ValueMember = "Id_Domain"
        Cmb_Calrorio_CodePardakht_Sayer3.DisplayMember = "Name_Domain"
        Cmb_Calrorio_CodePardakht_Sayer3.SelectedValue = 17

        Cmb_Calrorio_CodePardakht_Sayer4.DataSource = New ClsDomain(_Enum._Type_Sayer_Calrorio, False).DefaultView
        Cmb_Calrorio_CodePardakht_Sayer4.ValueMember = "Id_Domain"
        Cmb_Calrorio_CodePardakht_Sayer4.DisplayMember = "Name_Domain"
        Cmb_Calrorio_CodePardakht_Sayer4.SelectedValue = 57

        ' A dedicated domain instance is used here because its first row's caption is renamed to
        ' the Persian phrase for "no change"; only this combo is bound to _Dom. Rows(0) assumes
        ' the domain has at least one row. This combo starts on the literal key 1 rather than on
        ' _TypeRound._Round, and its stored branch also falls back to 1 when the value is null.
        Dim _Dom As New ClsDomain(_Enum._TypeRound, False)
        _Dom.Rows(0).Item("Name_Domain") = "بدون تغییر"
        Cmb_Form580_Shoghl_Score_RoundType.DataSource = _Dom.DefaultView
        Cmb_Form580_Shoghl_Score_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Shoghl_Score_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Shoghl_Score_RoundType.SelectedValue = 1

        ' Gets the same rename on a second instance instead of reusing _Dom. Sharing one
        ' DefaultView between the two combos would tie their current items together, so picking a
        ' rounding type in one would change the other.
        Dim _DomZarib As New ClsDomain(_Enum._TypeRound, False)
        _DomZarib.Rows(0).Item("Name_Domain") = "بدون تغییر"
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.DataSource = _DomZarib.DefaultView
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.SelectedValue = 1

        ' This one keeps the original captions and starts on _TypeRound._Round, unlike the Zarib
        ' table combo just above, which starts on key 1 with the renamed first row.
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.SelectedValue = CInt(_TypeRound._Round)

        Cmb_Form580_Vige_RoundType.DataSource = New ClsDomain(_Enum._TypeRound, False).DefaultView
        Cmb_Form580_Vige_RoundType.ValueMember = "Id_Domain"
        Cmb_Form580_Vige_RoundType.DisplayMember = "Name_Domain"
        Cmb_Form580_Vige_RoundType.SelectedValue = CInt(_TypeRound._Round)

        ' The three _Type_Fi_Hokm_Calc_For_Calc_Bedehi combos start on key 0. In the loop, raw
        ' type code 206 feeds the Estesnaii combo, 204 the Janbazan combo and 205 the Razmandegan
        ' combo. Each of those branches puts back key 0 on null and selects
        ' _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm when the stored value is zero.
        Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.DataSource = New ClsDomain(_Enum._Type_Fi_Hokm_Calc_For_Calc_Bedehi, False).DefaultView
        Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.ValueMember = "Id_Domain"
        Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.DisplayMember = "Name_Domain"
        Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.SelectedValue = 0

        Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.DataSource = New ClsDomain(_Enum._Type_Fi_Hokm_Calc_For_Calc_Bedehi, False).DefaultView
        Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.ValueMember = "Id_Domain"
        Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.DisplayMember = "Name_Domain"
        Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.SelectedValue = 0

        Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.DataSource = New ClsDomain(_Enum._Type_Fi_Hokm_Calc_For_Calc_Bedehi, False).DefaultView
        Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.ValueMember = "Id_Domain"
        Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.DisplayMember = "Name_Domain"
        Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.SelectedValue = 0

        ' Chooses which parameter group to fetch, based on the requested view. _Main and _All both
        ' fetch the _ALL group. A view that matches none of these branches leaves _Selection at
        ' whatever value a new InfoTable starts with.
        Dim _Info As New ClsParameter.InfoTable
        If _Var_ViewItemForm = _ViewItemForm._Main Or _Var_ViewItemForm = _ViewItemForm._All Then
            _Info._Selection = ClsParameter._Selection._ALL
        ElseIf _Var_ViewItemForm = _ViewItemForm._Form580 Then
            _Info._Selection = ClsParameter._Selection._Form580_Options
        ElseIf _Var_ViewItemForm = _ViewItemForm._BedehiKosor Then
            _Info._Selection = ClsParameter._Selection._BedehiKosor_Options
        ElseIf _Var_ViewItemForm = _ViewItemForm._Calrorio Then
            _Info._Selection = ClsParameter._Selection._Calrorio_Options
        ElseIf _Var_ViewItemForm = _ViewItemForm._Darsad Then
            _Info._Selection = ClsParameter._Selection.Darsad
        ElseIf _Var_ViewItemForm = _ViewItemForm._MoafiatAzKosor Then
            _Info._Selection = ClsParameter._Selection._MoafiatAzKosor_Options
        ElseIf _Var_ViewItemForm = _ViewItemForm._PadashPaianKhedmatVaZakhireMorkhasi Then
            _Info._Selection = ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Options
        ElseIf _Var_ViewItemForm = _ViewItemForm._HazineSafar Then
            _Info._Selection = ClsParameter._Selection._HazineSafar_Options
        ElseIf _Var_ViewItemForm = _ViewItemForm._FormAzkaroftadegi Then
            _Info._Selection = ClsParameter._Selection._FormAzKarOftadegiOptions
        ElseIf _Var_ViewItemForm = _ViewItemForm._Form_Five_One Then
            _Info._Selection = ClsParameter._Selection._Form_Five_One_Options
        End If

        ' These two fields narrow every search in this method to the current region and user. The
        ' later passes change only _Selection and reuse both fields unchanged.
        _Info._Id_TbMantaghe = _CurrentMantaghe
        _Info._Id_TbUser = _CurrentUser

        'by Checkbox
        Dim _Dv As New DataView
        ' _Search returns the table for the chosen selection, and the DataView gives indexed row
        ' access to it. Sorting by Type_TbPara fixes the visiting order. That order matters only
        ' when two rows share a type, because the row visited later sets the control last.
        _Dv.Table = New ClsParameterAccess()._Search(_Info, _TypeDataBase.None, "")
        _Dv.Sort = "Type_TbPara"
        ' Dispatch loop. Each row's Type_TbPara is compared with Parameter members in turn, and
        ' the first branch whose condition holds decides which control gets Value_TbPara. The
        ' cells are Objects, so these comparisons and the assignments to Checked, Text, Value and
        ' SelectedValue are late-bound conversions, which compile only under Option Strict Off. A
        ' row with no matching branch is ignored. A control with no matching row keeps the start
        ' value set above or in the designer.
        For I = 0 To _Dv.Count - 1
            If _Dv(I)("Type_TbPara") = Parameter._Form580_ShowHeaderPrs_IN_Form2 Then
                ' Visibility-style parameter. A null is treated as _Visible.Hide, and the box is
                ' checked for any value other than _Visible.Hide. A stored _Visible.Hide or a null
                ' leaves it unchecked; any other stored value checks it.
                Ckb_Form580_ShowHeaderPrs_IN_Form2.Checked = If(IIf(IsDBNull(_Dv(I)("Value_TbPara")), _Visible.Hide, _Dv(I)("Value_TbPara")) = _Visible.Hide, False, True)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_1400_By_Zarib_1399 Then
                ' This nested IIf shape is used by most check boxes. The inner IIf turns null into
                ' False. The outer IIf tests that result as a Boolean and returns the raw value
                ' when it is true, else False. So a null or a stored false gives False, while a
                ' stored true or a nonzero number such as 1 passes through and checks the box.
                ' Text that cannot convert to Boolean raises InvalidCastException.
                Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_230Edari_By_School Then
                Ckb_Form580_Vige_Calc_230Edari_By_School.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_By_KhGang Then
                Ckb_Form580_Vige_By_KhGang.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option Then
                Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option Then
                Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Hokm_Mabna_Calc_by_Option Then
                Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shoghl_Hokm_Mabna_Calc_by_Option Then
                Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._View_FormRegisterCalrorio_By_Ok Then
                Ckb_View_FormRegisterCalrorio_By_Ok.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Show Then
                Ckb_Form580_TafavotBandYe98_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Hoghogh Then
                ' Same visibility rule as the header option: null or _Visible.Hide unchecks
                ' Ckb_Form580_Hoghogh, and anything else checks it.
                Ckb_Form580_Hoghogh.Checked = If(IIf(IsDBNull(_Dv(I)("Value_TbPara")), _Visible.Hide, _Dv(I)("Value_TbPara")) = _Visible.Hide, False, True)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_AutomaticSanavat Then
                ' Same shape as the visibility rule, but it compares against
                ' _Form580_AutomaticSanavat._Disable. Null or _Disable unchecks the box; any other
                ' stored value checks it.
                Ckb_Form580_AutomaticSanavat.Checked = If(IIf(IsDBNull(_Dv(I)("Value_TbPara")), _Form580_AutomaticSanavat._Disable, _Dv(I)("Value_TbPara")) = _Form580_AutomaticSanavat._Disable, False, True)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeSakhtiKar_Defined Then
                Ckb_Form580_FogholadeSakhtiKar_Defined.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeModiriat_Defined Then
                Ckb_Form580_FogholadeModiriat_Defined.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._ViewDataHokm Then
                Ckb_ViewDataHokm.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Calc_Sanavat_InForm2_By_Bime_36 Then
                Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Show_Sn_Dt_Form Then
                Ckb_Form580_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_Show_Sn_Dt_Form Then
                Ckb_BedehiKosor_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form_Five_One_Show_Sn_Dt_Form Then
                Ckb_Form_Five_One_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._HazineSafar_Show_Sn_Dt_Form Then
                Ckb_HazineSafar_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form Then
                Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._MoafiatAzKosor_Show_Sn_Dt_Form Then
                Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._FormAzKarOftadegi_Show_Sn_Dt_Form Then
                Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form_Five_One_Print_Pish Then
                Ckb_Form_Five_One_Print_Pish.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form_Five_One_Print_OK Then
                Ckb_Form_Five_One_Print_Ok.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = 206 Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm))
                Else
                    Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.SelectedValue = 0
                End If
            ElseIf _Dv(I)("Type_TbPara") = 204 Then
                ' Same zero-to-_LastHokm rule, for the Janbazan combo under raw code 204. A null
                ' selects key 0.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm))
                Else
                    Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.SelectedValue = 0
                End If
            ElseIf _Dv(I)("Type_TbPara") = 205 Then
                ' Same rule again, for the Razmandegan combo under raw code 205.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _Type_Fi_Hokm_Calc_For_Calc_Bedehi._LastHokm))
                Else
                    Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.SelectedValue = 0
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_Print_Pish Then
                ' Written with If and CBool instead of the nested IIf, with the same result. A
                ' null value unchecks the box; otherwise the value is converted directly, so a
                ' stored 0 unchecks, 1 checks, and text that is neither Boolean nor numeric raises
                ' InvalidCastException.
                Ckb_BedehiKosor_Print_Pish.Checked = If(IsDBNull(_Dv(I)("Type_TbPara")), False, If(IsDBNull(_Dv(I)("Value_TbPara")), False, CBool(_Dv(I)("Value_TbPara"))))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh Then
                Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.Checked = If(IsDBNull(_Dv(I)("Type_TbPara")), False, If(IsDBNull(_Dv(I)("Value_TbPara")), False, CBool(_Dv(I)("Value_TbPara"))))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_Print_OK Then
                Ckb_BedehiKosor_Print_OK.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._MoafiatAzKosor_Print_OK Then
                Ckb_MoafiatAzKosor_Print_OK.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._MoafiatAzKosor_Print_Pish Then
                Ckb_MoafiatAzKosor_Print_Pish.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok Then
                Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish Then
                Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._HazineSafar_Print_OK Then
                Ckb_HazineSafar_Print_OK.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._HazineSafar_Print_Pish Then
                Ckb_HazineSafar_Print_Pish.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._PrintOKForm580 Then
                Ckb_PrintOKForm580.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_TopSnDtDarbirKhane Then
                Ckb_BedehiKosor_TopSnDtDarbirKhane.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_Simple Then
                Ckb_BedehiKosor_Simple.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._IsConnectPajohesh_baz Then
                ' Loads _IsConnectPajohesh_baz into CkbConnectPrs. GrpConnectPrs, the group around
                ' the connection fields, is enabled near the end from the global
                ' _IsConnectPajohesh, not from this box.
                CkbConnectPrs.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim Then
                ' The control name ends in _Other while the parameter name ends in ByScoreTarmim.
                ' This is the pairing to keep when renaming either one; the saving code elsewhere
                ' has to read the same control.
                Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 Then
                Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._BedehiKosor_IsConnectPajohesh Then
                Ckb_BedehiKosor_IsConnectPajohesh.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)

            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_Show Then
                ' Only the checked state comes from storage. The box's Enabled was already forced
                ' on from TbpRotbeBandi above.
                Ckb_Form580_RotbeBandi_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_14000701 Then
                Ckb_Form580_RotbeBandi_14000701.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_From_14010101 Then
                Ckb_Form580_RotbeBandi_From_14010101.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_14010101_View_Hokm_14000701 Then
                Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_14010101_View_Hokm_14000631 Then
                Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = 123 Then
                ' Raw code 123 feeds Cmb_Form580_Shoghl_RoundType. In this branch the value is
                ' known to be non-null, so only the outer zero test matters: a stored 2 selects
                ' key 2, and a stored 0 selects _TypeRound._Round. A null selects
                ' _TypeRound._Round through the Else branch.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Shoghl_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Shoghl_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_RoundType Then
                ' Every rounding-type branch from here on follows the same rule as raw code 123:
                ' zero or null becomes _TypeRound._Round, and any other key is selected as stored.
                ' The Shoghl score and Zarib table combos are the exceptions, falling back to key
                ' 1 on null.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Vige_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Vige_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_RoundType Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_RotbeBandi_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_RotbeBandi_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shaghel_RoundType Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Shaghel_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Shaghel_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholAdeModiriat_RoundType Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_FogholAdeModiriat_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_FogholAdeModiriat_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholAdeIsargari_RoundType Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_FogholAdeIsargari_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_FogholAdeIsargari_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Calc_All_By_Amozeshi Then
                ' Ckb_Form580_Calc_All_By_Amozeshi uses the standard nested IIf: null or false
                ' unchecks it, and a true or nonzero value checks it.
                Ckb_Form580_Calc_All_By_Amozeshi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tarmim Then
                Ckb_Form580_Tarmim.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tarmim_From_Date Then
                ' From-date text boxes take the stored value as text. When it is null they get the
                ' literal default shown, turned into its digit string. The value is not checked
                ' here, so whatever text was stored appears unchanged.
                Txt_Form580_Tarmim_From_Date.Text = IIf(IsDBNull(_Dv(I)("Value_TbPara")), 14010701, _Dv(I)("Value_TbPara"))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Tarmim Then
                Ckb_Form580_Vige_Calc_By_Tarmim.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Tarmim_From_Date Then
                Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text = IIf(IsDBNull(_Dv(I)("Value_TbPara")), 14010701, _Dv(I)("Value_TbPara"))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_CodePardakht_Sayer1 Then
                ' For the four Sayer codes, a null and a stored 0 both select key 0, replacing the
                ' preset code chosen when the combo was filled. A nonzero stored code is selected
                ' as stored, for example 15 selects key 15.
                Cmb_Calrorio_CodePardakht_Sayer1.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), 0))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_CodePardakht_Sayer2 Then
                Cmb_Calrorio_CodePardakht_Sayer2.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), 0))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_CodePardakht_Sayer3 Then
                Cmb_Calrorio_CodePardakht_Sayer3.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), 0))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_CodePardakht_Sayer4 Then
                Cmb_Calrorio_CodePardakht_Sayer4.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), 0))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeTakhassosi_Show Then
                Ckb_Form580_FogholadeTakhassosi_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeTakhassosi_From_Date Then
                ' Another from-date box with its own literal default for a null value. Each such
                ' box keeps its own default, so changing one does not affect the others.
                Txt_Form580_FogholadeTakhassosi_From_Date.Text = IIf(IsDBNull(_Dv(I)("Value_TbPara")), 14030501, _Dv(I)("Value_TbPara"))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeKhas_Show Then
                Ckb_Form580_FogholadeKhas_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeKhas_Calc Then
                Ckb_Form580_FogholadeKhas_Calc.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeKhas_From_Date Then
                Txt_Form580_FogholadeKhas_From_Date.Text = IIf(IsDBNull(_Dv(I)("Value_TbPara")), 14050101, _Dv(I)("Value_TbPara"))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeMashaghelKhadamati_Show Then
                Ckb_Form580_FogholadeMashaghelKhadamati_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeMashaghelKhadamati_Calc Then
                Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeMashaghelKhadamati_From_Date Then
                Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Text = IIf(IsDBNull(_Dv(I)("Value_TbPara")), 14040101, _Dv(I)("Value_TbPara"))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_RotbeBandi_Calc Then
                Ckb_Form580_RotbeBandi_Calc.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi Then
                Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi Then
                Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 Then
                Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 Then
                Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm Then
                Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Only_For_Khadamat Then
                Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_TafavotTatbigh Then
                Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Max_Fi Then
                Ckb_Form580_TafavotBandYe98_Max_Fi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi Then
                Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_Aelemandi Then
                Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_Olad Then
                Ckb_Form580_TafavotBandYe98_Calc_Olad.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_BadiAbohava Then
                Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_ToseaYafteh Then
                Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_Sayer Then
                Ckb_Form580_TafavotBandYe98_Calc_Sayer.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_MaxValue_Equal_LastYear Then
                Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc Then
                Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib Then
                Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 Then
                Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim Then
                Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor Then
                Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 Then
                Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_IsConnect Then
                ' Ckb_Calrorio_IsConnect follows the standard nested IIf rule, so a null leaves it
                ' unchecked.
                Ckb_Calrorio_IsConnect.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Set_Location_Report_Prs Then
                ' Free-text parameters map null to String.Empty and otherwise assign the stored
                ' value, converted to String by the late-bound assignment. The same shape repeats
                ' for the backup location, the Calrorio login fields and the server connection
                ' fields below.
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Set_Location_Report_Prs.Text = String.Empty
                Else
                    Txt_Set_Location_Report_Prs.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Set_Location_BackUp Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Set_Location_BackUp.Text = String.Empty
                Else
                    Txt_Set_Location_BackUp.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_UserName Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Calrorio_UserName.Text = String.Empty
                Else
                    Txt_Calrorio_UserName.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_Password Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Calrorio_Password.Text = String.Empty
                Else
                    Txt_Calrorio_Password.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_NameRegisterInfo Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Calrorio_NameRegisterInfo.Text = String.Empty
                Else
                    Txt_Calrorio_NameRegisterInfo.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Calrorio_FamilyRegisterInfo Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Calrorio_FamilyRegisterInfo.Text = String.Empty
                Else
                    Txt_Calrorio_FamilyRegisterInfo.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._View_History Then
                ' Ckb_View_History takes the raw value directly rather than through IIf. A
                ' non-null value must therefore convert to Boolean, and null leaves the box
                ' unchecked.
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Ckb_View_History.Checked = False
                Else
                    Ckb_View_History.Checked = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form_580_Fit_Item_Info_By_Last_Hokm_In Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Checked = False
                Else
                    Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Checked = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._ServerName Then
                ' The server name, user name and password boxes are filled from stored text here.
                ' Whether the user name and password boxes can be edited is decided after the loop
                ' from CkbIntegratedSecurity.
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_ServerName.Text = String.Empty
                Else
                    Txt_ServerName.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._UserName Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_UserName.Text = String.Empty
                Else
                    Txt_UserName.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Password Then
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Txt_Password.Text = String.Empty
                Else
                    Txt_Password.Text = _Dv(I)("Value_TbPara")
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_Sum_All_Item Then
                Ckb_Form580_TafavotTatbigh_Sum_All_Item.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Software Then
                Ckb_Form580_Vige_Calc_By_Software.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_For_Education_By_Max_Score Then
                Ckb_Form580_Vige_For_Education_By_Max_Score.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_NoCalc_Show_Alert Then
                Ckb_Form580_Vige_NoCalc_Show_Alert.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Replace_Rotbe_GradeRotbe Then
                Ckb_Form580_Replace_Rotbe_GradeRotbe.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._View_Only_Fi_NotNull Then
                Ckb_View_Only_Fi_NotNull.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Default_Year Then
                ' A null default year selects key 0, the all-years row. A numeric value selects
                ' that year, which must be one of the rows built from 1392 up to the year of
                ' _Date_Max. A non-numeric value selects the first four characters of
                ' _CurrentDate; for example, a _CurrentDate starting "1403" selects "1403". IIf
                ' evaluates every argument, so Substring(0, 4) runs even when the value is
                ' numeric, and a _CurrentDate shorter than four characters throws.
                If IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Default_Year.SelectedValue = 0
                Else
                    Cmb_Default_Year.SelectedValue = IIf(IsNumeric(_Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _CurrentDate.Substring(0, 4))
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_by_Only_13970102 Then
                Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shoghl_Calc_All_By_Mutiply_1 Then
                Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige Then
                Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 Then
                Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shoghl_Score_RoundType Then
                ' Cmb_Form580_Shoghl_Score_RoundType falls back to the literal key 1 on null, the
                ' same key it was given when filled, while a stored 0 still maps to
                ' _TypeRound._Round.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Shoghl_Score_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Shoghl_Score_RoundType.SelectedValue = 1
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Average_Hoghogh_RoundType Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Average_Hoghogh_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Average_Hoghogh_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_RoundType Then
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.SelectedValue = CInt(_TypeRound._Round)
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType Then
                ' The Zarib table combo also falls back to key 1 on null, unlike its sibling
                ' Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType, which falls back to
                ' _TypeRound._Round.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.SelectedValue = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), _TypeRound._Round))
                Else
                    Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.SelectedValue = 1
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_Round_Digit Then
                ' The digit count goes to the control's Minimum both on null and when the stored
                ' value is 0. Any other value is used as is, so a stored 3 sets 3.
                If Not IsDBNull(_Dv(I)("Value_TbPara")) Then
                    Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Value = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 1, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Minimum))
                Else
                    Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Value = Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Minimum
                End If
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_HadeaghlDaryafti_By_Last_Year Then
                Ckb_Form580_HadeaghlDaryafti_By_Last_Year.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_Round_Digit Then
                Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Value = CInt(IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), 0, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), 0))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeSakhtiKar_Defined Then
                Ckb_Form580_FogholadeSakhtiKar_Defined.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeModiriat_Defined Then
                Ckb_Form580_FogholadeModiriat_Defined.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_By_FirstHokm88 Then
                Ckb_Form580_TafavotTatbigh_By_FirstHokm88.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_LastZaribYear Then
                Ckb_Form580_Vige_Calc_By_LastZaribYear.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_TafavotTatbigh Then
                Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Shoghl_1 Then
                Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeIsargari51_Delete Then
                Ckb_Form580_FogholadeIsargari51_Delete.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Shoghl_1 Then
                Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Sabet_Hoghogh Then
                Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeHemayatGhazaei_Show Then
                Ckb_Form580_FogholadeHemayatGhazaei_Show.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeHemayatGhazaei_Calc Then
                Ckb_Form580_FogholadeHemayatGhazaei_Calc.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_FogholadeHemayatGhazaei_From_Date Then
                ' When the value is null this box shows the literal default given here as digits,
                ' in the same way as the other from-date boxes.
                Txt_Form580_FogholadeHemayatGhazaei_From_Date.Text = IIf(IsDBNull(_Dv(I)("Value_TbPara")), 19991230, _Dv(I)("Value_TbPara"))
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Shoghl_1 Then
                Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Shoghl_1 Then
                Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._AddMonthLastDaysOnMonths Then
                ' Ckb_AddMonthLastDaysOnMonths follows the standard nested IIf rule. A stored
                ' false and a missing row both leave the box at its earlier state of unchecked
                ' only if it was unchecked before the loop; a missing row changes nothing.
                Ckb_AddMonthLastDaysOnMonths.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                ' The control name Ckb_Tadil_Calc_By_Software differs from the parameter name;
                ' keep this pairing in step with the code that saves the option.
                Ckb_Tadil_Calc_By_Software.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Plus_Score_0_5 Then
                Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Max_Fi Then
                Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)

            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form Then
                Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)

            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Software Then
                Ckb_Form580_TafavotBandYe98_Calc_By_Software.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Shaghel_Olaviate_By_Fi Then
                Ckb_Form580_Shaghel_Olaviate_By_Fi.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Hokm_1400_Exist_In_Form Then
                Ckb_Form580_Hokm_1400_Exist_In_Form.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Software Then
                Ckb_Form580_Hokm_1400_Calc_By_Software.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Subract_5000 Then
                Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            ElseIf _Dv(I)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear Then
                Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.Checked = IIf(IIf(IsDBNull(_Dv(I)("Value_TbPara")), False, _Dv(I)("Value_TbPara")), _Dv(I)("Value_TbPara"), False)
            End If
        Next
        ' Second pass. The region and user filter stays, _Selection switches to Darsad, and the
        ' same DataView is pointed at the new result table. This runs for every view, so the
        ' percentage fields are always loaded whatever _Selection the first pass used.
        _Info._Selection = ClsParameter._Selection.Darsad


        _Dv.Table = New ClsParameterAccess()._Search(_Info, _TypeDataBase.None, "")
        ' Each of the seven Darsad parameters sets its numeric field to the stored number, or to 0
        ' when null. The late-bound assignment converts the value for Value, and any row of
        ' another type is ignored.
        For J = 0 To _Dv.Count - 1
            If _Dv(J)("Type_TbPara") = Parameter._Darsad_Badi_Ab_O_Hava Then
                Me.NumDarsadBadiAboHava.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            ElseIf _Dv(J)("Type_TbPara") = Parameter._Darsad_FogholadeBarjestegi Then
                Me.NumDarsadBarjastegi.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            ElseIf _Dv(J)("Type_TbPara") = Parameter._Darsad_FogholadeSakhtiKar Then
                Me.NumDarsadShakhtiKar.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            ElseIf _Dv(J)("Type_TbPara") = Parameter._Darsad_Mahromiat_Az_Tashilat Then
                Me.NumDarsadMahromiatAzTashilat.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            ElseIf _Dv(J)("Type_TbPara") = Parameter._Darsad_Navar_Marzi Then
                Me.NumDarsadNavarMarzi.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            ElseIf _Dv(J)("Type_TbPara") = Parameter._Darsad_Rosta Then
                Me.NumDarsadRosta.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            ElseIf _Dv(J)("Type_TbPara") = Parameter._Darsad_JazbManteghMahrom Then
                Me.NumDarsadManateghMahrom.Value = IIf(IsDBNull(_Dv(J)("Value_TbPara")), 0, _Dv(J)("Value_TbPara"))
            End If
        Next


        ' Third pass, for the Dabirkhane selection. It fills Num_StartSn, Num_EndSn and the
        ' PishvandSn and PasvandSn text boxes, again under the same region and user filter.
        _Info._Selection = ClsParameter._Selection.Dabirkhane
        _Dv.Table = New ClsParameterAccess()._Search(_Info, _TypeDataBase.None, "")
        For K = 0 To _Dv.Count - 1
            If _Dv(K)("Type_TbPara") = Parameter._EndSn Then
                ' CInt turns a null start or end value into 0. A stored value that cannot convert
                ' to an integer throws.
                Num_EndSn.Value = CInt(IIf(IsDBNull(_Dv(K)("Value_TbPara")), 0, _Dv(K)("Value_TbPara")))
            ElseIf _Dv(K)("Type_TbPara") = Parameter._StartSn Then
                Num_StartSn.Value = CInt(IIf(IsDBNull(_Dv(K)("Value_TbPara")), 0, _Dv(K)("Value_TbPara")))
            ElseIf _Dv(K)("Type_TbPara") = Parameter._PasvandSn Then
                ' A null prefix or suffix shows the text "0", not an empty box, because the
                ' fallback here is the number 0 converted to text.
                Txt_PasvandSn.Text = IIf(IsDBNull(_Dv(K)("Value_TbPara")), 0, _Dv(K)("Value_TbPara"))
            ElseIf _Dv(K)("Type_TbPara") = Parameter._PishvandSn Then
                Txt_PishvandSn.Text = IIf(IsDBNull(_Dv(K)("Value_TbPara")), 0, _Dv(K)("Value_TbPara"))
            End If
        Next

        'Environment
        Select Case _Current_Software
            ' Runs after the view-based hiding, so when the running software is
            ' _Faraiand.BedehiOKoaor the Form580 page is hidden whatever view was requested.
            Case _Faraiand.BedehiOKoaor
                TbpForm580.TabVisible = False
        End Select


        ' The connection group follows the global _IsConnectPajohesh flag, not the CkbConnectPrs
        ' value loaded in the loop.
        GrpConnectPrs.Enabled = _IsConnectPajohesh
        ' The user name and password boxes are disabled while integrated security is checked. The
        ' loop never sets CkbIntegratedSecurity, so this reflects the box's state before the
        ' method ran, and this method does not react to later changes of that box.
        Txt_Password.Enabled = If(CkbIntegratedSecurity.Checked, False, True)
        Txt_UserName.Enabled = If(CkbIntegratedSecurity.Checked, False, True)

        'Mastool Information
        Dim _Domain_MasolOkBedehiOKosor_Type As New ClsDomain(_Enum._TypeMasolBedhiOKosor, False)
        ' Fills the value list of the grid's Type column from the _TypeMasolBedhiOKosor domain, so
        ' stored Id_Domain numbers in that column show as their Name_Domain captions. The grid's
        ' rows are not loaded here; only how the column displays its values changes.
        GrdInfoMasolOkBedehiOKosor.RootTable.Columns("Type").ValueList.PopulateValueList(_Domain_MasolOkBedehiOKosor_Type.DefaultView, "Id_Domain", "Name_Domain")

        ' Because this block runs last, a disabled GrpSayer forces the four Sayer combos back to
        ' the preset codes 11, 15, 17 and 57, overwriting any codes read from storage. While the
        ' group cannot be edited, the shown codes are always the presets.
        If GrpSayer.Enabled = False Then
            Cmb_Calrorio_CodePardakht_Sayer1.SelectedValue = 11
            Cmb_Calrorio_CodePardakht_Sayer2.SelectedValue = 15
            Cmb_Calrorio_CodePardakht_Sayer3.SelectedValue = 17
            Cmb_Calrorio_CodePardakht_Sayer4.SelectedValue = 57
        End If


    End Sub

End Class
