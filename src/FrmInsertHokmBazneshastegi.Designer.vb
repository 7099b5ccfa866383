<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokmBazneshastegi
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
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokmBazneshastegi))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Gradient
        Me.GrpBack.Controls.Add(Me.GrdInfo)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(1065, 522)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrdInfo
        '
        Me.GrdInfo.AlternatingColors = True
        Me.GrdInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GrdInfo.Location = New System.Drawing.Point(12, 12)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.Size = New System.Drawing.Size(1041, 469)
        Me.GrdInfo.TabIndex = 15
        Me.GrdInfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.UpdateMode = Janus.Windows.GridEX.UpdateMode.OneTimeDirty
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnOk.Location = New System.Drawing.Point(154, 487)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(76, 23)
        Me.BtnOk.TabIndex = 12
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(30, 487)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Text = "انصراف&"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'FrmInsertHokmBazneshastegi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1065, 522)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInsertHokmBazneshastegi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
End Class
