' A dialog lists records in a Janus grid so the user can tick rows under a print mode or review
' them under a delete mode. The caller sets _Nserial and _TypePrint, then calls _Initialize, then
' _loadData. _Initialize fills the lookup columns and sets the button text and the ColSelect
' visibility for the mode. _loadData turns _Nserial and the mode into search criteria and binds
' the result to GrdInfo. BtnCancel closes the dialog with a Cancel result, both through its
' DialogResult and as the form's CancelButton.
Imports misarel.ClsGlobal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPrintHokm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The default of -1 goes unchanged into the search criteria unless the caller assigns a value
    ''' first.
    ''' </summary>
    Public _Nserial As Long = -1
    ''' <summary>
    ''' Set _TypePrint before _Initialize and _loadData, since both read it to pick the button text,
    ''' the columns and the state filter.
    ''' </summary>
    Public _TypePrint As _State = _State.PrintHokmPish
    ''' <summary>
    ''' Both _Initialize and _loadData branch on these six modes, which fall into four print modes
    ''' and two delete modes.
    ''' </summary>
    Public Enum _State
        PrintHokmValid
        PrintHokmPish
        PrintHokmVaghfe
        PrintHokmAll
        DeleteHokmValid
        DeleteHokmPish
    End Enum
    Public _IS_AFour As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component container throws.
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
        Me.components = New System.ComponentModel.Container()
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrintHokm))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.GrdInfo)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(885, 503)
        Me.GrpBack.TabIndex = 3
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(21, 468)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(121, 468)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "چاپ"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowColumnDrag = False
        Me.GrdInfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdInfo.ColumnAutoResize = True
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(3, 3)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.Size = New System.Drawing.Size(874, 459)
        Me.GrdInfo.TabIndex = 3
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmPrintHokm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(885, 503)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmPrintHokm"
        Me.RightToLeftLayout = True
        Me.Text = "چاپ"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton

    ''' <summary>
    ''' This reads columns by key from the grid's layout, so it must run after the constructor has
    ''' called InitializeComponent and loaded that layout.
    ''' </summary>
    Public Sub _Initialize()
        ' Each lookup column holds Id_Domain values and shows the matching Name_Domain. The column
        ' keys must match those in the grid's layout string, or the lookup fails.
        With New ClsDomain(_Enum._Madrak, False)
            GrdInfo.RootTable.Columns("Madrak").ValueList.PopulateValueList(.DefaultView, "Id_Domain", "Name_Domain")
        End With
        With New ClsDomain(_Enum._Rotbe, False)
            GrdInfo.RootTable.Columns("RotbeShoghli").ValueList.PopulateValueList(.DefaultView, "Id_Domain", "Name_Domain")
        End With
        With New ClsDomain(_Enum._Post, False)
            GrdInfo.RootTable.Columns("Post").ValueList.PopulateValueList(.DefaultView, "Id_Domain", "Name_Domain")
        End With
        With New ClsDomain(_Enum._Rasteh, False)
            GrdInfo.RootTable.Columns("RASTEH").ValueList.PopulateValueList(.DefaultView, "Id_Domain", "Name_Domain")
        End With
        With New ClsDomain(_Enum._ReshtehShoghli, False)
            GrdInfo.RootTable.Columns("Reshteh_Shoghli").ValueList.PopulateValueList(.DefaultView, "Id_Domain", "Name_Domain")
        End With


        GrdInfo.RootTable.Columns("State").ValueList.PopulateValueList(New ClsDomain(_Enum._StateHokm, False).DefaultView, "Id_Domain", "Name_Domain")
        GrdInfo.RootTable.Columns("TypeHokm").ValueList.PopulateValueList(New ClsDomain(_Enum._TypeHokm, False).DefaultView, "Id_Domain", "Name_Domain")

        With New ClsDomain(_Enum._TypeHokm, False)
            GrdInfo.RootTable.Columns("TypeHokm").ValueList.PopulateValueList(.DefaultView, "Id_Domain", "Name_Domain")
        End With
        ' Delete modes hide ColSelect and relabel the button. Every print mode shows ColSelect so
        ' rows can be ticked for printing.
        Select Case _TypePrint
            Case _State.DeleteHokmPish, _State.DeleteHokmValid
                BtnOk.Text = "حذف"
                GrdInfo.RootTable.Columns("ColSelect").Visible = False
            Case _State.PrintHokmPish, _State.PrintHokmValid, _State.PrintHokmVaghfe, _State.PrintHokmAll
                BtnOk.Text = "چاپ"
                GrdInfo.RootTable.Columns("ColSelect").Visible = True
            ' Every named _State is listed above, so this branch runs only for a value cast from
            ' outside the enum, and it hides ColSelect.
            Case Else
                GrdInfo.RootTable.Columns("ColSelect").Visible = False
        End Select

    End Sub
    ''' <summary>
    ''' Each call builds fresh criteria and replaces the grid's DataSource, so calling it again
    ''' reloads the rows for the current _Nserial and _TypePrint.
    ''' </summary>
    Public Sub _loadData()
        Dim ObjInfoTable As New ClsHokmPrintView.infoTable

        ' Set _Nserial before calling this, or the search runs with -1.
        ObjInfoTable._Id_TbPrs = _Nserial
        ' Both Valid modes and Vaghfe search orders in _StateHokm._New, and both Pish modes search
        ' _Pish. PrintHokmAll matches no branch, so _State keeps whatever a new infoTable holds.
        If (_TypePrint = _State.DeleteHokmValid) Or (_TypePrint = _State.PrintHokmValid) Then
            ObjInfoTable._State = _StateHokm._New
        ElseIf (_TypePrint = _State.DeleteHokmPish) Or (_TypePrint = _State.PrintHokmPish) Then
            ObjInfoTable._State = _StateHokm._Pish
        ElseIf _TypePrint = _State.PrintHokmVaghfe Then
            ObjInfoTable._State = _StateHokm._New
        End If
        ' The rows come from _Search_PrintHokm with the infoTable as the only criteria shown. The
        ' lookup value lists that _Initialize set on the columns turn the stored Id_Domain codes
        ' into names.
        GrdInfo.DataSource = (New ClsTbHokmsAccess)._Search_PrintHokm(ObjInfoTable, Nothing, ClsGlobal._TypeDataBase.None, "")
    End Sub

End Class
