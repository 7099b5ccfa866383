<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrint))
        Me.CrsViw = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.TlsMain = New System.Windows.Forms.ToolStrip
        Me.TsbPrint = New System.Windows.Forms.ToolStripButton
        Me.TsbOutputExcel = New System.Windows.Forms.ToolStripButton
        Me.TsbOutputWord = New System.Windows.Forms.ToolStripButton
        Me.TlsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrsViw
        '
        Me.CrsViw.ActiveViewIndex = -1
        Me.CrsViw.AutoScroll = True
        Me.CrsViw.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CrsViw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrsViw.CausesValidation = False
        Me.CrsViw.DisplayGroupTree = False
        Me.CrsViw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrsViw.EnableDrillDown = False
        Me.CrsViw.EnableToolTips = False
        Me.CrsViw.ForeColor = System.Drawing.Color.Black
        Me.CrsViw.Location = New System.Drawing.Point(0, 0)
        Me.CrsViw.Name = "CrsViw"
        Me.CrsViw.SelectionFormula = ""
        Me.CrsViw.ShowCloseButton = False
        Me.CrsViw.ShowExportButton = False
        Me.CrsViw.ShowGotoPageButton = False
        Me.CrsViw.ShowGroupTreeButton = False
        Me.CrsViw.ShowRefreshButton = False
        Me.CrsViw.ShowTextSearchButton = False
        Me.CrsViw.Size = New System.Drawing.Size(745, 476)
        Me.CrsViw.TabIndex = 0
        Me.CrsViw.ViewTimeSelectionFormula = ""
        '
        'TlsMain
        '
        Me.TlsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbPrint, Me.TsbOutputExcel, Me.TsbOutputWord})
        Me.TlsMain.Location = New System.Drawing.Point(0, 0)
        Me.TlsMain.Name = "TlsMain"
        Me.TlsMain.Size = New System.Drawing.Size(745, 38)
        Me.TlsMain.TabIndex = 1
        Me.TlsMain.Text = "ToolStrip1"
        '
        'TsbPrint
        '
        Me.TsbPrint.Image = CType(resources.GetObject("TsbPrint.Image"), System.Drawing.Image)
        Me.TsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbPrint.Name = "TsbPrint"
        Me.TsbPrint.Size = New System.Drawing.Size(31, 35)
        Me.TsbPrint.Text = "چاپ"
        Me.TsbPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbOutputExcel
        '
        Me.TsbOutputExcel.Image = CType(resources.GetObject("TsbOutputExcel.Image"), System.Drawing.Image)
        Me.TsbOutputExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbOutputExcel.Name = "TsbOutputExcel"
        Me.TsbOutputExcel.Size = New System.Drawing.Size(75, 35)
        Me.TsbOutputExcel.Text = "خروجی Excel"
        Me.TsbOutputExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbOutputWord
        '
        Me.TsbOutputWord.Image = CType(resources.GetObject("TsbOutputWord.Image"), System.Drawing.Image)
        Me.TsbOutputWord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbOutputWord.Name = "TsbOutputWord"
        Me.TsbOutputWord.Size = New System.Drawing.Size(78, 35)
        Me.TsbOutputWord.Text = "خروجی Word"
        Me.TsbOutputWord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 476)
        Me.Controls.Add(Me.TlsMain)
        Me.Controls.Add(Me.CrsViw)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmPrint"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "چاپ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TlsMain.ResumeLayout(False)
        Me.TlsMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CrsViw As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents TlsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents TsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbOutputExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbOutputWord As System.Windows.Forms.ToolStripButton
End Class
