' Declares the designer-generated half of a Windows Forms dialog. It holds a block of text boxes
' and labels, a Janus tab page of combo boxes and numeric spinners, three group boxes with radio
' buttons and check boxes, a set of Janus numeric edit boxes, and three Janus buttons. It also
' holds a few public and private fields. Each control field is Friend WithEvents, so handlers in
' the rest of the partial class can bind through Handles clauses, and other code in the same
' assembly can reach the controls directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmHokm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new instance to one of these fields moves every Handles-clause
    ''' handler from the old object to the new one; assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Four free-text inputs. Their Text property is String, so any numeric use of txtCode needs an
    ''' explicit conversion that can fail on empty or non-digit input.
    ''' </summary>
    Friend WithEvents TxtFather As System.Windows.Forms.TextBox
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inside this class an unqualified Err names this ErrorProvider, not the Visual Basic runtime
    ''' Err object, so code here that needs the runtime error object must qualify it.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Cit is the only menu item declared for this strip.
    ''' </summary>
    Friend WithEvents CmnMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Cit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' From here on, the Janus controls come from that library's assemblies, so the project must
    ''' reference them for the form to build.
    ''' </summary>
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents tbMain As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpInfoHamahang As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CmbPost As System.Windows.Forms.ComboBox
    Friend WithEvents GrpHamtarazi As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is Decimal and is clamped to Minimum through Maximum, so code storing it
    ''' into Integer or Long fields needs a conversion.
    ''' </summary>
    Friend WithEvents NumPayeHamtarazi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRadifHamtarazi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblGorohPast As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblGorohNew As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumOlad As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbRasteh As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbReshtehShoghli As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents NumGorohNew As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ckbbarjestegi As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CmbRotbe As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbMaghta As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds numRoz, numMah and numSal, three separate spinners whose values are read
    ''' independently; nothing here enforces any relation between them.
    ''' </summary>
    Friend WithEvents GrpSanavat As System.Windows.Forms.GroupBox
    Friend WithEvents numRoz As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMah As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CmbMadrak As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTaahol As System.Windows.Forms.ComboBox
    Friend WithEvents CmbReshteh_Madrak As System.Windows.Forms.ComboBox
    Friend WithEvents NumGorohPast As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' NumericUpDown1 through 6 keep their default designer names. Where a group has two spinners
    ''' and one label, only their placement on the form tells them apart.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents CheCkbox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents CheCkbox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Janus numeric edit boxes, several in pairs named with Old and New suffixes around the same
    ''' stem; NumTarmimNew has no Old partner.
    ''' </summary>
    Friend WithEvents NumEmtiazTarmimOld As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumTarmimNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazTafavotTatbigh_MaghamatNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumTafavotTatbigh_MaghamatNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumToseaNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazTarmimNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumFogholadeHemayatGhazaiOld As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazFogholadeHemayatGhazaiOld As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumFogholadeHemayatGhazaiNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazFogholadeHemayatGhazaiNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazTafavotTatbighSal90New As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazTafavotTatbighKalanshahrOld As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazTafavotTatbighSal90Old As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumTafavotTatbighKalanshahrOld As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumTafavotTatbighSal90Old As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazTafavotTatbighKalanshahrNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumTafavotTatbighKalanshahrNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumTafavotTatbighSal90New As Janus.Windows.GridEX.EditControls.NumericEditBox
    ''' <summary>
    ''' BtnBefore sits beside the usual OK and Cancel buttons; all three are Janus UIButtons, so
    ''' their Click events bind the same way as the other WithEvents fields.
    ''' </summary>
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnBefore As Janus.Windows.EditControls.UIButton
    Friend WithEvents NumEmtiazAeleMandiNew As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumEmtiazAeleMandiOld As Janus.Windows.GridEX.EditControls.NumericEditBox

    ''' <summary>
    ''' Public fields with no initializer: the Long values start at 0, and objClsTbHokms starts at
    ''' Nothing, until a caller or the rest of the class sets them. Any caller in the project can
    ''' read or write them.
    ''' </summary>
    Public _Nserial_Prs As Long
    Public _Temp_Nserial_Hokm As Long
    ''' <summary>
    ''' Both types are declared inside ClsGlobal; they are only referenced here.
    ''' </summary>
    Public _Type As ClsGlobal._TypeHokm
    Public _Jensiat As ClsGlobal._Jensiat

    Public objClsTbHokms As ClsTbHokms
    Public _SelectHokm As ClsGlobal._SelectHokm

    ''' <summary>
    ''' A plain Integer holder, 0 by default.
    ''' </summary>
    Public _NumberState As Integer

    ''' <summary>
    ''' Private state for the rest of the class, at default values: the Single and the Long start at
    ''' 0, and both Booleans start at False.
    ''' </summary>
    Private _Var_Zarib_Old As Single
    Private _Mabna_For_HokmOld As Long
    ''' <summary>
    ''' These two flags start False. Code can use them to skip event handlers that fire while
    ''' controls are still being filled in.
    ''' </summary>
    Private _intialized As Boolean
    Private _Loaded As Boolean

End Class
