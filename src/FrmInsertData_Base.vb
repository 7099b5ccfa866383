' Builds a fixed-size right-to-left dialog on one panel docked to fill the form. The panel holds a
' file-path box with a select button, an input grid, two result grids side by side with a label
' under each, OK and cancel buttons, and a status bar. Class-level fields keep per-run state: a
' view, three named data tables, a success counter, a cancel flag, and the chosen database type
' and tables. A background worker is created here, set to report progress and accept cancellation.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created empty with the form, with no table bound to it at construction.
    ''' </summary>
    Dim objView As New DataView
    Dim _Selection As String = String.Empty
    Dim _FileNames As String = String.Empty
    Public Const _Col_Name As String = "Col_Name"
    Public Const _Col_Caption As String = "Col_Caption"
    ''' <summary>
    ''' Each of the three tables gets its own name at construction and starts with no columns or
    ''' rows.
    ''' </summary>
    Dim objTable As New DataTable("khata")
    Dim objTable_Successfull As New DataTable("Successfull")
    Dim objTable_Abort As New DataTable("Abort")
    ''' <summary>
    ''' Starts at zero for every new form instance.
    ''' </summary>
    Dim _Level_Success As Integer = 0
    ''' <summary>
    ''' This field is public and starts at None, so a caller can set it after construction and
    ''' before showing the form.
    ''' </summary>
    Public _VAR_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None
    Dim _Cancel As Boolean = False
    Dim _Current_Tables As ClsGlobal._BaseTables

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit Dispose call. When disposing is False,
            ' other managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose sits in the Finally block so the form's own resources are released
            ' even if disposing the component container throws.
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
        Dim GrdInfoAbort_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertData_Base))
        Dim GrdInfoSuccessfull_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim UiStatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.LblInfo = New System.Windows.Forms.Label
        Me.BgwRec = New System.ComponentModel.BackgroundWorker
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtFile = New System.Windows.Forms.TextBox
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.LblSuccessFull = New System.Windows.Forms.Label
        Me.LblLevel = New System.Windows.Forms.Label
        Me.GrdInfoAbort = New Janus.Windows.GridEX.GridEX
        Me.GrdInfoSuccessfull = New Janus.Windows.GridEX.GridEX
        Me.StbMsg = New Janus.Windows.UI.StatusBar.UIStatusBar
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnSelect = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.grdinfo = New Janus.Windows.GridEX.GridEX
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.GrdInfoAbort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoSuccessfull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.BackColor = System.Drawing.Color.Transparent
        Me.LblInfo.Location = New System.Drawing.Point(8, 9)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(563, 35)
        Me.LblInfo.TabIndex = 0
        Me.LblInfo.Text = "كاربر گرامی توجه داشته باشید كه فایلی  كه می خواهید اطلاعات آن را به نرم افزار م" & _
            "نتقل كنید باید نام ستون های این فایل دقیقاً با نام ستون های جدول ذیل یكی باشد " & _
            ". در غیر این صورت دچار مشكل خواهید شد"
        '
        'BgwRec
        '
        Me.BgwRec.WorkerReportsProgress = True
        Me.BgwRec.WorkerSupportsCancellation = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(499, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "انتخاب فایل :"
        '
        'TxtFile
        '
        Me.TxtFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFile.Location = New System.Drawing.Point(48, 47)
        Me.TxtFile.Name = "TxtFile"
        Me.TxtFile.Size = New System.Drawing.Size(450, 21)
        Me.TxtFile.TabIndex = 1
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.LblSuccessFull)
        Me.grpBack.Controls.Add(Me.LblLevel)
        Me.grpBack.Controls.Add(Me.GrdInfoAbort)
        Me.grpBack.Controls.Add(Me.GrdInfoSuccessfull)
        Me.grpBack.Controls.Add(Me.StbMsg)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.BtnSelect)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.grdinfo)
        Me.grpBack.Controls.Add(Me.LblInfo)
        Me.grpBack.Controls.Add(Me.Label1)
        Me.grpBack.Controls.Add(Me.TxtFile)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(576, 512)
        Me.grpBack.TabIndex = 8
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeCommandBar
        '
        'LblSuccessFull
        '
        Me.LblSuccessFull.BackColor = System.Drawing.Color.Transparent
        Me.LblSuccessFull.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblSuccessFull.Location = New System.Drawing.Point(8, 433)
        Me.LblSuccessFull.Name = "LblSuccessFull"
        Me.LblSuccessFull.Size = New System.Drawing.Size(279, 21)
        Me.LblSuccessFull.TabIndex = 12
        Me.LblSuccessFull.Text = "Label2"
        Me.LblSuccessFull.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLevel
        '
        Me.LblLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLevel.BackColor = System.Drawing.Color.Transparent
        Me.LblLevel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblLevel.Location = New System.Drawing.Point(294, 433)
        Me.LblLevel.Name = "LblLevel"
        Me.LblLevel.Size = New System.Drawing.Size(279, 21)
        Me.LblLevel.TabIndex = 11
        Me.LblLevel.Text = "Label2"
        Me.LblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrdInfoAbort
        '
        Me.GrdInfoAbort.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoAbort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoAbort.ColumnAutoResize = True
        GrdInfoAbort_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoAbort_DesignTimeLayout.LayoutString")
        Me.GrdInfoAbort.DesignTimeLayout = GrdInfoAbort_DesignTimeLayout
        Me.GrdInfoAbort.GroupByBoxVisible = False
        Me.GrdInfoAbort.Location = New System.Drawing.Point(8, 263)
        Me.GrdInfoAbort.Name = "GrdInfoAbort"
        Me.GrdInfoAbort.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoAbort.Size = New System.Drawing.Size(279, 167)
        Me.GrdInfoAbort.TabIndex = 10
        Me.GrdInfoAbort.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoAbort.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfoSuccessfull
        '
        Me.GrdInfoSuccessfull.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoSuccessfull.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoSuccessfull.ColumnAutoResize = True
        GrdInfoSuccessfull_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoSuccessfull_DesignTimeLayout.LayoutString")
        Me.GrdInfoSuccessfull.DesignTimeLayout = GrdInfoSuccessfull_DesignTimeLayout
        Me.GrdInfoSuccessfull.GroupByBoxVisible = False
        Me.GrdInfoSuccessfull.Location = New System.Drawing.Point(294, 263)
        Me.GrdInfoSuccessfull.Name = "GrdInfoSuccessfull"
        Me.GrdInfoSuccessfull.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoSuccessfull.Size = New System.Drawing.Size(279, 167)
        Me.GrdInfoSuccessfull.TabIndex = 10
        Me.GrdInfoSuccessfull.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoSuccessfull.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'StbMsg
        '
        Me.StbMsg.Location = New System.Drawing.Point(0, 489)
        Me.StbMsg.Name = "StbMsg"
        UiStatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UiStatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        UiStatusBarPanel1.DrawBorder = False
        UiStatusBarPanel1.Key = ""
        UiStatusBarPanel1.ProgressBarValue = 0
        UiStatusBarPanel1.Width = 10
        Me.StbMsg.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {UiStatusBarPanel1})
        Me.StbMsg.Size = New System.Drawing.Size(576, 23)
        Me.StbMsg.TabIndex = 9
        Me.StbMsg.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(32, 461)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(85, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnSelect
        '
        Me.BtnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelect.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Borderless
        Me.BtnSelect.Location = New System.Drawing.Point(12, 47)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(30, 23)
        Me.BtnSelect.TabIndex = 2
        Me.BtnSelect.Text = "دریافت"
        Me.BtnSelect.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(135, 461)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(83, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "دریافت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'grdinfo
        '
        Me.grdinfo.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdinfo.ColumnAutoResize = True
        grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
        Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
        Me.grdinfo.Enabled = False
        Me.grdinfo.GroupByBoxVisible = False
        Me.grdinfo.Location = New System.Drawing.Point(8, 76)
        Me.grdinfo.Name = "grdinfo"
        Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.Size = New System.Drawing.Size(565, 181)
        Me.grdinfo.TabIndex = 3
        Me.grdinfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmInsertData_Base
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 512)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertDataCalrorio"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "دریافت اطلاعات"
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        CType(Me.GrdInfoAbort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoSuccessfull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' InitializeComponent sets BgwRec to report progress and accept cancellation. WithEvents lets
    ''' its handlers attach through Handles clauses.
    ''' </summary>
    Friend WithEvents BgwRec As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFile As System.Windows.Forms.TextBox
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnSelect As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' Starts disabled while allowing rows to be added and deleted, so it takes no edits until
    ''' something enables it.
    ''' </summary>
    Friend WithEvents grdinfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents StbMsg As Janus.Windows.UI.StatusBar.UIStatusBar
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrdInfoAbort As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfoSuccessfull As Janus.Windows.GridEX.GridEX
    Friend WithEvents LblLevel As System.Windows.Forms.Label
    Friend WithEvents LblSuccessFull As System.Windows.Forms.Label
End Class
