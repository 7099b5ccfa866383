<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectHokmByItem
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
        Me.components = New System.ComponentModel.Container
        Dim GrdInfoHokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectHokmByItem))
        Dim GrdInfoHokmItem_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.OfaMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.GrdInfoHokm = New Janus.Windows.GridEX.GridEX
        Me.GrdInfoHokmItem = New Janus.Windows.GridEX.GridEX
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        CType(Me.OfaMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrdInfoHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoHokmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfaMain
        '
        Me.OfaMain.Form = Me
        Me.OfaMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlPanel
        Me.GrpBack.Controls.Add(Me.GrdInfoHokm)
        Me.GrpBack.Controls.Add(Me.GrdInfoHokmItem)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(844, 477)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrdInfoHokm
        '
        Me.GrdInfoHokm.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfoHokm.AlternatingColors = True
        Me.GrdInfoHokm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoHokm.ColumnAutoResize = True
        GrdInfoHokm_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoHokm_DesignTimeLayout.LayoutString")
        Me.GrdInfoHokm.DesignTimeLayout = GrdInfoHokm_DesignTimeLayout
        Me.GrdInfoHokm.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoHokm.GroupByBoxVisible = False
        Me.GrdInfoHokm.Location = New System.Drawing.Point(12, 12)
        Me.GrdInfoHokm.Name = "GrdInfoHokm"
        Me.GrdInfoHokm.Size = New System.Drawing.Size(820, 211)
        Me.GrdInfoHokm.TabIndex = 9
        Me.GrdInfoHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfoHokmItem
        '
        Me.GrdInfoHokmItem.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfoHokmItem.AlternatingColors = True
        Me.GrdInfoHokmItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoHokmItem.AutoEdit = True
        GrdInfoHokmItem_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoHokmItem_DesignTimeLayout.LayoutString")
        Me.GrdInfoHokmItem.DesignTimeLayout = GrdInfoHokmItem_DesignTimeLayout
        Me.GrdInfoHokmItem.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoHokmItem.GroupByBoxVisible = False
        Me.GrdInfoHokmItem.Location = New System.Drawing.Point(12, 229)
        Me.GrdInfoHokmItem.Name = "GrdInfoHokmItem"
        Me.GrdInfoHokmItem.Size = New System.Drawing.Size(820, 211)
        Me.GrdInfoHokmItem.TabIndex = 8
        Me.GrdInfoHokmItem.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(125, 448)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(29, 448)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'FrmSelectHokmByItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 477)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectHokmByItem"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.OfaMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.GrdInfoHokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoHokmItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfaMain As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrdInfoHokm As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfoHokmItem As Janus.Windows.GridEX.GridEX
End Class
