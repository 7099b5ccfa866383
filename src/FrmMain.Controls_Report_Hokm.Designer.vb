Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnPrintTajamoeiForms_Vares As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgAdministrator As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnDefineRegion As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnSendForm580ToSite As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnForm580 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgDetailOptionSystem As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents CkbViewHoghoghForm580 As Janus.Windows.Ribbon.CheckBoxCommand
    Friend WithEvents CkbViewInfoForm580 As Janus.Windows.Ribbon.CheckBoxCommand
    Friend WithEvents CkbPrintOkForm580 As Janus.Windows.Ribbon.CheckBoxCommand
    Friend WithEvents CkbSnDabirkhane As Janus.Windows.Ribbon.CheckBoxCommand
    Friend WithEvents RbgDabirkhane As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents RbTxtStartSnDabirkhane As Janus.Windows.Ribbon.TextBoxCommand
    Friend WithEvents RbTxtEndSnDabirkhane As Janus.Windows.Ribbon.TextBoxCommand
    Friend WithEvents RbTxtPishDabirkhane As Janus.Windows.Ribbon.TextBoxCommand
    Friend WithEvents RbTxtPassDabirkhane As Janus.Windows.Ribbon.TextBoxCommand
    Friend WithEvents RbLblDabirkhane As Janus.Windows.Ribbon.LabelCommand
    Friend WithEvents RbnMain As Janus.Windows.Ribbon.Ribbon
    Friend WithEvents RbtReport As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgReportBuilder As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnReportBuilder As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgReportSystem As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnAmalKardeBedehiKosor As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbtHokm As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgHokm As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnPishHokm As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnOKHokm As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintOKHokm As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintHesab As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDeletePishForms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintPishForms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnConnectPrsPajohesh As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnOptionsDabirkhane As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents Btn_BedehiKosor_Options As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents CkbPrintOkBedehi As Janus.Windows.Ribbon.CheckBoxCommand
    Friend WithEvents Btn_Form580_Options As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnConvert As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnSakhtiKarPost As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnViewPost As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTakafol As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintInsurance As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbtExport As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbGExport As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnExportPrs As Janus.Windows.Ribbon.ButtonCommand
End Class
