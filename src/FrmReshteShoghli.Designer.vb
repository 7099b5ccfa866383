<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReshteShoghli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReshteShoghli))
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX
        Me.ErrKhata = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.RCM = New Janus.Windows.Ribbon.RibbonContextMenu(Me.components)
        Me.BtnNew = New Janus.Windows.Ribbon.ButtonCommand
        Me.BtnEdit = New Janus.Windows.Ribbon.ButtonCommand
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrKhata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Gradient2007
        Me.UiGroupBox1.Controls.Add(Me.GrdInfo)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(972, 747)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GrdInfo.AlternatingColors = True
        Me.GrdInfo.BuiltInTextsData = "<LocalizableData ID=""LocalizableStrings"" Collection=""true""><RecordNavigator>رکو" & _
            "رد : | از</RecordNavigator></LocalizableData>"
        Me.GrdInfo.ColumnAutoResize = True
        Me.RCM.SetContextMenu(Me.GrdInfo, True)
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo.DynamicFiltering = True
        Me.GrdInfo.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.GrdInfo.FilterRowFormatStyle.BackColor = System.Drawing.Color.Bisque
        Me.GrdInfo.FilterRowUpdateDelay = 100
        Me.GrdInfo.FilterRowUpdateMode = Janus.Windows.GridEX.FilterRowUpdateMode.WhileTyping
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GrdInfo.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.GrdInfo.RecordNavigator = True
        Me.GrdInfo.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowIndex
        Me.GrdInfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfo.Size = New System.Drawing.Size(972, 747)
        Me.GrdInfo.TabIndex = 0
        Me.GrdInfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'ErrKhata
        '
        Me.ErrKhata.ContainerControl = Me
        Me.ErrKhata.RightToLeft = True
        '
        'RCM
        '
        Me.RCM.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnNew, Me.BtnEdit})
        Me.RCM.Name = "RCM"
        Me.RCM.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2003
        '
        'BtnNew
        '
        Me.BtnNew.Key = "BtnNew"
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Text = "جدید"
        '
        'BtnEdit
        '
        Me.BtnEdit.Key = "BtnEdit"
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Text = "ویرایش"
        '
        'FrmReshteShoghli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 747)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmReshteShoghli"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "رشته های شغلی"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrKhata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ErrKhata As System.Windows.Forms.ErrorProvider
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents RCM As Janus.Windows.Ribbon.RibbonContextMenu
    Friend WithEvents BtnNew As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnEdit As Janus.Windows.Ribbon.ButtonCommand
End Class
