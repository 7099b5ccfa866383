Partial Class FrmHokm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Friend WithEvents numDarsadSaKhti As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents NumSaKhtiKarNew As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSaKhtiKarOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrpSetFogholAdeShoghl As System.Windows.Forms.GroupBox
    Friend WithEvents RdoFiFogholAdeShoghl As System.Windows.Forms.RadioButton
    Friend WithEvents RdoDarsadFogholAdeShoghl As System.Windows.Forms.RadioButton
    Friend WithEvents NumDarsadFogholAdeShoghl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents NumFogholAdeShoghlNew As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents NumFogholAdeShoghlold As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents CkbAboHava As System.Windows.Forms.CheckBox
    Friend WithEvents CkbHamtarazri As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil As System.Windows.Forms.CheckBox
    Friend WithEvents CkbJazb As System.Windows.Forms.CheckBox
    Friend WithEvents Ckbbarjastegi As System.Windows.Forms.CheckBox
    Friend WithEvents CkbMahromiatRosta As System.Windows.Forms.CheckBox
    Friend WithEvents CkbManateghMahrom As System.Windows.Forms.CheckBox
    Friend WithEvents CkbTahilat As System.Windows.Forms.CheckBox
    Friend WithEvents CkbFogholadeSaKhtiKar As System.Windows.Forms.CheckBox
    Friend WithEvents CkbFogholadeShoghl As System.Windows.Forms.CheckBox
    Friend WithEvents TbpScoreHamahang As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CkbIsar As System.Windows.Forms.CheckBox
    Friend WithEvents NumDarsadAfzayeshSanavati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GrpAfzayeshSanavati As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumAfzayeshSanavatiOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumAfzayeshSanavatiNew As System.Windows.Forms.NumericUpDown
    Friend WithEvents CkbAfzayeshSanavati As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumDarsadAfzayeshSanavatibasiji As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrpAfzayeshSanavatiBasiji As System.Windows.Forms.GroupBox
    Friend WithEvents NumAfzayeshSanavatibasijiOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumAfzayeshSanavatibasijiNew As System.Windows.Forms.NumericUpDown
    Friend WithEvents CkbAfzayeshBasiji As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumDarajeManatghMahrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numDarajeMadreseh As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumDarajeRosta As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GrpSetMasoliat As System.Windows.Forms.GroupBox
    Friend WithEvents RdoFiMasoliat As System.Windows.Forms.RadioButton
    Friend WithEvents RdoMasoliat As System.Windows.Forms.RadioButton
    Friend WithEvents NumDarsadHaghMasoliat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents NumHaghMasoliatNew As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents NumHaghMasoliatold As System.Windows.Forms.NumericUpDown
#End Region
End Class
