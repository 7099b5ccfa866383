''' <summary>
''' Lists the current region's parameter values of the kind held in _Select and closes with OK only
''' when at least one row is checked. The Load handler runs _LoadData, so _Select must be set before
''' the form is shown. If the search finds nothing, one default row with Id -1 is added. Its text
''' depends on whether _Select is _PadashPaianKhedmatVaZakhireMorkhasi_Noskhe.
''' </summary>
Public Class FrmSelectNoskhe
    Public _Select As ClsGlobal.Parameter = ClsGlobal.Parameter._BedehiOKosor_Noskhe
    Public Sub _LoadData()
        Dim Info As New ClsParameter.InfoTable

        Info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
        Info._Type_TbPara = _Select

        Dim BsnsParameters As New ClsParameterAccess
        Dim DtTbl As ClsParameter = BsnsParameters._Search(Info, ClsGlobal._TypeDataBase.None, "")

        ' The added row is never saved and only gives the user something to pick.
        If DtTbl.Rows.Count = 0 Then
            Dim Rw As DataRow = DtTbl.NewRow
            If _Select = ClsGlobal.Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe Then
                Rw("Value_TbPara") = "بایگانی"
            Else
                Rw("Value_TbPara") = "صندوق بازنشستگی کشوری"
            End If

            Rw("Id_TbPara") = -1
            DtTbl.Rows.Add(Rw)
        End If

        Dim DtVw As New DataView
        DtVw.Table = DtTbl
        ' Sorting by ascending Id puts the -1 default row first.
        DtVw.Sort = "Id_TbPara asc "
        GrdInfo.DataSource = DtVw
    End Sub

    Private Sub FrmSelectNoskhe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _LoadData()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' A current row that is not checked is not enough to close the dialog.
        If GrdInfo.GetCheckedRows.Length <> 0 Then

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("حداقل يك رديف از جدول را انتخاب نماييد", MsgBoxStyle.Critical, "هشدار")
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
