Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnReciveHokm_BedehiKosor_UpdateAll As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnLicense As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnKey As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnRegisterCalrorio_PlanB As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents ImlMain As System.Windows.Forms.ImageList
    Friend WithEvents BtnPishEditHokm As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents PnlContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents Pnl As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents PngMain As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents WbrDateTime As System.Windows.Forms.WebBrowser
    Friend WithEvents BtnRegisterCalrorio_PlanC As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnFoghadeModiriatPost As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPishEditHokmBaz As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnLicenseFromSite As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnOption_Calrorio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnMainDataBaseLocal As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402 As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnUpdateInfoModiran As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_All As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnUpdateSoftware As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnUpdateReport As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents Tmr_CheckDate As System.Windows.Forms.Timer
    Friend WithEvents BtnPishFormsTajamoei As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPishFormsTajamoei_Padash As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents TmrCheckUpdateSoftware As System.Windows.Forms.Timer
    Friend WithEvents WbrUpdateSoftware As System.Windows.Forms.WebBrowser
    Friend WithEvents RbgSupport As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnHelp As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiFormAzKarOftadegi As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiPadashPaianKhedmat As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiZakhireMorkhasi As Janus.Windows.Ribbon.ButtonCommand
End Class
