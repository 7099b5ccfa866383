<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokmBedehiBefore1370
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
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokmBedehiBefore1370))
        Me.GrpHokm = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbMadrak = New Janus.Windows.EditControls.UIComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TxtReshtehTahsili = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnHesab = New Janus.Windows.EditControls.UIButton
        Me.CmbPost = New Janus.Windows.EditControls.UIComboBox
        Me.TxtDtSodor = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtDtEjra = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumPaye = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumGoroh = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokm.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpHokm
        '
        Me.GrpHokm.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpHokm.Controls.Add(Me.GrdInfo)
        Me.GrpHokm.Controls.Add(Me.CmbMadrak)
        Me.GrpHokm.Controls.Add(Me.Label23)
        Me.GrpHokm.Controls.Add(Me.TxtReshtehTahsili)
        Me.GrpHokm.Controls.Add(Me.Label3)
        Me.GrpHokm.Controls.Add(Me.BtnCancel)
        Me.GrpHokm.Controls.Add(Me.BtnOk)
        Me.GrpHokm.Controls.Add(Me.BtnHesab)
        Me.GrpHokm.Controls.Add(Me.CmbPost)
        Me.GrpHokm.Controls.Add(Me.TxtDtSodor)
        Me.GrpHokm.Controls.Add(Me.TxtDtEjra)
        Me.GrpHokm.Controls.Add(Me.TxtSnHokm)
        Me.GrpHokm.Controls.Add(Me.Label20)
        Me.GrpHokm.Controls.Add(Me.Label21)
        Me.GrpHokm.Controls.Add(Me.Label6)
        Me.GrpHokm.Controls.Add(Me.Label22)
        Me.GrpHokm.Controls.Add(Me.Label1)
        Me.GrpHokm.Controls.Add(Me.NumPaye)
        Me.GrpHokm.Controls.Add(Me.Label2)
        Me.GrpHokm.Controls.Add(Me.NumGoroh)
        Me.GrpHokm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpHokm.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpHokm.Location = New System.Drawing.Point(0, 0)
        Me.GrpHokm.Name = "GrpHokm"
        Me.GrpHokm.Size = New System.Drawing.Size(726, 414)
        Me.GrpHokm.TabIndex = 4
        Me.GrpHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.Location = New System.Drawing.Point(451, 87)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(145, 21)
        Me.CmbMadrak.TabIndex = 33
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(599, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 13)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "مدرك تحصیلی :"
        '
        'TxtReshtehTahsili
        '
        Me.TxtReshtehTahsili.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshtehTahsili.Location = New System.Drawing.Point(451, 114)
        Me.TxtReshtehTahsili.Name = "TxtReshtehTahsili"
        Me.TxtReshtehTahsili.Size = New System.Drawing.Size(145, 21)
        Me.TxtReshtehTahsili.TabIndex = 31
        Me.TxtReshtehTahsili.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(599, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "رشته تحصیلی :"
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfo.AutoEdit = True
        Me.GrdInfo.ColumnAutoResize = True
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(9, 6)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.Size = New System.Drawing.Size(427, 367)
        Me.GrdInfo.TabIndex = 29
        Me.GrdInfo.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(12, 379)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 28
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(144, 379)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 28
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnHesab
        '
        Me.BtnHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnHesab.Location = New System.Drawing.Point(277, 379)
        Me.BtnHesab.Name = "BtnHesab"
        Me.BtnHesab.Size = New System.Drawing.Size(75, 23)
        Me.BtnHesab.TabIndex = 28
        Me.BtnHesab.Text = "&محاسبه"
        Me.BtnHesab.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbPost
        '
        Me.CmbPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPost.Location = New System.Drawing.Point(451, 6)
        Me.CmbPost.Name = "CmbPost"
        Me.CmbPost.Size = New System.Drawing.Size(145, 21)
        Me.CmbPost.TabIndex = 27
        Me.CmbPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.Location = New System.Drawing.Point(496, 195)
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtSodor.TabIndex = 4
        Me.TxtDtSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtDtEjra
        '
        Me.TxtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjra.Location = New System.Drawing.Point(496, 168)
        Me.TxtDtEjra.Name = "TxtDtEjra"
        Me.TxtDtEjra.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtEjra.TabIndex = 4
        Me.TxtDtEjra.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnHokm.Location = New System.Drawing.Point(496, 141)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.Size = New System.Drawing.Size(100, 21)
        Me.TxtSnHokm.TabIndex = 4
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(599, 173)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "تاریخ اجرا :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(599, 200)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "تاریخ صدور :"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(599, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "پست  :"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(599, 146)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "شماره  :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(599, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "گروه :"
        '
        'NumPaye
        '
        Me.NumPaye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumPaye.Location = New System.Drawing.Point(548, 60)
        Me.NumPaye.Maximum = 16
        Me.NumPaye.Name = "NumPaye"
        Me.NumPaye.Size = New System.Drawing.Size(48, 21)
        Me.NumPaye.TabIndex = 2
        Me.NumPaye.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(599, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "پایه :"
        '
        'NumGoroh
        '
        Me.NumGoroh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGoroh.Location = New System.Drawing.Point(548, 33)
        Me.NumGoroh.Maximum = 12
        Me.NumGoroh.Name = "NumGoroh"
        Me.NumGoroh.Size = New System.Drawing.Size(48, 21)
        Me.NumGoroh.TabIndex = 2
        Me.NumGoroh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'FrmInsertHokmBedehiBefore1370
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(726, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpHokm)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInsertHokmBedehiBefore1370"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "ثبت اولین حكم رسمی"
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHokm.ResumeLayout(False)
        Me.GrpHokm.PerformLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpHokm As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnHesab As Janus.Windows.EditControls.UIButton
    Friend WithEvents CmbPost As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtDtSodor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtDtEjra As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSnHokm As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumGoroh As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents NumPaye As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents CmbMadrak As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtReshtehTahsili As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
