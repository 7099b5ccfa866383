<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPermission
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
        Dim GrdinfoPermission_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPermission))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbUser = New Janus.Windows.EditControls.UIComboBox
        Me.GrdinfoPermission = New Janus.Windows.GridEX.GridEX
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrdinfoPermission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.cmbUser)
        Me.GrpBack.Controls.Add(Me.GrdinfoPermission)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(845, 540)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(763, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "نام کاربری :"
        '
        'cmbUser
        '
        Me.cmbUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUser.Location = New System.Drawing.Point(453, 12)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(304, 21)
        Me.cmbUser.TabIndex = 14
        Me.cmbUser.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrdinfoPermission
        '
        Me.GrdinfoPermission.AlternatingColors = True
        Me.GrdinfoPermission.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoPermission.ColumnAutoResize = True
        Me.GrdinfoPermission.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        GrdinfoPermission_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoPermission_DesignTimeLayout.LayoutString")
        Me.GrdinfoPermission.DesignTimeLayout = GrdinfoPermission_DesignTimeLayout
        Me.GrdinfoPermission.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.GrdinfoPermission.FilterRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrdinfoPermission.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoPermission.GroupByBoxVisible = False
        Me.GrdinfoPermission.Location = New System.Drawing.Point(12, 39)
        Me.GrdinfoPermission.Name = "GrdinfoPermission"
        Me.GrdinfoPermission.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdinfoPermission.Size = New System.Drawing.Size(824, 489)
        Me.GrdinfoPermission.TabIndex = 12
        Me.GrdinfoPermission.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdinfoPermission.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FrmPermission
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 540)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPermission"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrdinfoPermission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CntMain As Janus.Windows.Ribbon.RibbonContextMenu
    Friend WithEvents BtnNew As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnEdit As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDelete As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents GrdinfoPermission As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbUser As Janus.Windows.EditControls.UIComboBox
End Class
