' Sets up a form that lists forms in a Janus GridEX grid and guards their deletion. On load it
' hides the default-year picker for certain state and selection combinations, fills that picker
' with a year list, then either loads the grid data or binds a view passed in through
' _DataView_Called, and hides several identity columns. _Validtion_Delete is a separate check run
' against the grid's current row before a delete, using a _Delete search through ClsTbH580Access.
Imports Janus.Windows.GridEX

Partial Public Class FrmSelectViewAllForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True at once for _Pish status; otherwise reads ID_TbPrs and Serial from
    ''' GrdInfo.CurrentRow, so a current row must exist, and allows the delete only when the _Delete
    ''' search finds no rows.
    ''' </summary>
    Public Function _Validtion_Delete() As Boolean
        If _Type_Select_Status = ClsGlobal._StateHokm._Pish Then
            Return True
        End If
        Dim _Info580 = New ClsTbH580Data.InfoTable
        _Info580._ID_TbPrs = CStr(GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
        _Info580._Serial_TbH580 = CLng(GrdInfo.CurrentRow.Cells("Serial").Value)
        _Info580._Selection = ClsTbH580Data.Selection._Delete
        Dim acc580 As ClsTbH580Access = New ClsTbH580Access
        Dim _DataTable As ClsTbH580Data = acc580._Search(_Info580, Nothing, ClsGlobal._TypeDataBase.None, "")
        ' Finding even one row blocks the delete, shows a critical message box and returns False.
        If _DataTable.Rows.Count <> 0 Then
            MsgBox("امكان حذف اين فرم وجود ندارد . لطفاً فرم ها را به ترتيب از آخرين فرم حذف نماييد", MsgBoxStyle.Critical, "هشدار")
            Return False
        End If
        Return True
    End Function

    Private Sub FrmSelectViewAllForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Branches are tested in order and the first match wins; an empty branch leaves the year
        ' picker visible, and And evaluates both operands every time.
        If _Form_State = ClsGlobal._state._PrintAll And _Selection <> ClsPrintAllFormView.Selection.Takafol And _Selection <> ClsPrintAllFormView.Selection.Insurance Then
        ElseIf _Form_State = ClsGlobal._state._PrintAll And _Selection = ClsPrintAllFormView.Selection.Insurance Then

        ElseIf _Form_State = ClsGlobal._state._None And _Selection = ClsPrintAllFormView.Selection.Insurance_Export Then
            CmbDefaulT_YeaR.Visible = False
            LblDefault_Year.Visible = False
        ElseIf _Selection = ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi_Export Then
            CmbDefaulT_YeaR.Visible = False
            LblDefault_Year.Visible = False
        ElseIf _Form_State = ClsGlobal._state._PrintAll And _Selection = ClsPrintAllFormView.Selection.Takafol Then
            CmbDefaulT_YeaR.Visible = False
            LblDefault_Year.Visible = False
        ElseIf _Form_State = ClsGlobal._state._None And _Selection = ClsPrintAllFormView.Selection.Takafol_Export Then
            CmbDefaulT_YeaR.Visible = False
            LblDefault_Year.Visible = False
        ElseIf _Selection = ClsPrintAllFormView.Selection.SendToUpper Then
            CmbDefaulT_YeaR.Visible = False
            LblDefault_Year.Visible = False
        ElseIf _Form_State = ClsGlobal._state._OK Then
            CmbDefaulT_YeaR.Visible = False
            LblDefault_Year.Visible = False
        End If

        Dim objRowYear As DataRow
        ' The Value 0 row goes in first, ahead of every year row, so it is always the top entry.
        Dim _ValueTable As New FrmInsertHokm580.ValueTable
        objRowYear = _ValueTable.NewRow
        objRowYear.Item("Value") = 0
        objRowYear.Item("Msg") = "همه سال ها"
        _ValueTable.Rows.Add(objRowYear)
        ' The upper bound is the part of _Date_Max above its last four digits, so 14030512 gives
        ' 1403 and the list runs from 1392 to 1403.
        For i As Integer = 1392 To Math.Floor(ClsGlobal._Date_Max / 10000)
            objRowYear = _ValueTable.NewRow
            objRowYear.Item("Value") = i
            objRowYear.Item("Msg") = i
            _ValueTable.Rows.Add(objRowYear)
        Next
        CmbDefaulT_YeaR.DataSource = _ValueTable
        CmbDefaulT_YeaR.ValueMember = "Value"
        CmbDefaulT_YeaR.DisplayMember = "Msg"
        ' ValueMember is set before this line so that the default year is matched against the
        ' Value column.
        CmbDefaulT_YeaR.SelectedValue = ClsGlobal._Default_Year
        ' Data is loaded only when the grid is empty and no view was passed in; a passed view is
        ' bound after _initializ; otherwise existing grid rows are kept.
        If GrdInfo.RecordCount = 0 And IsNothing(_DataView_Called) Then
            _loaddata()
        ElseIf Not IsNothing(_DataView_Called) Then
            _initializ()
            GrdInfo.DataSource = _DataView_Called
        End If
        If _ShowCheck Then
            GrdInfo.RootTable.Columns("ColSelect").Visible = True
        Else
            GrdInfo.RootTable.Columns("ColSelect").Visible = False
        End If
        GrdInfo.RootTable.Columns("NFather").Visible = False
        GrdInfo.RootTable.Columns("ShSh").Visible = False
        GrdInfo.RootTable.Columns("CMeli").Visible = False

        ' The flag is set only after binding and column setup have finished.
        _Form_load = True
    End Sub


End Class
