' Builds a fixed-size progress dialog and holds the public counters that drive it. Five progress
' bars are stacked from record level at the top to person level at the bottom, and each has a
' status label and a number label beneath it. A Cancel button sits at the bottom left. The
' BackgroundWorker is set to report progress and accept cancellation, so work can run off the UI
' thread while the bars update. The _Max_ and _Current_ fields are public, so code outside this
' class can read or set them.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

#Region "LocalVariabls"
    ''' <summary>
    ''' Both Long identifiers start at -1 and keep that value until a caller assigns them.
    ''' </summary>
    Public _NSerial_Prs As Long = -1
    Public _CodePrs As Long = -1
    ''' <summary>
    ''' CStr(-1) gives the string "-1", so the path starts with the same -1 default as the two
    ''' numeric fields above.
    ''' </summary>
    Public _StrPath As String = CStr(-1)
    ''' <summary>
    ''' The transfer type is Send unless a caller sets it otherwise.
    ''' </summary>
    Public _Type_DataTrasfer As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.Send
    Public _Max_Prs As Integer = 0
    Public _Max_Stage As Integer = 11
    Public _Max_Table As Integer = 0
    Public _Max_subTable As Integer = 0
    Public _Max_Record As Integer = 0
    ''' <summary>
    ''' Each _Current_ counter pairs with the _Max_ value of the same level; all start at 0, while
    ''' only the stage maximum is preset.
    ''' </summary>
    Public _Current_Prs As Integer = 0
    Public _Current_Stage As Integer = 0
    Public _Current_Table As Integer = 0
    Public _Current_SubTable As Integer = 0
    Public _Current_Record As Integer = 0
    ''' <summary>
    ''' There are four private flags, for person, table, subtable and record, and all start False;
    ''' stage has no matching flag.
    ''' </summary>
    Private _is_in_Prs As Boolean = False
    Private _is_in_Table As Boolean = False
    Private _is_in_SubTable As Boolean = False
    Private _is_in_Record As Boolean = False

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so that every control field exists before any other code
    ''' touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even when disposing the component container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose, when disposing is True,
            ' and not during finalization.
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
        Me.components = New System.ComponentModel.Container()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.prgbRecord = New Janus.Windows.EditControls.UIProgressBar()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.prgbSubTable = New Janus.Windows.EditControls.UIProgressBar()
        Me.LblStatusRecord = New System.Windows.Forms.Label()
        Me.LblStatusSubTable = New System.Windows.Forms.Label()
        Me.prgbPrs = New Janus.Windows.EditControls.UIProgressBar()
        Me.LblStatusPrs = New System.Windows.Forms.Label()
        Me.PrgbStage = New Janus.Windows.EditControls.UIProgressBar()
        Me.LblStatusStage = New System.Windows.Forms.Label()
        Me.prgbTable = New Janus.Windows.EditControls.UIProgressBar()
        Me.LblStatusTable = New System.Windows.Forms.Label()
        Me.LblInfoPrs = New System.Windows.Forms.Label()
        Me.bgwMain = New System.ComponentModel.BackgroundWorker()
        Me.LblNumberPrs = New System.Windows.Forms.Label()
        Me.LblNumberStage = New System.Windows.Forms.Label()
        Me.LblNumberTable = New System.Windows.Forms.Label()
        Me.LblNumberSubTable = New System.Windows.Forms.Label()
        Me.LblNumberRecord = New System.Windows.Forms.Label()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.LblNumberRecord)
        Me.GrpBack.Controls.Add(Me.LblNumberSubTable)
        Me.GrpBack.Controls.Add(Me.LblNumberTable)
        Me.GrpBack.Controls.Add(Me.LblNumberStage)
        Me.GrpBack.Controls.Add(Me.LblNumberPrs)
        Me.GrpBack.Controls.Add(Me.prgbRecord)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.prgbSubTable)
        Me.GrpBack.Controls.Add(Me.LblStatusRecord)
        Me.GrpBack.Controls.Add(Me.LblStatusSubTable)
        Me.GrpBack.Controls.Add(Me.prgbPrs)
        Me.GrpBack.Controls.Add(Me.LblStatusPrs)
        Me.GrpBack.Controls.Add(Me.PrgbStage)
        Me.GrpBack.Controls.Add(Me.LblStatusStage)
        Me.GrpBack.Controls.Add(Me.prgbTable)
        Me.GrpBack.Controls.Add(Me.LblStatusTable)
        Me.GrpBack.Controls.Add(Me.LblInfoPrs)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(645, 351)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2010
        '
        'prgbRecord
        '
        Me.prgbRecord.Location = New System.Drawing.Point(9, 35)
        Me.prgbRecord.Name = "prgbRecord"
        Me.prgbRecord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.prgbRecord.ShowPercentage = True
        Me.prgbRecord.Size = New System.Drawing.Size(618, 23)
        Me.prgbRecord.StringAlignment = System.Drawing.StringAlignment.Near
        Me.prgbRecord.TabIndex = 3
        Me.prgbRecord.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(12, 316)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "&لغو"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'prgbSubTable
        '
        Me.prgbSubTable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgbSubTable.Location = New System.Drawing.Point(9, 87)
        Me.prgbSubTable.Name = "prgbSubTable"
        Me.prgbSubTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.prgbSubTable.ShowPercentage = True
        Me.prgbSubTable.Size = New System.Drawing.Size(618, 23)
        Me.prgbSubTable.StringAlignment = System.Drawing.StringAlignment.Near
        Me.prgbSubTable.TabIndex = 1
        Me.prgbSubTable.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'LblStatusRecord
        '
        Me.LblStatusRecord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusRecord.BackColor = System.Drawing.Color.Transparent
        Me.LblStatusRecord.Location = New System.Drawing.Point(201, 61)
        Me.LblStatusRecord.Name = "LblStatusRecord"
        Me.LblStatusRecord.Size = New System.Drawing.Size(426, 23)
        Me.LblStatusRecord.TabIndex = 0
        Me.LblStatusRecord.Text = "تعداد رکوردها برای یک پرسنل"
        '
        'LblStatusSubTable
        '
        Me.LblStatusSubTable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusSubTable.BackColor = System.Drawing.Color.Transparent
        Me.LblStatusSubTable.Location = New System.Drawing.Point(201, 113)
        Me.LblStatusSubTable.Name = "LblStatusSubTable"
        Me.LblStatusSubTable.Size = New System.Drawing.Size(426, 23)
        Me.LblStatusSubTable.TabIndex = 0
        Me.LblStatusSubTable.Text = "تعداد زیر جدول برای یک پرسنل"
        '
        'prgbPrs
        '
        Me.prgbPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgbPrs.Location = New System.Drawing.Point(9, 243)
        Me.prgbPrs.Name = "prgbPrs"
        Me.prgbPrs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.prgbPrs.ShowPercentage = True
        Me.prgbPrs.Size = New System.Drawing.Size(618, 23)
        Me.prgbPrs.StringAlignment = System.Drawing.StringAlignment.Near
        Me.prgbPrs.TabIndex = 1
        Me.prgbPrs.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'LblStatusPrs
        '
        Me.LblStatusPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusPrs.BackColor = System.Drawing.Color.Transparent
        Me.LblStatusPrs.Location = New System.Drawing.Point(201, 269)
        Me.LblStatusPrs.Name = "LblStatusPrs"
        Me.LblStatusPrs.Size = New System.Drawing.Size(426, 23)
        Me.LblStatusPrs.TabIndex = 0
        Me.LblStatusPrs.Text = "تعداد پرسنل"
        '
        'PrgbStage
        '
        Me.PrgbStage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrgbStage.Location = New System.Drawing.Point(9, 191)
        Me.PrgbStage.Name = "PrgbStage"
        Me.PrgbStage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrgbStage.ShowPercentage = True
        Me.PrgbStage.Size = New System.Drawing.Size(618, 23)
        Me.PrgbStage.StringAlignment = System.Drawing.StringAlignment.Near
        Me.PrgbStage.TabIndex = 1
        Me.PrgbStage.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'LblStatusStage
        '
        Me.LblStatusStage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusStage.BackColor = System.Drawing.Color.Transparent
        Me.LblStatusStage.Location = New System.Drawing.Point(201, 217)
        Me.LblStatusStage.Name = "LblStatusStage"
        Me.LblStatusStage.Size = New System.Drawing.Size(426, 23)
        Me.LblStatusStage.TabIndex = 0
        Me.LblStatusStage.Text = "مرحله"
        '
        'prgbTable
        '
        Me.prgbTable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgbTable.Location = New System.Drawing.Point(9, 139)
        Me.prgbTable.Name = "prgbTable"
        Me.prgbTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.prgbTable.ShowPercentage = True
        Me.prgbTable.Size = New System.Drawing.Size(618, 23)
        Me.prgbTable.StringAlignment = System.Drawing.StringAlignment.Near
        Me.prgbTable.TabIndex = 1
        Me.prgbTable.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'LblStatusTable
        '
        Me.LblStatusTable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusTable.BackColor = System.Drawing.Color.Transparent
        Me.LblStatusTable.Location = New System.Drawing.Point(201, 165)
        Me.LblStatusTable.Name = "LblStatusTable"
        Me.LblStatusTable.Size = New System.Drawing.Size(426, 23)
        Me.LblStatusTable.TabIndex = 0
        Me.LblStatusTable.Text = "تعداد جدول برای یک پرسنل"
        '
        'LblInfoPrs
        '
        Me.LblInfoPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoPrs.BackColor = System.Drawing.Color.Transparent
        Me.LblInfoPrs.Location = New System.Drawing.Point(12, 9)
        Me.LblInfoPrs.Name = "LblInfoPrs"
        Me.LblInfoPrs.Size = New System.Drawing.Size(618, 23)
        Me.LblInfoPrs.TabIndex = 0
        Me.LblInfoPrs.Text = "Label1"
        Me.LblInfoPrs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bgwMain
        '
        Me.bgwMain.WorkerReportsProgress = True
        Me.bgwMain.WorkerSupportsCancellation = True
        '
        'LblNumberPrs
        '
        Me.LblNumberPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumberPrs.BackColor = System.Drawing.Color.Transparent
        Me.LblNumberPrs.Location = New System.Drawing.Point(9, 269)
        Me.LblNumberPrs.Name = "LblNumberPrs"
        Me.LblNumberPrs.Size = New System.Drawing.Size(186, 23)
        Me.LblNumberPrs.TabIndex = 4
        Me.LblNumberPrs.Text = "تعداد پرسنل"
        Me.LblNumberPrs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNumberStage
        '
        Me.LblNumberStage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumberStage.BackColor = System.Drawing.Color.Transparent
        Me.LblNumberStage.Location = New System.Drawing.Point(9, 217)
        Me.LblNumberStage.Name = "LblNumberStage"
        Me.LblNumberStage.Size = New System.Drawing.Size(186, 23)
        Me.LblNumberStage.TabIndex = 5
        Me.LblNumberStage.Text = "تعداد پرسنل"
        Me.LblNumberStage.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNumberTable
        '
        Me.LblNumberTable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumberTable.BackColor = System.Drawing.Color.Transparent
        Me.LblNumberTable.Location = New System.Drawing.Point(9, 165)
        Me.LblNumberTable.Name = "LblNumberTable"
        Me.LblNumberTable.Size = New System.Drawing.Size(186, 23)
        Me.LblNumberTable.TabIndex = 6
        Me.LblNumberTable.Text = "تعداد پرسنل"
        Me.LblNumberTable.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNumberSubTable
        '
        Me.LblNumberSubTable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumberSubTable.BackColor = System.Drawing.Color.Transparent
        Me.LblNumberSubTable.Location = New System.Drawing.Point(12, 113)
        Me.LblNumberSubTable.Name = "LblNumberSubTable"
        Me.LblNumberSubTable.Size = New System.Drawing.Size(186, 23)
        Me.LblNumberSubTable.TabIndex = 7
        Me.LblNumberSubTable.Text = "تعداد پرسنل"
        Me.LblNumberSubTable.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNumberRecord
        '
        Me.LblNumberRecord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumberRecord.BackColor = System.Drawing.Color.Transparent
        Me.LblNumberRecord.Location = New System.Drawing.Point(9, 61)
        Me.LblNumberRecord.Name = "LblNumberRecord"
        Me.LblNumberRecord.Size = New System.Drawing.Size(186, 23)
        Me.LblNumberRecord.TabIndex = 8
        Me.LblNumberRecord.Text = "تعداد پرسنل"
        Me.LblNumberRecord.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FrmSendDataToCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 351)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSendDataToCenter"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "ارسال اطلاعات"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' The bars sit 52 pixels apart: record at y 35, subtable at 87, table at 139, stage at 191 and
    ''' person at 243. Each bar's labels sit 26 pixels below it.
    ''' </summary>
    Friend WithEvents prgbTable As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblStatusTable As System.Windows.Forms.Label
    Friend WithEvents LblInfoPrs As System.Windows.Forms.Label
    Friend WithEvents prgbSubTable As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblStatusSubTable As System.Windows.Forms.Label
    Friend WithEvents prgbRecord As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblStatusRecord As System.Windows.Forms.Label
    Friend WithEvents prgbPrs As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblStatusPrs As System.Windows.Forms.Label
    Friend WithEvents PrgbStage As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblStatusStage As System.Windows.Forms.Label
    Friend WithEvents LblNumberRecord As System.Windows.Forms.Label
    Friend WithEvents LblNumberSubTable As System.Windows.Forms.Label
    Friend WithEvents LblNumberTable As System.Windows.Forms.Label
    Friend WithEvents LblNumberStage As System.Windows.Forms.Label
    Friend WithEvents LblNumberPrs As System.Windows.Forms.Label
End Class
