''' <summary>
''' Shows two item grids for a current and a past record, GrdInfoNew and GrdinfoOld, and totals
''' their FiNew and FiOld amounts. On load, _Initialize gives the old grid an empty ClsTbItemHokm
''' source if it has none and hides the key columns of the new grid. It then takes the year from
''' each date box and may drop the score columns from that grid's column sets. Next it fills the
''' SharhePardakht lookup from ClsDomain. Last, it sums each grid into four text boxes and resizes
''' the columns.
''' </summary>
Public Class FrmViewHokm

    Public _SelectHokm As ClsGlobal._SelectHokm = ClsGlobal._SelectHokm._None
    Public Sub _Initialize()
        '----- CheckDataSource OldHokm Misarel
        If (IsNothing(GrdinfoOld.DataSource)) Then _
            GrdinfoOld.DataSource = New ClsTbItemHokm
        '----- Calculate Sum Fi Total -----
        Dim Total_FiNew As Long = 0, Total_FiNewPast As Long = 0, Total_FiOld As Long = 0, Total_FiOldPast As Long = 0
        GrdInfoNew.RootTable.Columns("Id_TbHokm").Visible = False
        GrdInfoNew.RootTable.Columns("ID_TbItemHokm").Visible = False

        GrdInfoNew.RootTable.Columns("ID_TbItemHokm_Transfer").Visible = False

        GrdInfoNew.RootTable.Columns("CodePardakht").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdInfoNew.RootTable.Columns("FiNew").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdInfoNew.RootTable.Columns("FiOld").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdInfoNew.RootTable.Columns("SharhePardakht").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdinfoOld.RootTable.Columns("CodePardakht").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdinfoOld.RootTable.Columns("FiNew").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdinfoOld.RootTable.Columns("FiOld").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        GrdinfoOld.RootTable.Columns("SharhePardakht").AutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
NewHokmInfo:
        ' Reads the first four characters of TxtDtNew as a number, so the box must start with at
        ' least four digits. Below 1370 and at 1388 or above the layout stays as is; for example,
        ' 1375 falls in the middle band and the score columns are removed.
        If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then
            '------- Nothing
        ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then '--------- Remove Score For Misarel
            ' After the first pass GlsOld holds one column, so this check stops a second call of
            ' _Initialize from removing the columns again.
            If GrdInfoNew.RootTable.ColumnSets("GlsOld").ColumnCount = 2 And GrdInfoNew.RootTable.ColumnSets("GlsOld").Visible = True Then
                GrdInfoNew.RootTable.ColumnSets("Glsold").Remove(GrdInfoNew.RootTable.Columns("ScoreOld"))
                ' With the score column gone, the amount column is moved to slot 0 and the set is
                ' cut to one column, so no empty slot is left.
                GrdInfoNew.RootTable.Columns("FiOld").ColumnSetColumn = 0
                GrdInfoNew.RootTable.ColumnSets("Glsold").ColumnCount = 1
                GrdInfoNew.RootTable.ColumnSets("Glsnew").Remove(GrdInfoNew.RootTable.Columns("ScoreNew"))
                GrdInfoNew.RootTable.Columns("FiNew").ColumnSetColumn = 0
                GrdInfoNew.RootTable.ColumnSets("Glsnew").ColumnCount = 1
            End If
        End If
OldHokmInfo:
        ' Applies the same year bands to TxtDtPast, and changes only the old grid.
        If CDbl(TxtDtPast.Text.Substring(0, 4)) < 1370 Then
            '------ Nothing
        ElseIf CDbl(TxtDtPast.Text.Substring(0, 4)) < 1388 Then '--------- Remove Score For Misarel
            If GrdinfoOld.RootTable.ColumnSets("GlsOld").ColumnCount = 2 And GrdinfoOld.RootTable.ColumnSets("GlsOld").Visible = True Then
                GrdinfoOld.RootTable.ColumnSets("GlsOld").Remove(GrdinfoOld.RootTable.Columns("ScoreOld"))
                GrdinfoOld.RootTable.Columns("FiOld").ColumnSetColumn = 0
                GrdinfoOld.RootTable.ColumnSets("GlsOld").ColumnCount = 1
                GrdinfoOld.RootTable.ColumnSets("GlsNew").Remove(GrdinfoOld.RootTable.Columns("ScoreNew"))
                GrdinfoOld.RootTable.Columns("FiNew").ColumnSetColumn = 0
                GrdinfoOld.RootTable.ColumnSets("GlsNew").ColumnCount = 1
            End If
        End If

        ''---------------------------------------- Load CodePardakt Grid New
        GrdInfoNew.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")

        GrdinfoOld.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")
        ' Adds up both amount columns of the new grid and skips cells that hold DBNull or Nothing.
        ' For example, FiNew cells of 1200, DBNull and 300 give Total_FiNew = 1500.
        For key As Int32 = 0 To GrdInfoNew.RecordCount - 1
            If Not IsDBNull(GrdInfoNew.GetRows(key).Cells("FiNew").Value) And Not IsNothing(GrdInfoNew.GetRows(key).Cells("FiNew").Value) Then
                Total_FiNew += GrdInfoNew.GetRows(key).Cells("FiNew").Value
            End If
            If Not IsDBNull(GrdInfoNew.GetRows(key).Cells("FiOld").Value) And Not IsNothing(GrdInfoNew.GetRows(key).Cells("FiOld").Value) Then
                Total_FiOld += GrdInfoNew.GetRows(key).Cells("FiOld").Value
            End If
        Next
        ' In this loop only DBNull is checked before adding to the totals.
        For key As Int32 = 0 To GrdinfoOld.RecordCount - 1
            If Not IsDBNull(GrdinfoOld.GetRows(key).Cells("FiNew").Value) Then
                Total_FiNewPast += GrdinfoOld.GetRows(key).Cells("FiNew").Value
            End If
            If Not IsDBNull(GrdinfoOld.GetRows(key).Cells("FiOld").Value) Then
                Total_FiOldPast += GrdinfoOld.GetRows(key).Cells("FiOld").Value
            End If
        Next
        ' The Long totals become text through implicit conversion.
        TxtNew.Text = Total_FiNew
        TxtNewPast.Text = Total_FiNewPast
        TxtOld.Text = Total_FiOld
        TxtOldPast.Text = Total_FiOldPast
        ' Sizing runs last, after the lookup names and the data are in place, so the widths fit
        ' what is shown.
        GrdInfoNew.AutoSizeColumns()
        GrdinfoOld.AutoSizeColumns()
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The whole grid setup and the totals run once, when the form loads.
    ''' </summary>
    Private Sub FrmViewHokm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Initialize()
    End Sub
End Class
