Partial Public Class FrmInsertHokmBedehiKosor_All
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Grdinfo_Hokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokmBedehiKosor_All))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.NumSum = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Grdinfo_Hokm = New Janus.Windows.GridEX.GridEX
        Me.LblDtEjraBedehi = New System.Windows.Forms.Label
        Me.LblTabaghe = New System.Windows.Forms.Label
        Me.LblDtSodor = New System.Windows.Forms.Label
        Me.LblPaye = New System.Windows.Forms.Label
        Me.CmbSelected_Hokm_For_Bedehi = New Janus.Windows.EditControls.UIComboBox
        Me.TxtDtEjraBedehi = New System.Windows.Forms.MaskedTextBox
        Me.NumTabaghe = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.CmbTypeEstestekhdam = New Janus.Windows.EditControls.UIComboBox
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.LblSum = New System.Windows.Forms.Label
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtDtEjraHokm = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtSodor = New System.Windows.Forms.MaskedTextBox
        Me.CmbMadrak = New Janus.Windows.EditControls.UIComboBox
        Me.TxtReshteMadrak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NumPaye = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblTypeEstestekhdam = New System.Windows.Forms.Label
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.LblSelected_Hokm_For_Bedehi = New System.Windows.Forms.Label
        Me.LblMadrak = New System.Windows.Forms.Label
        Me.LblSnHokm = New System.Windows.Forms.Label
        Me.LblDtEjraHokm = New System.Windows.Forms.Label
        Me.Khata = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.Grdinfo_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.GrpBack.Controls.Add(Me.NumSum)
        Me.GrpBack.Controls.Add(Me.Grdinfo_Hokm)
        Me.GrpBack.Controls.Add(Me.LblDtEjraBedehi)
        Me.GrpBack.Controls.Add(Me.LblTabaghe)
        Me.GrpBack.Controls.Add(Me.LblDtSodor)
        Me.GrpBack.Controls.Add(Me.LblPaye)
        Me.GrpBack.Controls.Add(Me.CmbSelected_Hokm_For_Bedehi)
        Me.GrpBack.Controls.Add(Me.TxtDtEjraBedehi)
        Me.GrpBack.Controls.Add(Me.NumTabaghe)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.CmbTypeEstestekhdam)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.LblSum)
        Me.GrpBack.Controls.Add(Me.TxtSnHokm)
        Me.GrpBack.Controls.Add(Me.TxtDtEjraHokm)
        Me.GrpBack.Controls.Add(Me.TxtDtSodor)
        Me.GrpBack.Controls.Add(Me.CmbMadrak)
        Me.GrpBack.Controls.Add(Me.TxtReshteMadrak)
        Me.GrpBack.Controls.Add(Me.NumPaye)
        Me.GrpBack.Controls.Add(Me.LblTypeEstestekhdam)
        Me.GrpBack.Controls.Add(Me.LblReshteMadrak)
        Me.GrpBack.Controls.Add(Me.LblSelected_Hokm_For_Bedehi)
        Me.GrpBack.Controls.Add(Me.LblMadrak)
        Me.GrpBack.Controls.Add(Me.LblSnHokm)
        Me.GrpBack.Controls.Add(Me.LblDtEjraHokm)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(739, 442)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumSum
        '
        Me.NumSum.DecimalDigits = 0
        Me.NumSum.Location = New System.Drawing.Point(216, 416)
        Me.NumSum.Name = "NumSum"
        Me.NumSum.Size = New System.Drawing.Size(149, 21)
        Me.NumSum.TabIndex = 117
        Me.NumSum.Text = "0"
        Me.NumSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumSum.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Grdinfo_Hokm
        '
        Me.Grdinfo_Hokm.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.Grdinfo_Hokm.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.Grdinfo_Hokm.AlternatingColors = True
        Me.Grdinfo_Hokm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grdinfo_Hokm.AutoEdit = True
        Me.Grdinfo_Hokm.AutomaticSort = False
        Me.Grdinfo_Hokm.ColumnAutoResize = True
        Grdinfo_Hokm_DesignTimeLayout.LayoutString = resources.GetString("Grdinfo_Hokm_DesignTimeLayout.LayoutString")
        Me.Grdinfo_Hokm.DesignTimeLayout = Grdinfo_Hokm_DesignTimeLayout
        Me.Grdinfo_Hokm.GroupByBoxVisible = False
        Me.Grdinfo_Hokm.Location = New System.Drawing.Point(12, 93)
        Me.Grdinfo_Hokm.Name = "Grdinfo_Hokm"
        Me.Grdinfo_Hokm.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.Grdinfo_Hokm.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.Grdinfo_Hokm.ScrollBars = Janus.Windows.GridEX.ScrollBars.Both
        Me.Grdinfo_Hokm.Size = New System.Drawing.Size(719, 317)
        Me.Grdinfo_Hokm.TabIndex = 116
        Me.Grdinfo_Hokm.TotalRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.Grdinfo_Hokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.Grdinfo_Hokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblDtEjraBedehi
        '
        Me.LblDtEjraBedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEjraBedehi.Location = New System.Drawing.Point(620, 13)
        Me.LblDtEjraBedehi.Name = "LblDtEjraBedehi"
        Me.LblDtEjraBedehi.Size = New System.Drawing.Size(92, 21)
        Me.LblDtEjraBedehi.TabIndex = 78
        Me.LblDtEjraBedehi.Text = "تاریخ اجرا بدهی :"
        Me.LblDtEjraBedehi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTabaghe
        '
        Me.LblTabaghe.BackColor = System.Drawing.Color.Transparent
        Me.LblTabaghe.Location = New System.Drawing.Point(153, 66)
        Me.LblTabaghe.Name = "LblTabaghe"
        Me.LblTabaghe.Size = New System.Drawing.Size(40, 21)
        Me.LblTabaghe.TabIndex = 78
        Me.LblTabaghe.Text = "طبقه :"
        Me.LblTabaghe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtSodor
        '
        Me.LblDtSodor.BackColor = System.Drawing.Color.Transparent
        Me.LblDtSodor.Location = New System.Drawing.Point(403, 66)
        Me.LblDtSodor.Name = "LblDtSodor"
        Me.LblDtSodor.Size = New System.Drawing.Size(86, 21)
        Me.LblDtSodor.TabIndex = 75
        Me.LblDtSodor.Text = "تاریخ صدور حکم :"
        Me.LblDtSodor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPaye
        '
        Me.LblPaye.BackColor = System.Drawing.Color.Transparent
        Me.LblPaye.ForeColor = System.Drawing.Color.Black
        Me.LblPaye.Location = New System.Drawing.Point(73, 66)
        Me.LblPaye.Name = "LblPaye"
        Me.LblPaye.Size = New System.Drawing.Size(31, 21)
        Me.LblPaye.TabIndex = 93
        Me.LblPaye.Text = "پایه :"
        Me.LblPaye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSelected_Hokm_For_Bedehi
        '
        Me.CmbSelected_Hokm_For_Bedehi.Location = New System.Drawing.Point(276, 12)
        Me.CmbSelected_Hokm_For_Bedehi.Name = "CmbSelected_Hokm_For_Bedehi"
        Me.CmbSelected_Hokm_For_Bedehi.Size = New System.Drawing.Size(121, 21)
        Me.CmbSelected_Hokm_For_Bedehi.TabIndex = 84
        Me.CmbSelected_Hokm_For_Bedehi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtDtEjraBedehi
        '
        Me.TxtDtEjraBedehi.Enabled = False
        Me.TxtDtEjraBedehi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEjraBedehi.Location = New System.Drawing.Point(547, 13)
        Me.TxtDtEjraBedehi.Mask = "1000/00/00"
        Me.TxtDtEjraBedehi.Name = "TxtDtEjraBedehi"
        Me.TxtDtEjraBedehi.ReadOnly = True
        Me.TxtDtEjraBedehi.RejectInputOnFirstFailure = True
        Me.TxtDtEjraBedehi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEjraBedehi.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEjraBedehi.TabIndex = 79
        '
        'NumTabaghe
        '
        Me.NumTabaghe.Enabled = False
        Me.NumTabaghe.Location = New System.Drawing.Point(107, 66)
        Me.NumTabaghe.Maximum = 20
        Me.NumTabaghe.Name = "NumTabaghe"
        Me.NumTabaghe.ReadOnly = True
        Me.NumTabaghe.Size = New System.Drawing.Size(44, 21)
        Me.NumTabaghe.TabIndex = 115
        Me.NumTabaghe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(15, 415)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTypeEstestekhdam
        '
        Me.CmbTypeEstestekhdam.Enabled = False
        Me.CmbTypeEstestekhdam.Location = New System.Drawing.Point(547, 39)
        Me.CmbTypeEstestekhdam.Name = "CmbTypeEstestekhdam"
        Me.CmbTypeEstestekhdam.ReadOnly = True
        Me.CmbTypeEstestekhdam.Size = New System.Drawing.Size(67, 21)
        Me.CmbTypeEstestekhdam.TabIndex = 114
        Me.CmbTypeEstestekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(96, 413)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblSum
        '
        Me.LblSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSum.BackColor = System.Drawing.Color.Transparent
        Me.LblSum.Location = New System.Drawing.Point(371, 415)
        Me.LblSum.Name = "LblSum"
        Me.LblSum.Size = New System.Drawing.Size(354, 21)
        Me.LblSum.TabIndex = 82
        Me.LblSum.Text = "جمع حقوق و فوق العاده های مشمول کسور صندوق بازنشستگی کشوری :"
        Me.LblSum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Location = New System.Drawing.Point(26, 12)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.Size = New System.Drawing.Size(121, 21)
        Me.TxtSnHokm.TabIndex = 79
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtEjraHokm
        '
        Me.TxtDtEjraHokm.Enabled = False
        Me.TxtDtEjraHokm.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEjraHokm.Location = New System.Drawing.Point(547, 66)
        Me.TxtDtEjraHokm.Mask = "1000/00/00"
        Me.TxtDtEjraHokm.Name = "TxtDtEjraHokm"
        Me.TxtDtEjraHokm.RejectInputOnFirstFailure = True
        Me.TxtDtEjraHokm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEjraHokm.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEjraHokm.TabIndex = 77
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtSodor.Location = New System.Drawing.Point(330, 66)
        Me.TxtDtSodor.Mask = "1000/00/00"
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.RejectInputOnFirstFailure = True
        Me.TxtDtSodor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtSodor.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtSodor.TabIndex = 76
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Enabled = False
        Me.CmbMadrak.Location = New System.Drawing.Point(276, 39)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.ReadOnly = True
        Me.CmbMadrak.Size = New System.Drawing.Size(121, 21)
        Me.CmbMadrak.TabIndex = 97
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Enabled = False
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(26, 39)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.ReadOnly = True
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(121, 21)
        Me.TxtReshteMadrak.TabIndex = 98
        Me.TxtReshteMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumPaye
        '
        Me.NumPaye.Enabled = False
        Me.NumPaye.Location = New System.Drawing.Point(26, 66)
        Me.NumPaye.Maximum = 120000000
        Me.NumPaye.Name = "NumPaye"
        Me.NumPaye.ReadOnly = True
        Me.NumPaye.Size = New System.Drawing.Size(44, 21)
        Me.NumPaye.TabIndex = 96
        Me.NumPaye.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblTypeEstestekhdam
        '
        Me.LblTypeEstestekhdam.BackColor = System.Drawing.Color.Transparent
        Me.LblTypeEstestekhdam.Location = New System.Drawing.Point(620, 39)
        Me.LblTypeEstestekhdam.Name = "LblTypeEstestekhdam"
        Me.LblTypeEstestekhdam.Size = New System.Drawing.Size(92, 21)
        Me.LblTypeEstestekhdam.TabIndex = 110
        Me.LblTypeEstestekhdam.Text = "نوع استخدام :"
        Me.LblTypeEstestekhdam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.ForeColor = System.Drawing.Color.Black
        Me.LblReshteMadrak.Location = New System.Drawing.Point(153, 39)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(86, 21)
        Me.LblReshteMadrak.TabIndex = 94
        Me.LblReshteMadrak.Text = "رشته تحصیلی :"
        Me.LblReshteMadrak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSelected_Hokm_For_Bedehi
        '
        Me.LblSelected_Hokm_For_Bedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblSelected_Hokm_For_Bedehi.Location = New System.Drawing.Point(403, 12)
        Me.LblSelected_Hokm_For_Bedehi.Name = "LblSelected_Hokm_For_Bedehi"
        Me.LblSelected_Hokm_For_Bedehi.Size = New System.Drawing.Size(92, 21)
        Me.LblSelected_Hokm_For_Bedehi.TabIndex = 83
        Me.LblSelected_Hokm_For_Bedehi.Text = "نوع حکم :"
        Me.LblSelected_Hokm_For_Bedehi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMadrak
        '
        Me.LblMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblMadrak.ForeColor = System.Drawing.Color.Black
        Me.LblMadrak.Location = New System.Drawing.Point(403, 39)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(92, 21)
        Me.LblMadrak.TabIndex = 92
        Me.LblMadrak.Text = "مدرك تحصیلی :"
        Me.LblMadrak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSnHokm
        '
        Me.LblSnHokm.BackColor = System.Drawing.Color.Transparent
        Me.LblSnHokm.Location = New System.Drawing.Point(153, 12)
        Me.LblSnHokm.Name = "LblSnHokm"
        Me.LblSnHokm.Size = New System.Drawing.Size(77, 21)
        Me.LblSnHokm.TabIndex = 78
        Me.LblSnHokm.Text = "شماره حکم :"
        Me.LblSnHokm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDtEjraHokm
        '
        Me.LblDtEjraHokm.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEjraHokm.Location = New System.Drawing.Point(620, 66)
        Me.LblDtEjraHokm.Name = "LblDtEjraHokm"
        Me.LblDtEjraHokm.Size = New System.Drawing.Size(92, 21)
        Me.LblDtEjraHokm.TabIndex = 74
        Me.LblDtEjraHokm.Text = "تاریخ اجرا حکم :"
        Me.LblDtEjraHokm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Khata
        '
        Me.Khata.ContainerControl = Me
        Me.Khata.RightToLeft = True
        '
        'FrmInsertHokmBedehiKosor_All
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(739, 442)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInsertHokmBedehiKosor_All"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.Grdinfo_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
