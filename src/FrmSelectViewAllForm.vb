' Shows a grid of records in a fixed-size, right-to-left dialog, with a default-year drop-down, a
' select button and a cancel button that closes a modal showing with DialogResult.Cancel. The
' caller sets the public fields and then calls _initializ, which reads only _Selection among them.
' _initializ fills the value lists of the Type_Event and Status columns from ClsDomain lookups, so
' that stored ids in those columns show as names.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSelectViewAllForm
    Inherits System.Windows.Forms.Form

    Dim _Form_load As Boolean = False
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    Public _Type_Select_Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._Pish
    Public _ShowCheck As Boolean = False
    Public _Nserial As Long = 0
    ''' <summary>
    ''' Left at None, _initializ takes the branch that is not for Insurance or Takafol, so the
    ''' Status column is made visible and given a fixed caption.
    ''' </summary>
    Public _Selection As ClsPrintAllFormView.Selection = ClsPrintAllFormView.Selection.None
    Public _Dt_StartEjra As String = String.Empty
    Public _Dt_EndEjra As String = String.Empty
    Public _Type_Selected As ClsPrintAllFormView._Selected = ClsPrintAllFormView._Selected._None

    Public _DataView_Called As DataView = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Form dispose even if disposing the component container throws.
        Try
            ' disposing is False when this is called from the finalizer, so the component
            ' container is disposed only on an explicit Dispose.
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
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectViewAllForm))
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.CmbDefaulT_YeaR = New Janus.Windows.EditControls.UIComboBox()
        Me.LblDefault_Year = New System.Windows.Forms.Label()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.CmbDefaulT_YeaR)
        Me.UiGroupBox1.Controls.Add(Me.LblDefault_Year)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.GrdInfo)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(959, 475)
        Me.UiGroupBox1.TabIndex = 2
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbDefaulT_YeaR
        '
        Me.CmbDefaulT_YeaR.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbDefaulT_YeaR.Location = New System.Drawing.Point(752, 440)
        Me.CmbDefaulT_YeaR.Name = "CmbDefaulT_YeaR"
        Me.CmbDefaulT_YeaR.Size = New System.Drawing.Size(100, 21)
        Me.CmbDefaulT_YeaR.TabIndex = 82
        Me.CmbDefaulT_YeaR.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblDefault_Year
        '
        Me.LblDefault_Year.AutoSize = True
        Me.LblDefault_Year.BackColor = System.Drawing.Color.Transparent
        Me.LblDefault_Year.Location = New System.Drawing.Point(858, 445)
        Me.LblDefault_Year.Name = "LblDefault_Year"
        Me.LblDefault_Year.Size = New System.Drawing.Size(85, 13)
        Me.LblDefault_Year.TabIndex = 81
        Me.LblDefault_Year.Text = "سال پیش فرض :"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(145, 440)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 18
        Me.BtnOk.Text = "انتخاب"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(33, 440)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 17
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowCardSizing = False
        Me.GrdInfo.AllowColumnDrag = False
        Me.GrdInfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.ColumnAutoResize = True
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.GrdInfo.FilterRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrdInfo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(3, 12)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo.Size = New System.Drawing.Size(943, 422)
        Me.GrdInfo.TabIndex = 0
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'FrmSelectViewAllForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(959, 475)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectViewAllForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "انتخاب پرسنل"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' These fields are assigned only in InitializeComponent, so they are Nothing until the
    ''' constructor has run it.
    ''' </summary>
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents CmbDefaulT_YeaR As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblDefault_Year As System.Windows.Forms.Label

    ''' <summary>
    ''' Set _Selection before calling this; the constructor does not call it.
    ''' </summary>
    Public Sub _initializ()
        ' Insurance and Takafol selections keep the Status column's visibility and caption from
        ' the design-time layout.
        If _Selection <> (ClsPrintAllFormView.Selection.Insurance) And _Selection <> ClsPrintAllFormView.Selection.Takafol Then
            Dim _ClsDomain As ClsDomain = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
            ' Columns are looked up by key in the layout loaded from resources, so renaming a
            ' column there breaks these lookups.
            GrdInfo.RootTable.Columns("Status").Visible = True
            GrdInfo.RootTable.Columns("Status").Caption = "وضعیت فرم"
            ' Each Id_Domain value in the column is shown as its Name_Domain text, taken from the
            ' domain's DefaultView.
            GrdInfo.RootTable.Columns("Status").ValueList.PopulateValueList(_ClsDomain.DefaultView, "Id_Domain", "Name_Domain")
        End If

        Dim _Cls_AllTypeHokm As ClsDomain = New ClsDomain(ClsGlobal._Enum._AllTypeHokm, False)
        ' Type_Event names come from the _AllTypeHokm domain for every selection, unlike the
        ' Status column's caption and visibility.
        GrdInfo.RootTable.Columns("Type_Event").ValueList.PopulateValueList(_Cls_AllTypeHokm.DefaultView, "Id_Domain", "Name_Domain")

        Dim _StateHokm As ClsDomain = New ClsDomain(ClsGlobal._Enum._StateHokm, False)
        ' This runs for every selection after the block above, so the Status names always end up
        ' taken from _StateHokm.
        GrdInfo.RootTable.Columns("Status").ValueList.PopulateValueList(_StateHokm.DefaultView, "Id_Domain", "Name_Domain")

    End Sub

End Class
