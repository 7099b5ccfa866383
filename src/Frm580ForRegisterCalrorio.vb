' Declares a Windows Forms window's controls and fixed names: two link labels, two web browsers,
' two timers and a Janus check box, each declared WithEvents so Handles clauses can bind to them.
' String constants are grouped by region for reuse.
Imports Janus.Windows.GridEX


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LnkInfoMain As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkInfoHoviati As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Separate browser instances, so each keeps its own page and navigation state.
    ''' </summary>
    Friend WithEvents WbrMain As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick through the UI message loop, so its handlers run on
    ''' the form's thread.
    ''' </summary>
    Friend WithEvents TmrMain As System.Windows.Forms.Timer
    Friend WithEvents TmrMessage As System.Windows.Forms.Timer
    Friend WithEvents WbrRenneto As System.Windows.Forms.WebBrowser
    Friend WithEvents CkbAll As Janus.Windows.EditControls.UICheckBox

#Region "Declaration"

    ' Count Control 

    ' Info Main And Info Hoviati

    ' Counter Register

    ' Last Index

    ' Current Control

    ' Navigation for Level

#Region "Variable Modified"

    ''' <summary>
    ''' Private constants are visible across every partial part of this class.
    ''' </summary>
    Private Const _Index_Moddified As String = "Index_Moddified"
    Private Const _Type_Moddified As String = "Type_Moddified"

#End Region

#Region "Class"
#End Region

#Region "Inline Frame And Link"

    ''' <summary>
    ''' Const without a modifier is Private here; one spelling serves every use.
    ''' </summary>
    Const _str_Web_Hokm As String = "GridView2Salakhar"
    Const _str_Web_savabegh36 As String = "GridView36Savabegh"
    Const _str_Web_savabegh37 As String = "GridView37Savabegh"
    Const _str_Web_savabegh38 As String = "GridView38Savabegh"
    Const _str_Web_savabegh39 As String = "GridView39Savabegh"
    Const _str_Web_Vares As String = "GridViewMovazzaf"

#End Region

#Region "Table_Error"
#End Region

#Region "Automatic Click"

#End Region

#Region "Wbr Variables"

#End Region

#Region "Web Brwoser Ready State"

#End Region

#End Region

End Class
