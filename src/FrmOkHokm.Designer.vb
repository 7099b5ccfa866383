<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOkHokm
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
        Dim Grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOkHokm))
        Me.grpback = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.Grdinfo = New Janus.Windows.GridEX.GridEX()
        CType(Me.grpback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpback.SuspendLayout()
        CType(Me.Grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpback
        '
        Me.grpback.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpback.Controls.Add(Me.BtnCancel)
        Me.grpback.Controls.Add(Me.BtnOk)
        Me.grpback.Controls.Add(Me.Grdinfo)
        Me.grpback.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpback.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpback.Location = New System.Drawing.Point(0, 0)
        Me.grpback.Name = "grpback"
        Me.grpback.Size = New System.Drawing.Size(937, 514)
        Me.grpback.TabIndex = 2
        Me.grpback.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(12, 487)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(142, 487)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 3
        Me.BtnOk.Text = "تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Grdinfo
        '
        Me.Grdinfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.Grdinfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Grdinfo.ColumnAutoResize = True
        Grdinfo_DesignTimeLayout.LayoutString = resources.GetString("Grdinfo_DesignTimeLayout.LayoutString")
        Me.Grdinfo.DesignTimeLayout = Grdinfo_DesignTimeLayout
        Me.Grdinfo.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.Grdinfo.FilterRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.Grdinfo.GroupByBoxVisible = False
        Me.Grdinfo.Location = New System.Drawing.Point(12, 12)
        Me.Grdinfo.Name = "Grdinfo"
        Me.Grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.Grdinfo.Size = New System.Drawing.Size(913, 469)
        Me.Grdinfo.TabIndex = 2
        Me.Grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FrmOkHokm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 514)
        Me.Controls.Add(Me.grpback)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmOkHokm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "تایید احكام پیش نویس"
        CType(Me.grpback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpback.ResumeLayout(False)
        CType(Me.Grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpback As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Grdinfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
End Class
