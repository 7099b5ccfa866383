Partial Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.LnkHokm.BackColor = System.Drawing.Color.Transparent
        Me.LnkHokm.Location = New System.Drawing.Point(258, 72)
        Me.LnkHokm.Name = "LnkHokm"
        Me.LnkHokm.Size = New System.Drawing.Size(51, 13)
        Me.LnkHokm.TabIndex = 5
        Me.LnkHokm.TabStop = True
        Me.LnkHokm.Tag = ""
        Me.LnkHokm.Text = "ثبت مجدد"
        '
        'LnkInfoMain
        '
        Me.LnkInfoMain.AutoSize = True
        Me.LnkInfoMain.BackColor = System.Drawing.Color.Transparent
        Me.LnkInfoMain.Location = New System.Drawing.Point(258, 45)
        Me.LnkInfoMain.Name = "LnkInfoMain"
        Me.LnkInfoMain.Size = New System.Drawing.Size(51, 13)
        Me.LnkInfoMain.TabIndex = 5
        Me.LnkInfoMain.TabStop = True
        Me.LnkInfoMain.Tag = ""
        Me.LnkInfoMain.Text = "ثبت مجدد"
        '
        'LnkInfoHoviati
        '
        Me.LnkInfoHoviati.AutoSize = True
        Me.LnkInfoHoviati.BackColor = System.Drawing.Color.Transparent
        Me.LnkInfoHoviati.Location = New System.Drawing.Point(258, 18)
        Me.LnkInfoHoviati.Name = "LnkInfoHoviati"
        Me.LnkInfoHoviati.Size = New System.Drawing.Size(51, 13)
        Me.LnkInfoHoviati.TabIndex = 5
        Me.LnkInfoHoviati.TabStop = True
        Me.LnkInfoHoviati.Tag = ""
        Me.LnkInfoHoviati.Text = "ثبت مجدد"
        '
        'PrgInfoHoviati
        '
        Me.PrgInfoHoviati.Location = New System.Drawing.Point(8, 13)
        Me.PrgInfoHoviati.Name = "PrgInfoHoviati"
        Me.PrgInfoHoviati.Size = New System.Drawing.Size(244, 23)
        Me.PrgInfoHoviati.TabIndex = 6
        Me.PrgInfoHoviati.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'PrgInfoMain
        '
        Me.PrgInfoMain.Location = New System.Drawing.Point(8, 40)
        Me.PrgInfoMain.Name = "PrgInfoMain"
        Me.PrgInfoMain.Size = New System.Drawing.Size(244, 23)
        Me.PrgInfoMain.TabIndex = 6
        Me.PrgInfoMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'PrgHokm
        '
        Me.PrgHokm.Location = New System.Drawing.Point(8, 67)
        Me.PrgHokm.Name = "PrgHokm"
        Me.PrgHokm.Size = New System.Drawing.Size(244, 23)
        Me.PrgHokm.TabIndex = 6
        Me.PrgHokm.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Prg36
        '
        Me.Prg36.Location = New System.Drawing.Point(8, 93)
        Me.Prg36.Name = "Prg36"
        Me.Prg36.Size = New System.Drawing.Size(244, 23)
        Me.Prg36.TabIndex = 6
        Me.Prg36.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'PrgVares
        '
        Me.PrgVares.Location = New System.Drawing.Point(8, 201)
        Me.PrgVares.Name = "PrgVares"
        Me.PrgVares.Size = New System.Drawing.Size(244, 23)
        Me.PrgVares.TabIndex = 6
        Me.PrgVares.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Prg39
        '
        Me.Prg39.Location = New System.Drawing.Point(8, 174)
        Me.Prg39.Name = "Prg39"
        Me.Prg39.Size = New System.Drawing.Size(244, 23)
        Me.Prg39.TabIndex = 6
        Me.Prg39.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Prg38
        '
        Me.Prg38.Location = New System.Drawing.Point(8, 147)
        Me.Prg38.Name = "Prg38"
        Me.Prg38.Size = New System.Drawing.Size(244, 23)
        Me.Prg38.TabIndex = 6
        Me.Prg38.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Prg37
        '
        Me.Prg37.Location = New System.Drawing.Point(8, 120)
        Me.Prg37.Name = "Prg37"
        Me.Prg37.Size = New System.Drawing.Size(244, 23)
        Me.Prg37.TabIndex = 6
        Me.Prg37.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnLevel
        '
        Me.BtnLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnLevel.Location = New System.Drawing.Point(150, 599)
        Me.BtnLevel.Name = "BtnLevel"
        Me.BtnLevel.Size = New System.Drawing.Size(223, 23)
        Me.BtnLevel.TabIndex = 2
        Me.BtnLevel.Text = "شروع فرآیند ثبت اطلاعات پرسنل انتخاب شده"
        Me.BtnLevel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(47, 599)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "بستن"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'TmrMain
        '
        Me.TmrMain.Enabled = True
        Me.TmrMain.Interval = 1000
        '
        'TmrMessage
        '
        Me.TmrMessage.Enabled = True
        Me.TmrMessage.Interval = 10
        '
        'Frm580ForRegisterCalrorio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1186, 632)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "Frm580ForRegisterCalrorio"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.Text = "ثبت اولیه اطلاعات در سامانه بازنشستگی - روش دوم"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpSelectPrs.ResumeLayout(False)
        CType(Me.GrdInfoPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpForm580.ResumeLayout(False)
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.TbForm580, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbForm580.ResumeLayout(False)
        Me.TbpTwo.ResumeLayout(False)
        CType(Me.TbFormTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbFormTwo.ResumeLayout(False)
        Me.TbpFormTwo_One.ResumeLayout(False)
        CType(Me.GrpOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOne.ResumeLayout(False)
        Me.GrpOne.PerformLayout()
        Me.GrpBime.ResumeLayout(False)
        Me.GrpBime.PerformLayout()
        Me.GrpKhedmat.ResumeLayout(False)
        Me.GrpKhedmat.PerformLayout()
        CType(Me.grdInfoOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFormTwo_Two.ResumeLayout(False)
        CType(Me.GrpTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTwo.ResumeLayout(False)
        Me.GrpTwo.PerformLayout()
        CType(Me.GrdinfoTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFormTwo_Three.ResumeLayout(False)
        CType(Me.GrpThree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpThree.ResumeLayout(False)
        Me.GrpThree.PerformLayout()
        CType(Me.GrdinfoThree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFormTwo_Four.ResumeLayout(False)
        CType(Me.GrpFour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFour.ResumeLayout(False)
        Me.GrpFour.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdInfoFour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpOne.ResumeLayout(False)
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHokm.ResumeLayout(False)
        Me.GrpHokm.PerformLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpThree.ResumeLayout(False)
        CType(Me.GrpVares, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpVares.ResumeLayout(False)
        Me.GrpVares.PerformLayout()
        CType(Me.GrdInfoVares, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpInfo.ResumeLayout(False)
        Me.TbpInfo.PerformLayout()
        CType(Me.NumRozTajil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMahTajil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSalTajil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMadrak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMadrak.ResumeLayout(False)
        Me.grpMadrak.PerformLayout()
        CType(Me.GrpLastHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLastHokm.ResumeLayout(False)
        Me.GrpLastHokm.PerformLayout()
        CType(Me.GrpBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBank.ResumeLayout(False)
        Me.GrpBank.PerformLayout()
        CType(Me.GrpBimeTakmili, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBimeTakmili.ResumeLayout(False)
        Me.GrpBimeTakmili.PerformLayout()
        CType(Me.GrpDastgah, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDastgah.ResumeLayout(False)
        Me.GrpDastgah.PerformLayout()
        CType(Me.GrpShenasname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpShenasname.ResumeLayout(False)
        Me.GrpShenasname.PerformLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConnectPrs.ResumeLayout(False)
        Me.GrpConnectPrs.PerformLayout()
        Me.TbpCalrorio.ResumeLayout(False)
        Me.TbpCalrorio.PerformLayout()
        CType(Me.GrdInfoError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
   
End Class
