''' <summary>
''' A dialog that lets the user tick fields from a fixed list and records the order in which they
''' were ticked. The constructor builds objDataTableSource with a Boolean select column, an internal
''' name, a display caption, a fixed order and an output order. With _License it fills seventeen
''' rows; with _Modiran it adds none. Load binds the table to Grdinfo. Each edit of a select cell
''' makes UpdatingCell number the row in Col_order_out, or zero it and renumber the other picks from
''' 1. BtnOk_Click closes with DialogResult.OK only when some row has a nonzero output order.
''' </summary>
Public Class FrmSelectItemLicense
    ''' <summary>
    ''' The grid handlers look up columns by these same strings (e.Column.Key, Cells.Item), so the
    ''' grid's column keys must match them.
    ''' </summary>
    Public Shared _Columnname_Select As String = "Col_Select"
    Public Shared _Columnname_Name As String = "Col_Name"
    Public Shared _Columnname_Caption As String = "Col_Caption"
    ''' <summary>
    ''' Col_order is the fixed position of each row; Col_order_out is the position in which the user
    ''' ticked it, with 0 meaning not ticked.
    ''' </summary>
    Public Shared _Columnname_order As String = "Col_order"
    Public Shared _Columnname_order_out As String = "Col_order_out"
    ''' <summary>
    ''' Chooses which rows the constructor seeds; _Modiran seeds none.
    ''' </summary>
    Public Enum _Selection
        _License
        _Modiran
    End Enum
    ''' <summary>
    ''' Filled in the constructor and bound on Load; both handlers reach it again through
    ''' Grdinfo.DataSource.
    ''' </summary>
    Public objDataTableSource As New DataTable("Source")
    Private Sub FrmSelectItemLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The constructor has already filled the table by Load, so the grid shows every seeded row
        ' at once.
        Me.Grdinfo.DataSource = objDataTableSource

    End Sub
    Public Sub New(Optional ByVal _var_Selection As _Selection = _Selection._License)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.objDataTableSource.Columns.Add(_Columnname_Select, GetType(Boolean))
        ' With these defaults NewRow starts each row unticked with output order 0, so the rows
        ' below set only name, caption and order.
        Me.objDataTableSource.Columns(_Columnname_Select).DefaultValue = False
        Me.objDataTableSource.Columns.Add(_Columnname_Name, GetType(String))
        Me.objDataTableSource.Columns(_Columnname_Name).DefaultValue = String.Empty
        Me.objDataTableSource.Columns.Add(_Columnname_Caption, GetType(String))
        Me.objDataTableSource.Columns(_Columnname_Caption).DefaultValue = String.Empty
        Me.objDataTableSource.Columns.Add(_Columnname_order, GetType(Integer))
        Me.objDataTableSource.Columns(_Columnname_order).DefaultValue = 0

        Me.objDataTableSource.Columns.Add(_Columnname_order_out, GetType(Integer))
        Me.objDataTableSource.Columns(_Columnname_order_out).DefaultValue = 0
        Dim objRow As DataRow
        Select Case _var_Selection
            Case _Selection._License

                ' The order values are strings, and the Integer column converts them when they are
                ' assigned.
                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "Region"
                objRow(_Columnname_Caption) = "منطقه"
                objRow(_Columnname_order) = "1"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "Relation"
                objRow(_Columnname_Caption) = "ترتیب"
                objRow(_Columnname_order) = "2"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "NameComputer"
                objRow(_Columnname_Caption) = "نام سرویس دهنده"
                objRow(_Columnname_order) = "3"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "IP"
                objRow(_Columnname_Caption) = "آدرس سرویس دهنده"
                objRow(_Columnname_order) = "4"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "EndDateLicense"
                objRow(_Columnname_Caption) = "انقضای مجوز"
                objRow(_Columnname_order) = "5"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "VersionSoftware"
                objRow(_Columnname_Caption) = "نگارش"
                objRow(_Columnname_order) = "6"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "AddressDownloadReportOne"
                objRow(_Columnname_Caption) = "آدرس اول دریافت اختصاصی گزارش"
                objRow(_Columnname_order) = "7"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "AddressDownloadSoftwareOne"
                objRow(_Columnname_Caption) = "آدرس اول دریافت اختصاصی نرم افزار"
                objRow(_Columnname_order) = "8"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "AddressDownloadReportTwo"
                objRow(_Columnname_Caption) = "آدرس دوم دریافت اختصاصی گزارش"
                objRow(_Columnname_order) = "8"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "AddressDownloadSoftwareTwo"
                objRow(_Columnname_Caption) = "آدرس دوم دریافت اختصاصی نرم افزار"
                objRow(_Columnname_order) = "9"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "DirectFromAddressDownload"
                objRow(_Columnname_Caption) = "دریافت مستقیم نگارش"
                objRow(_Columnname_order) = "10"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "CaptionVersionSoftware"
                objRow(_Columnname_Caption) = "نسخه"
                objRow(_Columnname_order) = "11"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "MaxValue"
                objRow(_Columnname_Caption) = "محدودیت فرم"
                objRow(_Columnname_order) = "12"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "TypeDataBase"
                objRow(_Columnname_Caption) = "نوع بانک"
                objRow(_Columnname_order) = "13"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "IS_Main"
                objRow(_Columnname_Caption) = "اولویت"
                objRow(_Columnname_order) = "14"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "Date_Max"
                objRow(_Columnname_Caption) = "تاریخ پایان"
                objRow(_Columnname_order) = "15"
                Me.objDataTableSource.Rows.Add(objRow)

                objRow = Me.objDataTableSource.NewRow
                objRow(_Columnname_Name) = "Date_Max_For_Edition"
                objRow(_Columnname_Caption) = "تاریخ پایان نگارش"
                objRow(_Columnname_order) = "16"
                Me.objDataTableSource.Rows.Add(objRow)

            ' No rows are added here, so the grid starts empty and BtnOk_Click always shows its
            ' message for this mode.
            Case _Selection._Modiran

        End Select


    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim dv As New DataView
        dv.Table = Me.Grdinfo.DataSource

        ' A row counts as chosen when its output order is nonzero, which is the value UpdatingCell
        ' writes when the box is ticked.
        dv.RowFilter = _Columnname_order_out & "<>0"
        If dv.Count <> 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("حداقل یک ردیف از جدول باید انتخاب شده باشد", MsgBoxStyle.Critical, "")
        End If
        dv.RowFilter = ""
    End Sub

    Private Sub Grdinfo_UpdatingCell(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles Grdinfo.UpdatingCell
        If e.Column.Key = _Columnname_Select Then
            Dim dv As New DataView
            dv.Table = Me.Grdinfo.DataSource
            If e.Value Then

                dv.RowFilter = _Columnname_order_out & "<>0"
                ' Example: two rows already picked hold 1 and 2; ticking a third counts 2 nonzero
                ' rows and gives it 3.
                Me.Grdinfo.CurrentRow.Cells.Item(_Columnname_order_out).Value = dv.Count + 1

                dv.RowFilter = ""
            Else
                ' Unticking: the current row is zeroed, then the remaining nonzero rows are
                ' renumbered. Example: picks 1, 2 and 3, untick the row holding 2; rows 1 and 3
                ' become 1 and 2, so the numbers stay gapless.
                Me.Grdinfo.CurrentRow.Cells.Item(_Columnname_order_out).Value = 0
                ' Sorting by output order makes the loop visit picks in the order they were made,
                ' so their relative order survives the renumbering.
                dv.Sort = _Columnname_order_out
                dv.RowFilter = _Columnname_order_out & "<>0"
                Dim iCounter_order As Integer = 1
                For Each obj As DataRowView In dv
                    obj.Item(_Columnname_order_out) = iCounter_order
                    iCounter_order += 1
                Next
                dv.RowFilter = ""
                dv.Sort = _Columnname_order

            End If
        End If
    End Sub
End Class
