' Designer-managed half of the form, declaring Janus radio buttons, group boxes and labels as
' WithEvents fields so that handlers in the other part of the class can attach to them through
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Opposes RdoIsNotReferenceDirectFromAddressDownload as an Is/IsNot pair.
    ''' </summary>
    Friend WithEvents RdoIsReferenceDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoIsNotDecryptDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoIsNotReferenceDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    ''' <summary>
    ''' Opposes RdoIsNotDecryptDirectFromAddressDownload as an Is/IsNot pair.
    ''' </summary>
    Friend WithEvents RdoIsDecryptDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents UiGroupBox12 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox10 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptDirectFromAddressDownload As System.Windows.Forms.Label
    Friend WithEvents LblReferenceDirectFromAddressDownload As System.Windows.Forms.Label

End Class
