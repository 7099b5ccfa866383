<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDefineNoskhe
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
        Dim GrdInfoForm580_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDefineNoskhe))
        Me.Label7 = New System.Windows.Forms.Label
        Me.GrdInfoForm580 = New Janus.Windows.GridEX.GridEX
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.CmdMng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.GrdInfoForm580, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "درصد جذب مناطق محروم :"
        '
        'GrdInfoForm580
        '
        Me.GrdInfoForm580.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoForm580.AlternatingColors = True
        Me.GrdInfoForm580.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdInfoForm580, Me.CntMnu)
        GrdInfoForm580_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoForm580_DesignTimeLayout.LayoutString")
        Me.GrdInfoForm580.DesignTimeLayout = GrdInfoForm580_DesignTimeLayout
        Me.GrdInfoForm580.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfoForm580.GroupByBoxVisible = False
        Me.GrdInfoForm580.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfoForm580.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoForm580.Name = "GrdInfoForm580"
        Me.GrdInfoForm580.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.MultipleSelectedRows
        Me.GrdInfoForm580.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoForm580.Size = New System.Drawing.Size(489, 362)
        Me.GrdInfoForm580.TabIndex = 0
        Me.GrdInfoForm580.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdInfoForm580.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.GrdInfoForm580)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(489, 362)
        Me.grpBack.TabIndex = 14
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmdMng
        '
        Me.CmdMng.BottomRebar = Me.BottomRebar1
        Me.CmdMng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete})
        Me.CmdMng.ContainerControl = Me
        Me.CmdMng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMnu})
        Me.CmdMng.EditContextMenu.Key = ""
        Me.CmdMng.Id = New System.Guid("ab671f34-ab60-4076-9d82-fffb5fd917a2")
        Me.CmdMng.LeftRebar = Me.LeftRebar1
        Me.CmdMng.RightRebar = Me.RightRebar1
        Me.CmdMng.TopRebar = Me.TopRebar1
        '
        'CntMnu
        '
        Me.CntMnu.CommandManager = Me.CmdMng
        Me.CntMnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1})
        Me.CntMnu.Key = "ContextMenu1"
        Me.CntMnu.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnNew1
        '
        Me.BtnNew1.Key = "BtnNew"
        Me.BtnNew1.Name = "BtnNew1"
        '
        'BtnEdit1
        '
        Me.BtnEdit1.Key = "BtnEdit"
        Me.BtnEdit1.Name = "BtnEdit1"
        '
        'BtnDelete1
        '
        Me.BtnDelete1.Key = "BtnDelete"
        Me.BtnDelete1.Name = "BtnDelete1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CmdMng
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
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
        'BtnDelete
        '
        Me.BtnDelete.Key = "BtnDelete"
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Text = "حذف"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CmdMng
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CmdMng
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CmdMng
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(489, 0)
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmDefineNoskhe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 362)
        Me.Controls.Add(Me.grpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDefineNoskhe"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تعریف نسخه فرم های نرم افزار"
        CType(Me.GrdInfoForm580, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CmdMng As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BtnNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CntMnu As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents BtnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents GrdInfoForm580 As Janus.Windows.GridEX.GridEX
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
