Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
