''' <summary>
''' Shows the records tied to one value of nserial, and fills the detail controls from the last of
''' those records. When the form loads, _Initalize runs a search filtered by nserial and binds the
''' results to GrdHamahang. It then turns coded cells into display text and copies the last row's
''' fields into the text boxes, numeric boxes and combo boxes. It also loads that row's items into
''' GrdInfoLast. The caller must set nserial before the form loads, because the search reads it only
''' once.
''' </summary>
Public Class FrmPrs
    ''' <summary>
    ''' Key used as the search filter; it stays 0 unless the caller assigns it before Load.
    ''' </summary>
    Public nserial As Int64 = 0

    Public Sub _Initalize()
        Dim Dic As New ClsTbHokms.InfoTable
        Dic._Id_TbPrs = nserial
        ' Only _Id_TbPrs is set on the filter object, so the search matches on that key alone.
        GrdHamahang.DataSource = New ClsTbHokmsAccess()._Search(Dic, ClsGlobal._TypeDataBase.None, "", Nothing)
        GrdHamahang.RootTable.Columns("DtEjra").Caption = "تاریخ اجرا"
        GrdHamahang.RootTable.Columns("DtSodor").Caption = "تاریخ صدور"
        GrdHamahang.RootTable.Columns("RaDIF").Caption = "ردیف"
        GrdHamahang.RootTable.Columns("Serial").Caption = "ترتیب"
        GrdHamahang.RootTable.Columns("SnHokm").Caption = "شماره حكم"
        GrdHamahang.RootTable.Columns("State").Caption = "وضعیت"
        GrdHamahang.RootTable.Columns("TypeHokm").Caption = "نوع حكم"


        ' Display-only pass: RaDIF gets the 1-based row position, and code columns get their
        ' lookup text while their underlying Value is kept. A DBNull code is looked up as 0.
        For i As Integer = 0 To GrdHamahang.RecordCount - 1
            GrdHamahang.GetRow(i).Cells("RaDIF").Text = i + 1
            GrdHamahang.GetRow(i).Cells("TypeHokm").Text = ClsGlobal.GetString_TypeHokm(IIf(IsDBNull(GrdHamahang.GetRow(i).Cells("TypeHokm").Value), 0, GrdHamahang.GetRow(i).Cells("TypeHokm").Value))
            GrdHamahang.GetRow(i).Cells("State").Text = ClsGlobal.GetString_StateHokm(IIf(IsDBNull(GrdHamahang.GetRow(i).Cells("State").Value), 0, GrdHamahang.GetRow(i).Cells("State").Value))
            GrdHamahang.GetRow(i).Cells("RotbeShoghli").Text = ClsGlobal.GetString_Rotbe(IIf(IsDBNull(GrdHamahang.GetRow(i).Cells("RotbeShoghli").Value), 0, GrdHamahang.GetRow(i).Cells("RotbeShoghli").Value))
        Next

        ' The last grid row, at index RecordCount - 1, supplies every detail field. Which record
        ' that is depends on the order the search returns.
        If GrdHamahang.RecordCount <> 0 Then
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Post").Value) Then
                ' A numeric Post goes through the lookup, while any other value is shown as it is
                ' stored.
                If IsNumeric(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Post").Value) Then
                    TxtPost.Text = ClsGlobal.GetString_Post(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Post").Value)
                Else
                    TxtPost.Text = GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Post").Value
                End If
            End If
            ' Sal, Roz and Mah fall back to 0 on DBNull. The combo boxes and text boxes below are
            ' left unchanged instead.
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Sal").Value) Then
                NumSanavat.Value = GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Sal").Value
            Else
                NumSanavat.Value = 0
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Roz").Value) Then
                NumRoz.Value = GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Roz").Value
            Else
                NumRoz.Value = 0
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Mah").Value) Then
                NumMah.Value = GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Mah").Value
            Else
                NumMah.Value = 0
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Madrak").Value) Then
                CmbMadrak.Text = ClsGlobal.GetString_Madrak_View(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Madrak").Value)
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Reshte_Madrak").Value) Then
                TxtReshteMadrak.Text = GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Reshte_Madrak").Value
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("RASTEH").Value) Then
                CmbRaste.Text = ClsGlobal.GetString_Rasteh(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("RASTEH").Value)
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("RotbeShoghli").Value) Then
                ' Value is read here rather than the cell Text set in the loop, so the raw stored
                ' value goes into CmbRotbe.
                CmbRotbe.Text = GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("RotbeShoghli").Value
            End If
            If Not IsDBNull(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("TypeIsar").Value) Then
                CmbIsar.Text = ClsGlobal.GetString_Isargari(GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("TypeIsar").Value)
            End If

            Dim dic1 As New ClsTbItemHokm.InfoTable
            ' Inside this block RecordCount is never 0, so the last row's Id_TbHokms is what picks
            ' the items to load.
            dic1._ID_TbHokm = IIf(GrdHamahang.RecordCount = 0, 0, GrdHamahang.GetRow(GrdHamahang.RecordCount - 1).Cells("Id_TbHokms").Value)
            GrdInfoLast.DataSource = New ClsTbItemHokmAccess()._Search(dic1, ClsGlobal._TypeDataBase.None, "", Nothing)


            For i2 As Integer = 0 To GrdInfoLast.RecordCount - 1
                ' The description column is derived from CodePardakht, again treating DBNull as 0.
                GrdInfoLast.GetRow(i2).Cells("SharhePardakht").Text = ClsGlobal.GetString_CodePardakht(IIf(IsDBNull(GrdInfoLast.GetRow(i2).Cells("CodePardakht").Value), 0, GrdInfoLast.GetRow(i2).Cells("CodePardakht").Value))
                GrdInfoLast.GetRow(i2).Cells("RaDIF").Text = i2 + 1
            Next
        End If


        ' This sits outside the block above. If GrdHamahang had no rows, GrdInfoLast was not
        ' rebound, and this test looks at whatever it already held.
        If GrdInfoLast.RecordCount <> 0 Then
            GrdInfoLast.RootTable.Columns("Id_TbHokm").Visible = False
            GrdInfoLast.RootTable.Columns("ID_TbItemHokm").Visible = False
            GrdInfoLast.RootTable.Columns("RaDIF").Caption = "ردیف"
            GrdInfoLast.RootTable.Columns("CodePardakht").Caption = "كد"
            GrdInfoLast.RootTable.Columns("FiNew").Caption = "مبلغ حكم جدید"
            GrdInfoLast.RootTable.Columns("FiOld").Caption = "مبلغ حكم قدیم"
            GrdInfoLast.RootTable.Columns("SharhePardakht").Caption = "شرح"
        End If
    End Sub

    Private Sub FrmPrs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick

    End Sub

    ''' <summary>
    ''' _Initalize runs only here, so changing nserial after the form has loaded does not refresh
    ''' either grid.
    ''' </summary>
    Private Sub FrmPrs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Initalize()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
