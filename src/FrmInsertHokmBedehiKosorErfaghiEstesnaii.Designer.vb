<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokmBedehiKosorErfaghiEstesnaii
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblDtStart As System.Windows.Forms.Label
    Friend WithEvents TxtDtEjra As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtSodor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEnd As System.Windows.Forms.Label
    Friend WithEvents TxtSnHokm As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumTabaghe As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrpSayer_Mashmol_Kosor As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumSum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Khata As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents LblTadil As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents LblEmtiazShoghl As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazMabeoTefavoteT2BandZM87Isaragran As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotTatbigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazVige As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumVige As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazNeshanDolati As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazSakhtiKar As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazKhGang As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSakhtiKar As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumKhGang As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazIsargari As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumNeshanDolati As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumIsargari As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumModiriat As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumShaghel As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotTatbigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazShaghel As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEMtiazModiriat As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMabeoTefavoteT2BandZM87Isaragran As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholAdeShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholAdeShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazHadeaghalDaryafti As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazIsargari51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHadeaghalDaryafti As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTadil As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazTafavotBandYe98 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTadil As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTafavotBandYe98 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumIsargari51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTafavotTatbigh_Maghamat As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTafavotTatbigh_Maghamat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazSayer_Mashmol_Kosor As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFi_Sayer_Mashmol_Kosor As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtDtEjraBedehi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEjraBedehi As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazRotbeBandi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumRotbeBandi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazTarmim As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTarmim As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumFogholadeKhas As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeKhas As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblFogholadeKhas As System.Windows.Forms.Label
    Friend WithEvents LblFogholadeTakhassosi As System.Windows.Forms.Label
    Friend WithEvents NumEmtiazFogholadeTakhassosi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeTakhassosi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumEmtiazFogholadeMashaghelKhadamati As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFogholadeMashaghelKhadamati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label

    Public _State_Form As ClsGlobal._state = ClsGlobal._state._None
End Class
