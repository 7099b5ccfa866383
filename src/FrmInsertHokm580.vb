' Declares the fields of a designer-marked Windows Forms dialog, one for each control it holds.
' These include NumericUpDown entries in Num and NumEmtiaz pairs with _Hokm twins, plain Windows
' Forms and Janus combo boxes, masked date boxes, labels, and Janus group boxes, tabs and buttons.
' Option check boxes come in _Calculated, _Current and _Source sets. Each field is Nothing until
' code in the class assigns a control to it, so reading one earlier throws NullReferenceException.
' Every control field is WithEvents, so Handles clauses on these names bind as the fields are
' assigned, and components is the only other field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' For each salary item the form declares a NumericUpDown pair, NumX and NumEmtiazX. A second
    ''' pair with the same names plus the suffix _Hokm holds the matching values beside them. All
    ''' fields are WithEvents: if one is reassigned, handlers bound by a Handles clause stop firing
    ''' for the old control and attach to the new one. They are Friend, so any code in the same
    ''' assembly can read or change these controls directly.
    ''' </summary>
    Friend WithEvents LblDtStart As System.Windows.Forms.Label
    ''' <summary>
    ''' LblDtEnd and the other Label fields only display text; being WithEvents adds nothing to them
    ''' unless some handler names one of them in a Handles clause.
    ''' </summary>
    Friend WithEvents LblDtEnd As System.Windows.Forms.Label
    Friend WithEvents LblTabagh As System.Windows.Forms.Label
    Friend WithEvents lblRotbe As System.Windows.Forms.Label
    ''' <summary>
    ''' Some labels echo the stem of the control they stand by, as LblEmtiazShoghl echoes
    ''' NumEmtiazShoghl, but many others are only numbered, so a label cannot in general be found
    ''' from its control's name.
    ''' </summary>
    Friend WithEvents LblEmtiazShoghl As System.Windows.Forms.Label
    ''' <summary>
    ''' These are MaskedTextBox controls, and what Text returns depends on TextMaskFormat. Use
    ''' MaskCompleted to tell a fully entered date from a partly typed one; the string length alone
    ''' does not show it.
    ''' </summary>
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' TxtDtStart and TxtDtEnd are separate controls with no link between them in these
    ''' declarations. A rule that the start comes before the end must be checked by code that reads
    ''' both, after each completed mask is parsed into a date.
    ''' </summary>
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Assigning a value outside Minimum..Maximum from code
    ''' throws ArgumentOutOfRangeException instead of clamping, while a typed value is clamped when
    ''' the control validates. Any code that loads a stored amount or score into one of these
    ''' controls must fit it to the control's range first. This holds for every NumericUpDown field
    ''' on this form.
    ''' </summary>
    Friend WithEvents NumTabaghe As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A Windows Forms ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is
    ''' chosen. Code that reads CmbRotbe, CmbRaste, cmbTypeHokm or the other ComboBox fields must
    ''' handle that case before it indexes or casts.
    ''' </summary>
    Friend WithEvents CmbRotbe As System.Windows.Forms.ComboBox
    Friend WithEvents NumEmtiazShoghl As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The plain field of a pair is often declared after its Emtiaz partner, as here after
    ''' NumEmtiazShoghl. Declaration order has no effect on layout, tab order or event wiring, which
    ''' come from each control's own properties and from Handles clauses.
    ''' </summary>
    Friend WithEvents NumShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazShaghel As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumShaghel As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeSakhtiKar As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeSakhtiKar As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' TafavotTatbigh has five variants: this base one, _Maghamat, _Yearly, Sal90 and Kalanshahr.
    ''' Each is declared as a quartet of plain, Emtiaz, _Hokm and Emtiaz _Hokm fields. The base
    ''' quartet is scattered, and NumEmtiazTafavotTatbigh appears only much further down.
    ''' </summary>
    Friend WithEvents NumTafavotTatbigh As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' ErrorProvider.SetError with an empty string removes a control's error icon. A message that
    ''' is never cleared stays beside its control, and the provider itself does not block saving or
    ''' closing.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Together with NumEmtiazFogholadeIsargari and the two _Hokm fields below, this forms a
    ''' quartet. FogholadeModiriat, FogholadeSakhtiKar, FogholadeVige, FogholadeHemayatGhazai,
    ''' FogholadeRotbeBandi, FogholadeMashaghelKhadamati and FogholAdeShoghl repeat the same
    ''' four-field shape.
    ''' </summary>
    Friend WithEvents NumFogholadeIsargari As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeIsargari As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeModiriat As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeModiriat As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' One ToolTip component serves many controls, since SetToolTip stores a separate text for each
    ''' control it is given.
    ''' </summary>
    Friend WithEvents TlT As System.Windows.Forms.ToolTip
    Friend WithEvents LblPost As System.Windows.Forms.Label
    ''' <summary>
    ''' CmbRaste is a Windows Forms ComboBox, while CmbRastehHam further down is a Janus UIComboBox
    ''' with a different spelling. The two are distinct controls, so a choice made in one shows in
    ''' the other only if code copies it; CmbRaste_Hokm is a third.
    ''' </summary>
    Friend WithEvents CmbRaste As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Spelled FogholAde with a capital A. NumFogholadeShoghlHesab and NumFogholadeShoghlHam share
    ''' the stem, but their Hesab and Ham endings make them different fields from this one and from
    ''' NumFogholAdeShoghl_Hokm.
    ''' </summary>
    Friend WithEvents NumFogholAdeShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholAdeShoghl As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Value is a Decimal. Converting it with CInt uses banker's rounding, so 2.5 gives 2 and 3.5
    ''' gives 4, while Fix drops the fraction, giving 2 and 3.
    ''' </summary>
    Friend WithEvents NumSal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' grpBack, GrpBackKhadamat, GrpForm580 and GrpHokm are containers. Controls placed inside them
    ''' belong to the group's Controls collection, not the form's, so a search by name from the form
    ''' needs Controls.Find with searchAllChildren set to True. Setting a group's Enabled to False
    ''' also disables its children.
    ''' </summary>
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    ''' <summary>
    ''' Btnok is spelled with a lowercase k. Visual Basic code may write it in any case, but a
    ''' Control.Name string comparison sees it as declared.
    ''' </summary>
    Friend WithEvents Btnok As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' TbMain holds the TbpKhadamat and TbpHamahang pages. Controls on a page that is not selected
    ''' still exist and keep their values, so code can read or write them whichever page is showing.
    ''' </summary>
    Friend WithEvents TbMain As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpKhadamat As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpHamahang As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' The Hesab and Ham controls on this tab come in pairs: NumSaktiKarHesab with NumSaktiKarHam,
    ''' and NumVijehHesab with NumVigeHAm. The second pair is spelled Vijeh in one name and Vige in
    ''' the other.
    ''' </summary>
    Friend WithEvents NumSaktiKarHesab As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Numbered labels are declared out of numeric order and the numbers have gaps, so a label's
    ''' number says nothing about which control it stands beside.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumSaktiKarHam As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown15, 17, 14, 11 and 9 carry only designer numbers, and nothing in their names
    ''' ties them to an item. Renaming one breaks every reference and Handles clause that uses the
    ''' current name.
    ''' </summary>
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NumVijehHesab As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents NumVigeHAm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' CmbMaghta through CmbPostHam are Janus UIComboBox controls, a different declared type from
    ''' the ComboBox fields. Their items and selection are read through the Janus type's own
    ''' members.
    ''' </summary>
    Friend WithEvents CmbMaghta As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbTaahol As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbRotbeh_n As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbReshtehShoghli As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbRastehHam As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbMadrak As Janus.Windows.EditControls.UIComboBox
    ''' <summary>
    ''' CmbTypeHokmHam and cmbTypeHokm further down are separate controls of different types. The
    ''' lowercase c on cmbTypeHokm makes no difference to Visual Basic code.
    ''' </summary>
    Friend WithEvents CmbTypeHokmHam As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbPostHam As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumGoroh and NumDaraje are Janus IntegerUpDown controls, not NumericUpDown. The Decimal
    ''' range rule above does not describe them; they follow the Janus control's own value and event
    ''' members.
    ''' </summary>
    Friend WithEvents NumGoroh As Janus.Windows.GridEX.EditControls.IntegerUpDown
    ''' <summary>
    ''' Five fields share the HadeaghalDaryafti stem: this one with a lowercase ham suffix,
    ''' NumHadeaghalDaryafti, its _Hokm twin and the two Emtiaz fields. Only this one lives among
    ''' the Hesab and Ham controls.
    ''' </summary>
    Friend WithEvents NumHadeaghalDaryafti_ham As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Some Hesab fields pair with a bare name rather than a Ham suffix, as NumMabnaHesab does with
    ''' NumMabna. NumHaghMasoliatHesab, NumJazbHesab and NumBarjastegiHesab follow the same pattern.
    ''' </summary>
    Friend WithEvents NumMabnaHesab As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMabna As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeShoghlHesab As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeShoghlHam As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHaghMasoliatHesab As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHaghMasoliat As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' NumAfzayeshSanavati has no Hesab or Ham partner among these declarations, unlike most of its
    ''' neighbours.
    ''' </summary>
    Friend WithEvents NumAfzayeshSanavati As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumJazbHesab As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBarjastegiHesab As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBarjastegi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumJazb As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumDaraje As Janus.Windows.GridEX.EditControls.IntegerUpDown
    ''' <summary>
    ''' Written barjestegi here but Barjastegi in NumBarjastegi and NumBarjastegiHesab, so a search
    ''' on one spelling misses the other. If ThreeState is on, read CheckState, because Checked is
    ''' True for both Checked and Indeterminate.
    ''' </summary>
    Friend WithEvents Ckbbarjestegi As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmbTypeHokm As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The combo boxes also come in _Hokm pairs: CmbRaste, CmbRotbe, CmbRotbeHerfei, CmbCourse,
    ''' CmbRank and CmbPost_Maghamat each have a _Hokm twin declared further down.
    ''' </summary>
    Friend WithEvents CmbRotbeHerfei As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents NumFogholadeVige As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The Isargari51 quartet is spread over four places: this field, NumIsargari51_Hokm,
    ''' NumEmtiazIsargari51 and NumEmtiazIsargari51_Hokm. LblIsargari51 sits beside this field.
    ''' </summary>
    Friend WithEvents NumIsargari51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblIsargari51 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumDefaultZarib, like NumDarsadZarib below, has no Emtiaz or _Hokm partner, so loops over
    ''' the quartet shape do not cover it.
    ''' </summary>
    Friend WithEvents NumDefaultZarib As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Tadil quartet is NumTadil, NumEmtiazTadil and their two _Hokm twins, with LblTadil
    ''' declared much later.
    ''' </summary>
    Friend WithEvents NumTadil As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeVige As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The TafavotBandYe98 quartet is completed by NumEmtiazTafavotBandYe98 and the two _Hokm
    ''' fields. The stem also appears in the three _Form580_TafavotBandYe98_Only_For_Khadamat
    ''' options and in one _Calculated check box.
    ''' </summary>
    Friend WithEvents NumTafavotBandYe98 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Its quartet continues in NumMabeoTefavoteT2BandZM87Isaragran_Hokm and the two Emtiaz fields,
    ''' and LblMabeoTefavoteT2BandZM87Isaragran carries the same stem.
    ''' </summary>
    Friend WithEvents NumMabeoTefavoteT2BandZM87Isaragran As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumGeradeRotbe As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbCourse As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    ''' <summary>
    ''' The KhGang quartet is NumEmtiazKhGang, NumKhGang and their _Hokm twins, with LblKhGang
    ''' declared near the _Hokm pair.
    ''' </summary>
    Friend WithEvents NumEmtiazKhGang As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumKhGang As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrpForm580 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrpHokm As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents NumFogholAdeNeshanhaiDolai As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotBandYe98 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTadil As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTadil_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTadil_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumDarsadZarib As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents NumShoghl_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazShoghl_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeModiriat As System.Windows.Forms.Label
    Friend WithEvents LblShaghel As System.Windows.Forms.Label
    Friend WithEvents NumShaghel_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeModiriat_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazShaghel_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeModiriat_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblTafavotTatbigh As System.Windows.Forms.Label
    Friend WithEvents NumTafavotTatbigh_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeIsargari As System.Windows.Forms.Label
    Friend WithEvents NumFogholadeIsargari_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeIsargari_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMabeoTefavoteT2BandZM87Isaragran_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholAdeNeshanhaiDolai_Hokm As System.Windows.Forms.Label
    Friend WithEvents NumFogholAdeNeshanhaiDolai_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholAdeNeshanhaiDolai_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblMabeoTefavoteT2BandZM87Isaragran As System.Windows.Forms.Label
    ''' <summary>
    ''' The underscores are part of the identifier. The quartet continues in the plain field below
    ''' and in the two _Hokm fields, and LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 uses the same
    ''' long stem.
    ''' </summary>
    Friend WithEvents NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeSakhtiKar As System.Windows.Forms.Label
    Friend WithEvents LblKhGang As System.Windows.Forms.Label
    Friend WithEvents NumFogholadeSakhtiKar_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumKhGang_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeSakhtiKar_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazKhGang_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeVige As System.Windows.Forms.Label
    Friend WithEvents NumFogholadeVige_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeVige_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholAdeShoghl As System.Windows.Forms.Label
    Friend WithEvents NumFogholAdeShoghl_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholAdeShoghl_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumIsargari51_Hokm As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Olad, AeleMandi, BadiAboHava and Tosea each form a quartet of plain, Emtiaz and two _Hokm
    ''' fields. All four quartets are declared in this run, interleaved rather than grouped by item.
    ''' </summary>
    Friend WithEvents NumEmtiazOlad As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumOlad As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazAeleMandi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumAeleMandi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBadiAboHava As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblOlad As System.Windows.Forms.Label
    Friend WithEvents NumTosea As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblTosea As System.Windows.Forms.Label
    ''' <summary>
    ''' NumTafavotTatbighSal90_Hokm is declared well before its plain twin NumTafavotTatbighSal90
    ''' and the two Emtiaz fields of the Sal90 variant.
    ''' </summary>
    Friend WithEvents NumTafavotTatbighSal90_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbRaste_Hokm As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRotbeHerfei_Hokm As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRotbe_Hokm As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' NumGeradeRotbe_Hokm and NumTabaghe_Hokm mirror NumGeradeRotbe and NumTabaghe but have no
    ''' Emtiaz fields, so they form pairs rather than quartets.
    ''' </summary>
    Friend WithEvents NumGeradeRotbe_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTabaghe_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbCourse_Hokm As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents NumHadeaghalDaryafti As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotBandYe98_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHadeaghalDaryafti_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotBandYe98_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblHadeaghalDaryafti As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTafavotTatbigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbigh_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazMabeoTefavoteT2BandZM87Isaragran As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazHadeaghalDaryafti As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazIsargari51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazHadeaghalDaryafti_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazIsargari51_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblAeleMandi As System.Windows.Forms.Label
    Friend WithEvents LblTafavotBandYe98 As System.Windows.Forms.Label
    Friend WithEvents LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As System.Windows.Forms.Label
    Friend WithEvents LblTadil As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTafavotTatbighSal90_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTosea_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazBadiAboHava_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTosea As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazOlad_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazBadiAboHava As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumAeleMandi_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTosea_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBadiAboHava_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumOlad_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazAeleMandi_Hokm As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' This check box carries no _Calculated, _Current or _Source suffix, so it stands outside the
    ''' three option sets.
    ''' </summary>
    Friend WithEvents CkbLoad_From_Personli As System.Windows.Forms.CheckBox
    Friend WithEvents GrpBackKhadamat As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblBadiAboHava As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    ''' <summary>
    ''' CmbPost_Maghamat_Hokm pairs with CmbPost_Maghamat, declared a few lines below.
    ''' </summary>
    Friend WithEvents CmbPost_Maghamat_Hokm As System.Windows.Forms.ComboBox
    Friend WithEvents NumEmtiazTafavotTatbigh_Maghamat As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Starts with a lowercase num. Visual Basic code reaches it under any case, but a
    ''' case-sensitive name comparison needs the spelling as declared.
    ''' </summary>
    Friend WithEvents numTafavotTatbigh_Maghamat As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbigh_Maghamat_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbigh_Maghamat_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblTafavotTatbigh_Maghamat As System.Windows.Forms.Label
    Friend WithEvents CmbPost_Maghamat As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three calculator pages carry the same suffixes as the option sets. Which options appear
    ''' on which page is set by each control's parent, not by anything in these declarations.
    ''' </summary>
    Friend WithEvents TbpCalculator_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpCalculator_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpCalculator_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LblTafavotTatbigh_Yearly_Hokm As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTafavotTatbigh_Yearly As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbigh_Yearly As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbigh_Yearly_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbigh_Yearly_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeHemayatGhazai As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazFogholadeHemayatGhazai As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeHemayatGhazai As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeHemayatGhazai_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeHemayatGhazai_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbighSal90 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbighSal90 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbighKalanshahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbighKalanshahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbighKalanshahr_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbighKalanshahr_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblTafavotTatbighKalanshahr As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazFogholadeRotbeBandi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeRotbeBandi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeRotbeBandi_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeRotbeBandi_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeRotbeBandi As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' LblTarmim goes with the Tarmim quartet, NumTarmim, NumEmtiazTarmim and their _Hokm twins.
    ''' CmbRank and CmbRank_Hokm are declared among them.
    ''' </summary>
    Friend WithEvents LblTarmim As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTarmim_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTarmim_Hokm As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbRank_Hokm As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTarmim As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTarmim As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbRank As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TbForm580_Calculated is a second UITab, separate from TbMain. Its Shoghl and Tatbigh pages
    ''' are declared only with the _Calculated suffix, unlike the FogholadeMashaghelKhadamati pages,
    ''' which appear in all three.
    ''' </summary>
    Friend WithEvents TbForm580_Calculated As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpShoghl_Calculated As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' From here on the option checkboxes come in three sets. Members share an option name and
    ''' differ in the suffix _Calculated, _Current or _Source. An option added to one set needs its
    ''' counterparts in the other two. This one has Form580 before RotbeBandi, which its _Current
    ''' and _Source counterparts lack, so building a counterpart's name by swapping the suffix does
    ''' not find it. Setting Checked from code raises CheckedChanged just as a click does.
    ''' </summary>
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Hokm_1400, TafavotBandYe98, Tadil_Or_BandAlef and Vige each have an option ending
    ''' _Calc_By_Shoghl_1_Other_Calculated.
    ''' </summary>
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This member of the calculated set has no _Calculated suffix. Its wording also differs from
    ''' Ckb_shoghl_Calc_By_1_All_Current, though it matches
    ''' Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source apart from the suffix. A search or loop
    ''' keyed on the suffix misses it.
    ''' </summary>
    Friend WithEvents Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTatbigh_Calculated As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' Tadil_Or_BandAlef has two options, one by TafavotTatbigh and one by Shoghl. Check boxes are
    ''' not mutually exclusive, so both can be checked at once unless code clears one when the other
    ''' is set.
    ''' </summary>
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' From here on, types are written by short name, such as MaskedTextBox, Label and CheckBox.
    ''' This compiles only because System.Windows.Forms is imported for the project or the file.
    ''' </summary>
    Friend WithEvents Txt_Form580_FogholadeKhas_From_Date_Source As MaskedTextBox
    Friend WithEvents Label83 As Label
    Friend WithEvents Ckb_Form580_FogholadeKhas_Show_Source As CheckBox
    ''' <summary>
    ''' FogholadeKhas is declared only with the _Source suffix: a From_Date box with Show and Calc
    ''' check boxes.
    ''' </summary>
    Friend WithEvents Ckb_Form580_FogholadeKhas_Calc_Source As CheckBox
    Friend WithEvents Label84 As Label
    ''' <summary>
    ''' The FogholadeMashaghelKhadamati quartet follows the same plain, Emtiaz and _Hokm shape as
    ''' the other Fogholade items.
    ''' </summary>
    Friend WithEvents NumFogholadeMashaghelKhadamati As NumericUpDown
    Friend WithEvents NumEmtiazFogholadeMashaghelKhadamati As NumericUpDown
    Friend WithEvents NumFogholadeMashaghelKhadamati_Hokm As NumericUpDown
    Friend WithEvents NumEmtiazFogholadeMashaghelKhadamati_Hokm As NumericUpDown
    ''' <summary>
    ''' Each of these three pages gets its own From_Date box plus Calc and Show check boxes. That
    ''' makes nine option controls besides their labels, one trio per suffix.
    ''' </summary>
    Friend WithEvents TbpFogholadeMashaghelKhadamati_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpFogholadeMashaghelKhadamati_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpFogholadeMashaghelKhadamati_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated As MaskedTextBox
    Friend WithEvents Label85 As Label
    ''' <summary>
    ''' Calc and Show are independent check boxes, so every combination of the two can occur,
    ''' including Calc checked with Show cleared.
    ''' </summary>
    Friend WithEvents Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated As CheckBox
    Friend WithEvents Label86 As Label
    Friend WithEvents Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated As CheckBox
    Friend WithEvents Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current As MaskedTextBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current As CheckBox
    Friend WithEvents Label88 As Label
    Friend WithEvents Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current As CheckBox
    Friend WithEvents Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source As MaskedTextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source As CheckBox
    Friend WithEvents Label90 As Label
    Friend WithEvents Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source As CheckBox
    ''' <summary>
    ''' These three option boxes are Janus UICheckBox controls, not System.Windows.Forms.CheckBox.
    ''' Their names start with an underscore, not Ckb, so code that picks option controls by the Ckb
    ''' prefix or by CheckBox type passes over them.
    ''' </summary>
    Friend WithEvents _Form580_TafavotBandYe98_Only_For_Khadamat_Calculated As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents _Form580_TafavotBandYe98_Only_For_Khadamat_Current As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents _Form580_TafavotBandYe98_Only_For_Khadamat_Source As Janus.Windows.EditControls.UICheckBox
    ''' <summary>
    ''' LblTafavotTatbighSal90 is declared far from the Sal90 fields.
    ''' </summary>
    Friend WithEvents LblTafavotTatbighSal90 As Label
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so NumMsum and NumMSum refer to the same field in
    ''' code. A comparison of Control.Name strings with the default binary compare still sees the
    ''' case as written.
    ''' </summary>
    Friend WithEvents NumEmtiazMSum As NumericUpDown
    ''' <summary>
    ''' NumMsum, NumEmtiazMSum and the two _Hokm fields form the MSum quartet; LblMSum carries the
    ''' same stem.
    ''' </summary>
    Friend WithEvents NumMsum As NumericUpDown
    Friend WithEvents NumEmtiazMSum_Hokm As NumericUpDown
    Friend WithEvents NumMSum_Hokm As NumericUpDown
    ''' <summary>
    ''' LblMSum is the last field declared.
    ''' </summary>
    Friend WithEvents LblMSum As Label


End Class
