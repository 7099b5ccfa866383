' Declares the state fields and designer-built controls of a fixed-size, right-to-left dialog. The
' dialog holds a file-path box with a pick button, an editable grid whose column layout is loaded
' from the form's resources, two check boxes, OK and Cancel buttons, a one-panel status bar and a
' background worker. Every control is created and laid out only inside InitializeComponent.
Imports System.Data.OleDb
Imports Janus.Data
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form

    Private objView As New System.Data.DataView()
    Public _Type As TypeData
    Private _FileNames As String = String.Empty
    Private _ActiveSheet As String = String.Empty
    Public _Selection As _Select = _Select.Prs
    Public Const _Col_Name As String = "Col_Name"
    Public Const _Col_Caption As String = "Col_Caption"
    Public _lst As New List(Of Long)
    Public _Type_Recall As Recall = Recall.None
    Private objTable As New DataTable("khata")
    Private _Cancel As Boolean = False
    Public _Code_For_Validation As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only on an explicit Dispose call; on the finalizer path other managed objects may
            ' already be collected and must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still releases its handle and child controls even
            ' if disposing the component container throws.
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
        Dim StatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertDataExcel))
        Me.LblInfo = New System.Windows.Forms.Label
        Me.BgwRec = New System.ComponentModel.BackgroundWorker
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtFile = New System.Windows.Forms.TextBox
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.CkbAllColumns = New System.Windows.Forms.CheckBox
        Me.CkbInsert = New System.Windows.Forms.CheckBox
        Me.StbMsg = New Janus.Windows.UI.StatusBar.UIStatusBar
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnSelect = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.grdinfo = New Janus.Windows.GridEX.GridEX
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.BackColor = System.Drawing.Color.Transparent
        Me.LblInfo.Location = New System.Drawing.Point(1, 9)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(444, 63)
        Me.LblInfo.TabIndex = 0
        Me.LblInfo.Text = "كاربر گرامی توجه داشته باشید كه فایل اكسلی كه می خواهید اطلاعات آن را به نرم اف" & _
            "زار منتقل كنید باید نام ستون های این فایل دقیقاً با نام ستون های جدول ذیل یكی ب" & _
            "اشد . در غیر این صورت دچار مشكل خواهید شد"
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
        Me.Label1.Location = New System.Drawing.Point(386, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "انتخاب فایل :"
        '
        'TxtFile
        '
        Me.TxtFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFile.Location = New System.Drawing.Point(43, 77)
        Me.TxtFile.Name = "TxtFile"
        Me.TxtFile.Size = New System.Drawing.Size(340, 21)
        Me.TxtFile.TabIndex = 1
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.CkbAllColumns)
        Me.grpBack.Controls.Add(Me.CkbInsert)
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
        Me.grpBack.Size = New System.Drawing.Size(450, 489)
        Me.grpBack.TabIndex = 8
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CkbAllColumns
        '
        Me.CkbAllColumns.AutoSize = True
        Me.CkbAllColumns.BackColor = System.Drawing.Color.Transparent
        Me.CkbAllColumns.Location = New System.Drawing.Point(192, 54)
        Me.CkbAllColumns.Name = "CkbAllColumns"
        Me.CkbAllColumns.Size = New System.Drawing.Size(248, 17)
        Me.CkbAllColumns.TabIndex = 0
        Me.CkbAllColumns.Text = "همه فیلدهای جدول ذیل در فایل ورودی وجود دارد"
        Me.CkbAllColumns.UseVisualStyleBackColor = False
        '
        'CkbInsert
        '
        Me.CkbInsert.AutoSize = True
        Me.CkbInsert.BackColor = System.Drawing.Color.Transparent
        Me.CkbInsert.Checked = True
        Me.CkbInsert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbInsert.Enabled = False
        Me.CkbInsert.Location = New System.Drawing.Point(12, 54)
        Me.CkbInsert.Name = "CkbInsert"
        Me.CkbInsert.Size = New System.Drawing.Size(148, 17)
        Me.CkbInsert.TabIndex = 10
        Me.CkbInsert.Text = "ورود اطلاعات به بانك اصلی"
        Me.CkbInsert.UseVisualStyleBackColor = False
        Me.CkbInsert.Visible = False
        '
        'StbMsg
        '
        Me.StbMsg.Location = New System.Drawing.Point(0, 466)
        Me.StbMsg.Name = "StbMsg"
        StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        StatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        StatusBarPanel1.DrawBorder = False
        StatusBarPanel1.Key = ""
        StatusBarPanel1.ProgressBarValue = 0
        StatusBarPanel1.Width = 10
        Me.StbMsg.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {StatusBarPanel1})
        Me.StbMsg.Size = New System.Drawing.Size(450, 23)
        Me.StbMsg.TabIndex = 9
        Me.StbMsg.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(32, 438)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'BtnSelect
        '
        Me.BtnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelect.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.ToggleButton
        Me.BtnSelect.Location = New System.Drawing.Point(7, 77)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(30, 23)
        Me.BtnSelect.TabIndex = 2
        Me.BtnSelect.Text = "دریافت"
        Me.BtnSelect.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(155, 438)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "دریافت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'grdinfo
        '
        Me.grdinfo.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdinfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdinfo.ColumnAutoResize = True
        grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
        Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
        Me.grdinfo.GroupByBoxVisible = False
        Me.grdinfo.Location = New System.Drawing.Point(12, 112)
        Me.grdinfo.Name = "grdinfo"
        Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdinfo.Size = New System.Drawing.Size(430, 320)
        Me.grdinfo.TabIndex = 3
        Me.grdinfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmInsertDataExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 489)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertDataExcel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "دریافت اطلاعات"
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' The designer enables both ReportProgress and CancelAsync on this worker; with either setting
    ''' off, that call throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents BgwRec As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFile As System.Windows.Forms.TextBox
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' Toggle style makes this button keep a pressed or released state between clicks.
    ''' </summary>
    Friend WithEvents BtnSelect As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' New rows can be added in the grid itself, and its columns come from the stored layout
    ''' string.
    ''' </summary>
    Friend WithEvents grdinfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents StbMsg As Janus.Windows.UI.StatusBar.UIStatusBar
    ''' <summary>
    ''' The designer sets this box checked, disabled and hidden, so the user can never change it; it
    ''' stays checked unless code sets it otherwise.
    ''' </summary>
    Friend WithEvents CkbInsert As System.Windows.Forms.CheckBox
    Friend WithEvents CkbAllColumns As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The adorner is created with the components container, so it is released when Dispose
    ''' disposes that container.
    ''' </summary>
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
