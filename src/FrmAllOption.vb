' Declares the controls held by one part of a partial Windows Forms form class: Janus check boxes,
' grids, tab pages, a combo box, an edit box and a button, plus standard split containers and
' labels. Each is a Friend WithEvents field, so any method in the class with a Handles clause
' naming it is attached to whatever instance the field holds, and other code in the same assembly
' can reach the control directly. Each field is Nothing until something assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to a field moves its Handles-bound handlers from
    ''' the old control to the new one. A control created without being stored in its field gets no
    ''' such handlers.
    ''' </summary>
    Friend WithEvents Ckb_Form_Five_One_Print_Ok As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form_Five_One_Print_Pish As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents GrdInfo_Noskheform_Five_One As Janus.Windows.GridEX.GridEX
    Friend WithEvents TbpHazineSafar As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GrdInfo_HazineSafar_CodePardakht As Janus.Windows.GridEX.GridEX
    Friend WithEvents Ckb_HazineSafar_Print_OK As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_HazineSafar_Print_Pish As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents GrdInfo_BedehiKosor_CodePardakht As Janus.Windows.GridEX.GridEX
    Friend WithEvents SplPadashMain As System.Windows.Forms.SplitContainer
    Friend WithEvents GrdInfo_NoskhePadashPaianKhedmat As Janus.Windows.GridEX.GridEX
    Friend WithEvents SpltHazineSafar As System.Windows.Forms.SplitContainer
    Friend WithEvents GrdInfo_NoskheHazineSafar As Janus.Windows.GridEX.GridEX
    ''' <summary>
    ''' SplitContainer1 to SplitContainer3 keep generic names. Renaming any field here means
    ''' updating every Handles clause and reference that uses that name.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Ckb_View_History As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Cmb_Default_Year As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblDefault_Year As System.Windows.Forms.Label
    Friend WithEvents Ckb_View_FormRegisterCalrorio_By_Ok As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form_Five_One_Show_Sn_Dt_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_MoafiatAzKosor_Show_Sn_Dt_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_HazineSafar_Show_Sn_Dt_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpFormAzKaroftadegi As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_FormAzKarOftadegi_Print_OK As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents GrdInfo_NoskheFormAzKarOftadegi As Janus.Windows.GridEX.GridEX
    Friend WithEvents Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents SpltcFirstFormAzkarOftadegi As System.Windows.Forms.SplitContainer
    Friend WithEvents GrdInfo_NazarShora As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfo_NazarMahalKhedmat As Janus.Windows.GridEX.GridEX
    Friend WithEvents SpltcThirdFormAzkarOftadegi As System.Windows.Forms.SplitContainer
    Friend WithEvents SpltcSecondFormAzkarOftadegi As System.Windows.Forms.SplitContainer
    Friend WithEvents GrdInfo_TypeBimari As Janus.Windows.GridEX.GridEX
    Friend WithEvents Btn_Set_Location_BackUp As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' This is a Janus GridEX EditBox rather than a standard TextBox, so its members follow the
    ''' Janus library.
    ''' </summary>
    Friend WithEvents Txt_Set_Location_BackUp As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other Ckb_ fields, this is a Janus UICheckBox, so its checked state is read through
    ''' the Janus control's API.
    ''' </summary>
    Friend WithEvents Ckb_Form580_Vige_Calc_230Edari_By_School As Janus.Windows.EditControls.UICheckBox

End Class
