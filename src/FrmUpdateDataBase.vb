' Shows a fixed-size, right-to-left wait dialog with a progress bar and holds two routines that
' bring the tables Tb86 and Tb88 in line with the columns of ClsTbXCityData and ClsTbXDecData.
' Each routine first settles which database type to use. For Calrorio_Send it drops the table
' first. It then probes the table with a Select and creates the whole table if that probe fails.
' Otherwise it walks the data class's columns one by one, probing each and then altering or adding
' it, and stops at the first failure. All SQL goes through one ClsDataBase per call, whose _StrSql
' must be set right before each _ExecuteDatabase call.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything else so that the Friend control fields exist
    ''' before other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally so the form is still released if disposing the
        ' component container throws.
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
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.LblState = New System.Windows.Forms.Label
        Me.LblMsg = New System.Windows.Forms.Label
        Me.PrgProccess = New Janus.Windows.EditControls.UIProgressBar
        Me.LblWait = New System.Windows.Forms.Label
        Me.BgrMain = New System.ComponentModel.BackgroundWorker
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.LblState)
        Me.GrpBack.Controls.Add(Me.LblMsg)
        Me.GrpBack.Controls.Add(Me.PrgProccess)
        Me.GrpBack.Controls.Add(Me.LblWait)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(414, 190)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LblState
        '
        Me.LblState.BackColor = System.Drawing.Color.Transparent
        Me.LblState.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblState.Location = New System.Drawing.Point(12, 131)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(390, 19)
        Me.LblState.TabIndex = 2
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg
        '
        Me.LblMsg.BackColor = System.Drawing.Color.Transparent
        Me.LblMsg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblMsg.Location = New System.Drawing.Point(12, 162)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(390, 19)
        Me.LblMsg.TabIndex = 2
        Me.LblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrgProccess
        '
        Me.PrgProccess.Location = New System.Drawing.Point(12, 62)
        Me.PrgProccess.Name = "PrgProccess"
        Me.PrgProccess.Size = New System.Drawing.Size(390, 53)
        Me.PrgProccess.TabIndex = 1
        Me.PrgProccess.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'LblWait
        '
        Me.LblWait.AutoSize = True
        Me.LblWait.BackColor = System.Drawing.Color.Transparent
        Me.LblWait.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblWait.Location = New System.Drawing.Point(166, 26)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(236, 19)
        Me.LblWait.TabIndex = 0
        Me.LblWait.Text = "لطفا تا پایان عملیات منتظر بمانید ."
        '
        'BgrMain
        '
        Me.BgrMain.WorkerReportsProgress = True
        Me.BgrMain.WorkerSupportsCancellation = True
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'FrmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 190)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpdate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    ''' <summary>
    ''' LblState and LblMsg sit below this bar, one left-aligned and one right-aligned, each
    ''' spanning the bar's 390-pixel width.
    ''' </summary>
    Friend WithEvents PrgProccess As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblWait As System.Windows.Forms.Label
    ''' <summary>
    ''' Set up in InitializeComponent to report progress and to accept cancellation requests.
    ''' </summary>
    Friend WithEvents BgrMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner

    ''' <summary>
    ''' Neither table routine in this class reads or changes these two counters.
    ''' </summary>
    Dim _Ncount As Long = 89
    Dim _Success As Long = 0

#Region "Public Variables"

    ''' <summary>
    ''' مشخص کردن نوع بانک انتقال داده شده
    ''' </summary>
    Public _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None

    ''' <summary>
    ''' مشخص کرده فایل بک اپ برای بازگشت اطلاعات است یا برای آپدیت
    ''' </summary>
    Public _For_BackUp As Boolean = False

    ''' <summary>
    ''' مسیر مشخص کرده بانک اطلاعاتی خاص برای آپدیت
    ''' </summary>
    Public _Var_StrPath As String = ""

#End Region

#Region "Public Function"

    ''' <summary>
    ''' ویرایش جدول شهرها
    ''' </summary>
    Public Function _Alter_ClsTbXCityData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        ' The parameter shadows the public field of the same name, so only the argument decides
        ' the database type here. With None, calls go to ClsGlobal._Current_DataBase, and None
        ' is replaced by that type before the table checks below.
        Dim _Execute As Boolean

        ' Only this instance's Columns collection is read. It is the list of columns the table is
        ' expected to have, in loop order.
        Dim _ClsTbXCity As New ClsTbXCityData
        ' One ClsDataBase serves every statement in this routine, and each _ExecuteDatabase result
        ' is treated as success or failure of the statement last placed in _StrSql.
        Dim _DataBase As New ClsDataBase

        ' Calrorio_Send always rebuilds the table: dropping it makes the Select below fail, so the
        ' create branch runs. The drop result is overwritten, so a failed drop (for example, no
        ' table yet) does not stop the update.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _DataBase._StrSql = "Drop Table Tb86"
            _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' From here on the type is concrete, so the IIf in each call below falls back to
        ' _Current_DataBase only if that is None too, and the Select Case and branch tests see the
        ' real type.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        ' Any failure of this probe, including a missing table, sends control to the create
        ' branch. Success means the table exists and only its columns are reconciled.
        _DataBase._StrSql = "Select * From Tb86"
        _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        If Not _Execute Then
            _DataBase._StrSql = " create Table Tb86 ( "

            ' Only the identity column's type varies here: numeric(18,0) for Network and
            ' Local_SqlExperss, and bigint for Local, Transfer and both Calrorio types.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Local
                    _DataBase._StrSql &= "Col2005 " & "bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _DataBase._StrSql &= "Col2005 " & "numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Transfer
                    _DataBase._StrSql &= "Col2005 " & "bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Calrorio_Send
                    _DataBase._StrSql &= "Col2005 " & "bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Calrorio_Receive
                    _DataBase._StrSql &= "Col2005 " & "bigint identity(1,1) primary key,"
            End Select

            ' Network and Local_SqlExperss store every data column as varbinary(max), while the
            ' other types use numeric(18,0) and nvarchar(4000). In both forms the last column
            ' closes the parenthesis.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                          Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _DataBase._StrSql &= "Col2006 varbinary(max) not Null,"
                _DataBase._StrSql &= "Col2007 varbinary(max) not Null,"
                _DataBase._StrSql &= "Col2008 varbinary(max) not Null,"
                _DataBase._StrSql &= "Col2009 varbinary(max) not Null,"
                _DataBase._StrSql &= "Col2010 varbinary(max) not NULL ) "
            Else
                _DataBase._StrSql &= "Col2006 numeric(18,0) not Null,"
                _DataBase._StrSql &= "Col2007 nvarchar(4000) not Null,"
                _DataBase._StrSql &= "Col2008 nvarchar(4000) not Null,"
                _DataBase._StrSql &= "Col2009 numeric(18,0) not Null,"
                _DataBase._StrSql &= "Col2010 numeric(18,0) not NULL)"

            End If

            ' After a create, this result is returned as-is and no column loop runs.
            _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        Else
            Dim i As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Using And, the loop re-checks _Execute each pass, so it stops right after the
                ' first failed step. That step has already shown the error box.
                While i < _ClsTbXCity.Columns.Count And _Execute
                    _DataBase._StrSql = "Select " & ClsTbXCityData.Get_ColumnName(_ClsTbXCity.Columns(i).ColumnName) & " From Tb86"
                    _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Example: if the probe succeeds, the statement reads "Alter Table Tb86 alter
                    ' Column <name> varbinary(max)  Null", with <name> taken from Get_ColumnName.
                    ' If the probe fails, " Add " replaces " alter Column ". In this branch the
                    ' inner IIf can only give " Add ". In the other branch it can only give " Add
                    ' Column ".
                    _DataBase._StrSql = " Alter Table Tb86" +
                          IIf(_Execute, " alter Column ",
                          IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                          Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) +
                          ClsTbXCityData.Get_ColumnName(_ClsTbXCity.Columns(i).ColumnName)
                    Select Case _ClsTbXCity.Columns(i).ColumnName
                        Case "ID_TbXCity"
                            ' The identity column's precision comes from GetMaxLength, but the
                            ' check below skips running this statement.
                            _DataBase._StrSql &= " numeric(" & ClsTbXCityData.GetMaxLength(_ClsTbXCity.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _DataBase._StrSql &= " varbinary(max)  Null "
                    End Select
                    ' The ID column's statement is built but never run, so _Execute keeps that
                    ' column's probe result. If the ID column is missing, the error box appears
                    ' and the loop ends.
                    If _ClsTbXCity.Columns(i).ColumnName.ToLower <> "ID_TbXCity".ToLower Then _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If Not _Execute Then MsgBox("خطا در به روزرسانی شهرها")
                    i += 1
                End While
            Else
                While i < _ClsTbXCity.Columns.Count And _Execute
                    _DataBase._StrSql = "Select " & ClsTbXCityData.Get_ColumnName(_ClsTbXCity.Columns(i).ColumnName) & " From Tb86"
                    _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _DataBase._StrSql = " Alter Table Tb86" +
                          IIf(_Execute, " alter Column ",
                          IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                          Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) +
                          ClsTbXCityData.Get_ColumnName(_ClsTbXCity.Columns(i).ColumnName)
                    Select Case _ClsTbXCity.Columns(i).ColumnName
                        Case "ID_TbXCity"
                            _DataBase._StrSql &= " bigint identity(1,1) primary key "
                        ' These types match the create branch: TeXt_TbXCity and IndeX_TbXCity get
                        ' nvarchar(4000). The Code, Prov and mali columns get numeric(18,0).
                        Case "TeXt_TbXCity", "IndeX_TbXCity"
                            _DataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXCity", "Prov_TbXCity", "mali_TbXCity"
                            _DataBase._StrSql &= " numeric(18,0)  Null "
                    End Select
                    If _ClsTbXCity.Columns(i).ColumnName.ToLower <> "ID_TbXCity".ToLower Then _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If Not _Execute Then MsgBox("خطا در به روزرسانی شهرها")
                    i += 1
                End While
            End If

        End If

        ' True means the table was created, or every column passed its probe or its alter. False
        ' reflects the first failing statement.
        Return _Execute
    End Function

    ''' <summary>
    ''' ویرایش جدول کدهای کاهشی
    ''' </summary>
    Public Function _Alter_ClsTbXDecData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        Dim _Execute As Boolean

        ' The expected columns of Tb88 come from this instance in loop order, as in the city
        ' routine.
        Dim _ClsTbXDec As New ClsTbXDecData
        Dim _DataBase As New ClsDataBase

        ' This mirrors the city update: Calrorio_Send drops Tb88 so it is always recreated, and the
        ' drop result is discarded.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _DataBase._StrSql = "Drop Table Tb88"
            _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        _DataBase._StrSql = "Select * From Tb88"
        ' As with Tb86, a failed probe means the table is built from scratch, and success leads to
        ' the column-by-column pass.
        _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        If Not _Execute Then
            _DataBase._StrSql = " create Table Tb88 ( "

            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Local
                    _DataBase._StrSql &= "Col2015 " & "bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    ' The identity column is numeric(18,0) only for Network and Local_SqlExperss.
                    ' All other listed types use bigint.
                    _DataBase._StrSql &= "Col2015 " & "numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Transfer
                    _DataBase._StrSql &= "Col2015 " & "bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Calrorio_Send
                    _DataBase._StrSql &= "Col2015 " & "bigint identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Calrorio_Receive
                    _DataBase._StrSql &= "Col2015 " & "bigint identity(1,1) primary key,"
            End Select

            ' Here the table has two data columns besides the identity. Network and
            ' Local_SqlExperss make both varbinary(max), while the other types use numeric(18,0)
            ' and nvarchar(4000).
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                          Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _DataBase._StrSql &= "Col2016 varbinary(max) not Null,"
                _DataBase._StrSql &= "Col2017 varbinary(max) not Null) "
            Else
                _DataBase._StrSql &= "Col2016 numeric(18,0) not Null,"
                _DataBase._StrSql &= "Col2017 nvarchar(4000) not Null)"

            End If

            ' The create statement's result becomes the return value, and no column pass runs.
            _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        Else
            Dim i As Integer = 0
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' For each column, the probe's success picks "alter Column" and its failure picks
                ' " Add ". The loop stops at the first step that fails.
                While i < _ClsTbXDec.Columns.Count And _Execute
                    _DataBase._StrSql = "Select " & ClsTbXDecData.Get_ColumnName(_ClsTbXDec.Columns(i).ColumnName) & " From Tb88"
                    _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _DataBase._StrSql = " Alter Table Tb88" +
                          IIf(_Execute, " alter Column ",
                          IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                          Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) +
                          ClsTbXDecData.Get_ColumnName(_ClsTbXDec.Columns(i).ColumnName)
                    Select Case _ClsTbXDec.Columns(i).ColumnName
                        Case "ID_TbXDec"
                            _DataBase._StrSql &= " numeric(" & ClsTbXDecData.GetMaxLength(_ClsTbXDec.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            _DataBase._StrSql &= " varbinary(max)  Null "
                    End Select
                    ' The ID_TbXDec statement is skipped, so that column's probe result alone
                    ' decides whether the loop goes on.
                    If _ClsTbXDec.Columns(i).ColumnName.ToLower <> "ID_TbXDec".ToLower Then _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If Not _Execute Then MsgBox("خطا در به روزرسانی کد های کاهشی")
                    i += 1
                End While
            Else
                While i < _ClsTbXDec.Columns.Count And _Execute
                    _DataBase._StrSql = "Select " & ClsTbXDecData.Get_ColumnName(_ClsTbXDec.Columns(i).ColumnName) & " From Tb88"
                    _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _DataBase._StrSql = " Alter Table Tb88" +
                          IIf(_Execute, " alter Column ",
                          IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network _
                          Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) +
                          ClsTbXDecData.Get_ColumnName(_ClsTbXDec.Columns(i).ColumnName)
                    Select Case _ClsTbXDec.Columns(i).ColumnName
                        Case "ID_TbXDec"
                            _DataBase._StrSql &= " bigint identity(1,1) primary key "
                        ' Text_TbXDec becomes nvarchar(4000) and Code_TbXDec becomes
                        ' numeric(18,0), the same types the create branch uses.
                        Case "Text_TbXDec"
                            _DataBase._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXDec"
                            _DataBase._StrSql &= " numeric(18,0)  Null "
                    End Select
                    If _ClsTbXDec.Columns(i).ColumnName.ToLower <> "ID_TbXDec".ToLower Then _Execute = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    If Not _Execute Then MsgBox("خطا در به روزرسانی کد های کاهشی")
                    i += 1
                End While
            End If

        End If

        ' The result is the create result, or the outcome of the last column step that ran. That
        ' step is the first failure, or the final column if all passed.
        Return _Execute
    End Function

#End Region

End Class
