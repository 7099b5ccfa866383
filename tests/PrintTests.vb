Imports System.Windows.Forms
Imports misarel.ClsGlobal

Public Class PrintTests

    ' BtnPrintOKHokm's print (FrmSelectPrsJanus opens FrmPrintHokm for one person's approved
    ' decrees): the A5 decree gets three copies of the decree's row, its pay items in their slots,
    ' the signatory and the total in words.
    <Fact>
    Public Sub ApprovedDecreePrintsWithItsItemsAndSignatory()
        TestEnv.Fresh()
        Dim region = CLng(_CurrentMantaghe)
        Dim setting = Sub(k As Parameter, v As String) Call New ClsParameterAccess()._Insert(New ClsParameter.InfoTable With {._Type_TbPara = k, ._Id_TbMantaghe = region, ._Value_TbPara = v})
        setting(Parameter._NameRiasat, "Hasan")
        setting(Parameter._FamilyRiasat, "Karimi")
        setting(Parameter._PostRiasat, "Director")
        setting(Parameter._Mantaghe, "Region Six")
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Name = "علی", ._Family = "Ahmadi", ._NFather = "Reza", ._Code = "1234"})
        Dim hokm = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1402/01/01", ._DtSodor = "1402/01/05",
                                                   ._State = _StateHokm._New, ._TypeHokm = _TypeHokm.SabtAvalieh, ._Goroh = 5, ._SnHokm = "77"})
        Dim item = Sub(c As CodePardakht, fi As Long) Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = c, ._FiNew = fi})
        item(CodePardakht.HoghoghMabna, 50000000)
        item(CodePardakht.AfzayeshSanavati, 2000000)
        item(CodePardakht.olad, 1000000)
        ' A decree of the same person that is not approved stays out of the list.
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1402/06/01", ._State = _StateHokm._Pish})

        Dim f As New FrmPrintHokm With {._TypePrint = FrmPrintHokm._State.PrintHokmValid, ._Nserial = prs}
        f.Show()
        Application.DoEvents()
        Assert.Equal(1, f.GrdInfo.RowCount)
        Dim shown As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim p = Application.OpenForms.OfType(Of FrmPrint).FirstOrDefault()
                               If p Is Nothing Then Return
                               shown = p.CrsViw.Controls.OfType(Of TextBox).First().Text
                               p.Close()
                           End Sub
        t.Start()
        f.BtnOk.PerformClick()
        t.Stop()
        f.Close()
        Assert.True(shown IsNot Nothing, String.Join(" | ", TestEnv.Messages))
        Dim lines = shown.Split({vbCrLf}, StringSplitOptions.None).Select(Function(l) l.Trim()).ToList()
        Assert.Equal("===== RptHokmAFive.rpt =====", lines(0))
        Assert.Contains("PostModir = Director", lines)
        Assert.Contains("Modir = Hasan Karimi", lines)
        Assert.Contains("Horof = پنجاه و سه ميليون", lines)
        Assert.Equal({"Noskheh = بايگاني", "Noskheh = مستخدم", "Noskheh = امور مالي"}, lines.Where(Function(l) l.StartsWith("Noskheh")))
        For Each v In {"Name = علي", "Family = Ahmadi", "Mantagheh = Region Six", "SnHokm = 77", "BandA = 50000000", "Bandb = 2000000", "Bandc = 1000000",
                       "Bandcs = کمک هزينه اولاد"}
            Assert.Equal(3, lines.Where(Function(l) l = v).Count())
        Next
    End Sub

    ' BtnPrintHesabdari's history print (FrmPrintHokm, PrintHokmVaghfe): the service-jobs
    ' allowance prints in its own row and leaves the specialist allowance's row as it is.
    <Fact>
    Public Sub HistoryPrintPutsTheServiceJobsAllowanceInItsRow()
        TestEnv.Fresh()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Name = "Ali", ._Family = "Ahmadi", ._NFather = "Reza", ._Code = "1234"})
        Dim hokm = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1402/01/01", ._DtSodor = "1402/01/05",
                                                   ._State = _StateHokm._New, ._TypeHokm = _TypeHokm.SabtAvalieh, ._Goroh = 5})
        For Each it In {({CodePardakht.FogholadeTakhassosi, 3000000}), ({CodePardakht.FogholadeMashaghelKhadamati, 4000000})}
            Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = it(0), ._FiNew = it(1)})
        Next
        Dim f As New FrmPrintHokm With {._TypePrint = FrmPrintHokm._State.PrintHokmVaghfe, ._Nserial = prs}
        f.Show()
        Application.DoEvents()
        f.GrdInfo.GetRow(0).IsChecked = True
        Dim shown As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim p = Application.OpenForms.OfType(Of FrmPrint).FirstOrDefault()
                               If p Is Nothing Then Return
                               shown = p.CrsViw.Controls.OfType(Of TextBox).First().Text
                               p.Close()
                           End Sub
        t.Start()
        f.BtnOk.PerformClick()
        t.Stop()
        f.Close()
        Assert.True(shown IsNot Nothing, String.Join(" | ", TestEnv.Messages))
        ' Each row of the detail table, as "Sharh: FiNew_1".
        Dim rows = shown.Split({vbCrLf & "["}, StringSplitOptions.None).Select(Function(r) r.Split({vbCrLf}, StringSplitOptions.None).Select(Function(l) l.Trim())).
            Select(Function(r) r.FirstOrDefault(Function(l) l.StartsWith("Sharh = ")) & ": " & r.FirstOrDefault(Function(l) l.StartsWith("FiNew_1 = "))).ToList()
        Assert.Contains("Sharh = " & GetString_CodePardakht(CodePardakht.FogholadeTakhassosi) & ": FiNew_1 = 3000000", rows)
        Assert.Contains("Sharh = " & GetString_CodePardakht(CodePardakht.FogholadeMashaghelKhadamati) & ": FiNew_1 = 4000000", rows)
    End Sub
End Class
