' Partial declaration of the main Windows Forms window that holds the Janus ribbon command fields
' and a few form-level flags and counters; each field starts at its type's default (Nothing, False
' or 0) until assigned.
Imports System.Data.SqlClient
Imports Janus
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these ribbon commands' events through Handles clauses, and
    ''' Friend makes them reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiFormHazineSafar As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReportPadashPaianKhedmat As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei As Janus.Windows.Ribbon.ButtonCommand
    ''' <summary>
    ''' A DropDownCommand rather than a ButtonCommand, so it shows a drop-down on the ribbon instead
    ''' of acting as a single button.
    ''' </summary>
    Friend WithEvents BtnReportBedehiKosor_Estesnai As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnReportBedehiKosor_Estesnai_InputData As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReportBedehiKosor_Estesnai_Form580Data As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnReportVige_1400_1401 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiMoafiatAzKosor As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_History_FogholadeModiriat As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiForms_History_Gangzade As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiHokm As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintTajamoeiHokmVaghfeKhedmati As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintHokmAFive As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintHokmAFour As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintHesabdari As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintRizKosor As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintFormFiveOne As Janus.Windows.Ribbon.DropDownCommand
    Friend WithEvents BtnPrintFormFiveOne_CurrentHokm As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintFormFiveOne_VaghfeKhedmati As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnPrintFormFiveOne_BedehiKosor As Janus.Windows.Ribbon.ButtonCommand

    ''' <summary>
    ''' Friend, so other code in the assembly can read or set it; it starts as False.
    ''' </summary>
    Friend _objLoad As Boolean
    ''' <summary>
    ''' Dim at class level makes this Private; it starts at 0.
    ''' </summary>
    Dim _counter_Message As Integer
    Dim _LastDateSoftwareModdified As Long
    ''' <summary>
    ''' Public, unlike the other flags, so code outside the assembly can also set it; it starts as
    ''' False.
    ''' </summary>
    Public _NoLoadLicenseSite As Boolean
End Class
