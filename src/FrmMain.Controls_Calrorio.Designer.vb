Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnExportTakafol As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnRecieveInsurance As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintInsuranceLive As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnRecieveTempTakafol As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnRepareDatabaseForDemo As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbtSupport As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgUpdate As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnSupport As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_GhirRasmi As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnViewReshtehShoghli As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDeletePishHokms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDeleteOkHokms As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDeleteInfoPrs As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReportForm580 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgSendReciveOther As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents RtbSendDataOstan As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents BtnReciveHokm_Form580_UpdateHistory As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReciveForm502 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReciveTajmiHokmFull As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RtbCalrorio As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RbgRegisterCalrorio As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnRegisterCalrorio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnViewCalrorio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgSendReciveCalrorio As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnRecieveCalrorio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrepareCalrorio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReciveTajmiHokmTatbigh As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReciveHokm_Form580_DeleteHistory As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RbgOtherCalrorio As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents BtnMatch_Post_Xpost As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReciveHokm_BedehiKosor_DeleteHistory As Janus.Windows.Ribbon.ButtonCommand
End Class
