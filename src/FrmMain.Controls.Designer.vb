Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents stbMain As Janus.Windows.UI.StatusBar.UIStatusBar
    Friend WithEvents Tmr_Message As System.Windows.Forms.Timer
    Friend WithEvents RbtInfo As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgInfo As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnInfo As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnInsertInfo As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnEditInfo As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbtForms As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgAction As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnPishForms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnOkForms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDeleteForms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgPrintForms As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnPrintHistoryForms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbtOptions As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgOption As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnOptionAll As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnOKBedehi As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnEditUser As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgAdmin As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnUser As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPermision As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgData As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnReciveInfo As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgRegion As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnRecive_Data_From_Lower As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnSend_Data_To_Upper As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgAbout As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnAbout As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnChange As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgConnect As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnConnect As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbtDataBase As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgdataBase As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnBackUp As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnRestore As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgUpdateDatabase As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnUpdate As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bazneshastegi As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_Fot As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Fot_Shaghel As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Fot_Bazneshasteh As Janus.Windows.Ribbon.DropDownCommand
End Class
