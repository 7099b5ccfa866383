Imports System.IO
Imports System.Windows.Forms

' The events of FrmAllOption, FrmBedhiOKosorAll, FrmBedhiOKosorStage, FrmHokm,
' FrmInsertDataExcel and FrmStage580 run their code when the user acts, behind the licence check,
' on a Local database holding one person. Each form is opened as its caller opens it.
Public Class EventsTests

    Private ReadOnly _Prs As Long

    Public Sub New()
        TestEnv.Fresh()
        ClsGlobal._End_Date_License = 14041229
        ClsGlobal._Date_Max = 14041229
        _Prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
    End Sub

    ' Opens a grid's context menu (its Popup) and clicks one of its commands, as the user does.
    Friend Shared Sub Menu(c As Control, item As String)
        c.ContextMenuStrip.Show(c, New Drawing.Point(1, 1))
        Application.DoEvents()
        Dim it = c.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = item)
        c.ContextMenuStrip.Close()
        it.PerformClick()
        Application.DoEvents()
    End Sub

    ' A draft retirement debt of the person with one period; its id is returned.
    Private Function Draft() As Long
        Dim h = New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = _Prs, ._Dt_HBedehiKosor = "1395/01/01", ._DtEjra_TbHBedehiKosor = "1395/01/01", ._Status = ClsGlobal._StateHokm._Pish}, ClsGlobal._TypeDataBase.None, "")
        Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h, ._DtStart = "1390/01/01", ._DtEnd = "1391/01/01", ._sal_TbDBedehiKosor = 1, ._Type = 1}, ClsGlobal._TypeDataBase.None, "")
        Return h
    End Function

    Private Shared Function Periods(h As Long) As Integer
        Return New ClsTbDBedehiKosorAccess()._Search(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h}, Nothing, ClsGlobal._TypeDataBase.None, "").Rows.Count
    End Function

    ' Settings: Load shows the stored settings, OK stores the changed one.
    <Fact>
    Public Sub FrmAllOption_LoadsAndStoresSettings()
        Dim f As New FrmAllOption
        f.Show()
        Application.DoEvents()
        Assert.False(f.Ckb_View_History.Checked)
        f.Ckb_View_History.Checked = True
        f.BtnOk.PerformClick()
        Assert.False(f.Visible, String.Join(" | ", TestEnv.Messages))
        Assert.Equal("True", ClsGlobal._Set_Parameter(ClsGlobal.Parameter._View_History, ClsGlobal._CurrentMantaghe))
        Dim g As New FrmAllOption
        g.Show()
        Application.DoEvents()
        Assert.True(g.Ckb_View_History.Checked)
        g.Close()
    End Sub

    ' The debt wizard: a history record deleted in the grid leaves the database; the menu offers
    ' Edit only while the open tab's grid has a record.
    <Fact>
    Public Sub FrmBedhiOKosorAll_DeletesHistoryAndFollowsItInTheMenu()
        Dim f As New FrmBedhiOKosorAll With {._Nserial_Prs = _Prs, ._DtEjra = "1395/01/01", ._DtStart = "1390/01/01", ._Form_State = ClsGlobal._state._Edit}
        f._Nserial_HBedehiKosor = Draft()
        f._intialize()
        f.Show()
        Application.DoEvents()
        Assert.Equal(1, f.GrdInfo_History.RecordCount)
        f.GrdInfo_History.Row = 0
        f.GrdInfo_History.CurrentRow.Delete()
        Application.DoEvents()
        Assert.Equal(0, Periods(f._Nserial_HBedehiKosor))
        Assert.Equal(0, f.GrdInfo_History.RecordCount)
        f.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
        f.GrdInfo_History.ContextMenuStrip.Show(f.GrdInfo_History, New Drawing.Point(1, 1))
        f.GrdInfo_History.ContextMenuStrip.Close()
        Assert.Equal(Janus.Windows.UI.InheritableBoolean.False, f.BtnEdit.Enabled)
        f.Close()
    End Sub

    ' The debt form: Delete removes the selected period; a changed group recomputes the decree
    ' and the debt base on the decree page.
    <Fact>
    Public Sub FrmBedhiOKosorStage_DeletesPeriodAndRecomputesDecree()
        Dim f As New FrmBedhiOKosorStage With {._DtEjra = "1365/01/01", ._Var_TypeGhanon = ClsGlobal._TypeGhanon.Before70, ._Id_Prs = _Prs, ._Show_FormInsert = True}
        f._Nserial = Draft()
        f.TxtEjraHokm.Text = "1365/01/01"
        f._intialize()
        f.Show()
        Application.DoEvents()
        Assert.Equal(1, f.GrdInfo.RecordCount)
        f.BtnStage.PerformClick()
        f.numPaye.Value = 1
        f.NumGoroh.Value = 2
        Dim items As DataTable = f.GrdinfoHokm.DataSource
        Assert.Equal(12000L, CLng(items.Select("CodePardakht=1")(0)("FiNew")))
        f.BtnStage.PerformClick()
        f.GrdInfo.Row = 0
        Menu(f.GrdInfo, "BtnDelete1")
        Assert.Equal(0, Periods(f._Nserial))
        Assert.Equal(0, f.GrdInfo.RecordCount)
        f.Close()
    End Sub

    ' Two Nezam periods (half a year each) of a debt executed from 1403/05 on: the employer's share
    ' on the year's minimum pay (13.5%) of each period is added up, not only the last one's kept.
    <Fact>
    Public Sub FrmBedhiOKosorStage_AddsTheEmployerShareOfEachNezamPeriod()
        Dim h = New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = _Prs, ._Dt_HBedehiKosor = "1403/06/01", ._DtEjra_TbHBedehiKosor = "1403/06/01", ._Status = ClsGlobal._StateHokm._Pish}, ClsGlobal._TypeDataBase.None, "")
        For Each y In {"1401", "1402"}
            Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h, ._DtStart = y & "/01/01", ._DtEnd = y & "/07/01", ._mah_TbDBedehiKosor = 6, ._Type = ClsGlobal._TypeGovahiBedehiKosor._Nezam}, ClsGlobal._TypeDataBase.None, "")
        Next
        Dim f As New FrmBedhiOKosorStage With {._DtEjra = "1403/06/01", ._Var_TypeGhanon = ClsGlobal._TypeGhanon.Khadamat, ._Id_Prs = _Prs, ._Show_FormInsert = True, ._Nserial = h}
        f.TxtEjraHokm.Text = "1403/06/01"
        f._intialize()
        f.Show()
        Application.DoEvents()
        Dim m = ClsGlobal._Calc_Hadeaghal_Daryafti_Base("1403", 0, ClsGlobal._Jensiat.Mard, ClsGlobal._Taahol.Moteaahel, "", True)
        Assert.Equal(2, f.GrdInfo.RecordCount)
        Assert.Equal(2 * CLng(m / 30 * 180 * (13.5 / 100)), CLng(f.NumBedhiDol.Text))
        f.Close()
    End Sub

    ' The salary decree: Load starts the wizard, OK moves to the score page, and a changed score
    ' recomputes the amounts and the decree's total.
    <Fact>
    Public Sub FrmHokm_LoadsStepsAndRecomputesOnScore()
        Dim f As New FrmHokm With {._Nserial_Prs = _Prs, .objClsTbHokms = New ClsTbHokms}
        f.TxtDtNew.Text = "1395/01/01"
        f._initialize()
        f.Show()
        Application.DoEvents()
        For Each c In {f.CmbMadrakKh, f.CmbMaghtaKh, f.CmbRastehKh, f.CmbTaaholKh}
            c.SelectedIndex = 0
        Next
        f.CmbPostKh.Text = "x"
        f.NumTabagheNew.Value = 5
        f.BtnOk.PerformClick()
        Assert.True(f.TbpScoreKhadamat.TabVisible, String.Join(" | ", TestEnv.Messages))
        Dim total = f.TxtNew.Text
        f.NumEmtiazHaghShoghlNew.Value = 3000
        Assert.Equal(3000 * ClsGlobal.Calc_Zarib("1395/01/01", 0), CLng(f.NumHaghShoghlNew.Value))
        Assert.NotEqual(total, f.TxtNew.Text)
        f.Close()
    End Sub

    ' The import worker stores a received decree file (text; the Excel provider is missing here)
    ' for the person named in it.
    <Fact>
    Public Sub FrmInsertDataExcel_WorkerImportsDecreeFile()
        Dim given As New Dictionary(Of String, String) From {{"Code", "1001"}, {"Serial", "7"}, {"DtEjra", "13950101"}, {"CodePardakht", "1"}, {"Fi", "5000"}}
        Dim cols = New ClsTbInputFiHokmBazneshastegiView().Columns.Cast(Of DataColumn).Where(Function(c) ClsTbInputFiHokmBazneshastegiView._GetStringName(c.ColumnName) IsNot Nothing)
        Dim values = cols.Select(Function(c) If(given.ContainsKey(c.ColumnName), given(c.ColumnName), "0"))
        Dim file = Path.Combine(TestEnv.ProgramDir, "hokm.txt")
        System.IO.File.WriteAllLines(file, {String.Join(vbTab, cols.Select(Function(c) ClsTbInputFiHokmBazneshastegiView._GetStringName(c.ColumnName))), String.Join(vbTab, values)})
        Dim f As New FrmInsertDataExcel With {._Code_For_Validation = "1001", ._Type_Recall = FrmInsertDataExcel.Recall.Recalled, ._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll}
        f.Show()
        Application.DoEvents()
        f.TxtFile.Text = file
        f._Type = FrmInsertDataExcel.TypeData.Text
        GetType(FrmInsertDataExcel).GetField("_FileNames", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, file)
        f.BtnOk.PerformClick()
        Dim t = Now
        While f.Visible AndAlso (Now - t).TotalSeconds < 30
            Application.DoEvents()
        End While
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Dim items = TestEnv.Rows("Select Col1059 As ID_TbPrs, Col379 As Fi From Tb77", ClsGlobal._TypeDataBase.FromTemp)
        Assert.Equal(1, items.Rows.Count)
        Assert.Equal(_Prs, CLng(items.Rows(0)("ID_TbPrs")))
        Assert.Equal(5000L, CLng(items.Rows(0)("Fi")))
    End Sub

    ' The retirement form: the place of issue and the field of study are cleaned as typed; New
    ' opens the dialog of the open page (heirs, service table one).
    <Fact>
    Public Sub FrmStage580_CleansTextsAndAddsOnTheOpenPage()
        Dim shown As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.GetType().Name <> "MessageBoxForm").ToList()
                                     shown.Add(d.GetType().Name)
                                     d.DialogResult = DialogResult.Cancel
                                 Next
                             End Sub
        Dim f As New FrmStage580 With {._Form_State = ClsGlobal._state._insert, ._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580}
        Try
            f._intialize()
            f._DtEjra_Global = "1399/01/01"
            f.TxtCode.Text = "1001"
            f.Show()
            Application.DoEvents()
            f.TxtMsodor.Text = "Tehran    Shomal"
            f.TxtReshteMadrak.Text = "Riazi  Karbordi"
            Assert.Equal("Tehran Shomal", f.TxtMsodor.Text)
            Assert.Equal("Riazi Karbordi", f.TxtReshteMadrak.Text)
            tmr.Start()
            f.TbpThree.TabVisible = True
            f.TbMain.SelectedTab = f.TbpThree
            Menu(f.GrdVares, "BtnNew1")
            f.TbpTwo.TabVisible = True
            f.TbMain.SelectedTab = f.TbpTwo
            f.grdInfoOne.Focus()
            Application.DoEvents()
            Menu(f.grdInfoOne, "BtnNew1")
            Assert.Equal({"FrmInsertVares", "FrmInsert580One"}, shown.ToArray())
        Finally
            tmr.Stop()
            f.Dispose() ' closing would ask to save the unfilled record
        End Try
    End Sub

    ' The retirement form's year decree buttons open their decree dialog for a new decree: with an
    ' execution year before 1388 (the dialog's year is this year's, above the execution year) and
    ' with no personnel code.
    <Theory>
    <InlineData("BtnFirstYear1398", "1385/01/01", "1001")>
    <InlineData("BtnFirstYear1397", "1385/01/01", "1001")>
    <InlineData("BtnLastYear1397", "1385/01/01", "1001")>
    <InlineData("BtnFirstYear1397", "1403/01/01", "")>
    <InlineData("BtnFirstYear1398", "1403/01/01", "")>
    Public Sub FrmStage580_YearDecreeButtonOpensItsDialog(button As String, dtEjra As String, code As String)
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        Dim years As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each d In Application.OpenForms.OfType(Of FrmInsertHokm580).Where(Function(x) x.Visible).ToList()
                                     years.Add(CStr(d.NumSal.Value))
                                     d.DialogResult = DialogResult.Cancel
                                 Next
                             End Sub
        Dim f As New FrmStage580 With {._Nserial = _Prs, ._Form_State = ClsGlobal._state._insert, ._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580}
        Try
            f._intialize()
            f._DtEjra_Global = dtEjra
            f.TxtCode.Text = code
            f.Show()
            Application.DoEvents()
            tmr.Start()
            Dim c = If(button = "BtnFirstYear1397", f.BtnFirstYear1397, If(button = "BtnFirstYear1398", f.BtnFirstYear1398, f.BtnLastYear1397))
            c.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, Nothing)
            Assert.Equal({If(dtEjra < "1388", ClsGlobal._CurrentDate, dtEjra).Substring(0, 4)}, years.ToArray())
        Finally
            tmr.Stop()
            f.Dispose() ' closing would ask to save the unfilled record
        End Try
    End Sub

    ' The retirement form's Retry on the details reads the person's record again: a birth date
    ' stored as a number of seven digits is left as shown, and the rest is read.
    <Fact>
    Public Sub FrmStage580_RetryInfoReadsRecordWithShortNumericBirthDate()
        Dim p = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1002", ._Name = "Reza", ._Family = "Karimi", ._NFather = "Ali", ._Jensiat = "1", ._DtBorn = "1365312"})
        Dim f As New FrmStage580 With {._Nserial = p, ._Form_State = ClsGlobal._state._insert, ._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580}
        Try
            f._intialize()
            f._DtEjra_Global = "1403/01/01"
            f.TxtCode.Text = "1002"
            f.Show()
            Application.DoEvents()
            f.TxtNFather.Text = ""
            f.txtDtBorn.Text = "1365/03/12"
            f.BtnRetryInfo.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.BtnRetryInfo, Nothing)
            Assert.Equal("Ali 1365/03/12", f.TxtNFather.Text & " " & f.txtDtBorn.Text)
        Finally
            f.Dispose() ' closing would ask to save the unfilled record
        End Try
    End Sub

    ' The retirement form's Add debts: a debt for unofficial service, issued (an issue date) and
    ' with no end date, becomes one row of table four.
    <Fact>
    Public Sub FrmStage580_AddsDebtWithIssueDateAndNoEndDate()
        Dim h = New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = _Prs, ._Dt_HBedehiKosor = "1395/01/01", ._DtEjra_TbHBedehiKosor = "1395/01/01", ._DtSodor_HBedehiKosor = "1395/02/01", ._Status = 1, ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght}, ClsGlobal._TypeDataBase.None, "")
        Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h, ._DtStart = "1390/01/01", ._sal_TbDBedehiKosor = 1, ._Type = 1}, ClsGlobal._TypeDataBase.None, "")
        Dim f As New FrmStage580 With {._Nserial = _Prs, ._Form_State = ClsGlobal._state._insert, ._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580}
        Try
            f._intialize()
            f._DtEjra_Global = "1403/01/01"
            f.TxtCode.Text = "1001"
            f.Show()
            Application.DoEvents()
            f.BtnAddBedehi.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.BtnAddBedehi, Nothing)
            Assert.Equal(1, f.GrdinfoFour.RecordCount)
        Finally
            f.Dispose() ' closing would ask to save the unfilled record
        End Try
    End Sub

    ' The debt wizard's approval: a register prefix and suffix typed as letters in the register
    ' settings frame the number the approval offers ("A/1/B"); comparing them with 0 threw.
    <Fact>
    Public Sub FrmBedhiOKosorAll_ApprovalNumberTakesLetterPrefixAndSuffix()
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        Dim o As New FrmOptionsDabirkhane
        o.Show()
        o.TxtPishvand.Text = "A"
        o.TxtPasvand.Text = "B"
        o.BtnOk.PerformClick()
        Dim f As New FrmBedhiOKosorAll With {._Nserial_Prs = _Prs, ._DtEjra = "1395/01/01", ._DtStart = "1390/01/01", ._Form_State = ClsGlobal._state._OK}
        f._Nserial_HBedehiKosor = Draft()
        f._intialize()
        Assert.Matches("^A/[0-9]+/B$", f.TxtSn.Text)
        f.Dispose()
    End Sub

    ' The debt wizard: a period entered again with the dates of a stored one overlaps it and is
    ' refused (only a period strictly inside another was); a period that starts where it ends is not.
    <Fact>
    Public Sub FrmBedhiOKosorAll_RefusesTheSamePeriodTwice()
        Dim f As New FrmBedhiOKosorAll With {._Nserial_Prs = _Prs, ._DtEjra = "1395/01/01", ._DtStart = "1390/01/01", ._Form_State = ClsGlobal._state._Edit}
        f._Nserial_HBedehiKosor = Draft()
        Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = f._Nserial_HBedehiKosor, ._DtStart = "1392/01/01", ._DtEnd = "1393/02/02", ._sal_TbDBedehiKosor = 1, ._mah_TbDBedehiKosor = 1, ._roz_TbDBedehiKosor = 1, ._Type = 1}, ClsGlobal._TypeDataBase.None, "")
        f._intialize()
        f.Show()
        Application.DoEvents()
        Assert.False(f.Validation_Date("1392/01/01", "1393/02/02"))
        Assert.True(f.Validation_Date("1393/02/02", "1394/01/01"))
        f.Close()
    End Sub

    ' Settings: the bonus form's serial-and-date option shows as stored; turning software
    ' calculation of Vige off clears the KhGang option it disables.
    <Fact>
    Public Sub FrmAllOption_ShowsBonusSerialOptionAndClearsVigeOptions()
        Dim f As New FrmAllOption
        f.Show()
        Application.DoEvents()
        f.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Checked = True
        f.Ckb_Form580_Vige_Calc_By_Software.Checked = True
        f.Ckb_Form580_Vige_By_KhGang.Checked = True
        f.Ckb_Form580_Vige_Calc_By_Software.Checked = False
        Assert.False(f.Ckb_Form580_Vige_By_KhGang.Checked)
        f.BtnOk.PerformClick()
        Dim g As New FrmAllOption
        g.Show()
        Application.DoEvents()
        Assert.True(g.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Checked)
        g.Close()
    End Sub

    ' The decree form's settings page ticks a J_1_B_Alef_T_12 option the decree was calculated with.
    <Fact>
    Public Sub FrmInsertHokm580_ShowsCalculatedTatbighOption()
        Dim f As New FrmAllOption
        f.Show()
        Application.DoEvents()
        f.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Checked = True
        f.BtnOk.PerformClick()
        Dim h As New FrmInsertHokm580
        f._Fill_Control(h.TbForm580_Calculated, ClsParameter._Selection._Form580_Options_Calculator, FrmInsertHokm580._Read_Parameter_Calculate(FrmMain._Write_Parameter_Calculate()))
        Assert.True(h.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Checked)
        h.Dispose()
        ClsGlobal._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = False ' OK loaded it for the session; later tests start without it
    End Sub

    ' The debt form's decree button (not in simple mode), with no decree attached yet and one
    ' retirement-debt decree stored for the person: each law's decree dialog is given that decree's
    ' id, so its OK updates it rather than storing a second one.
    <Theory>
    <InlineData(ClsGlobal._TypeGhanon.Hamahang)>
    <InlineData(ClsGlobal._TypeGhanon.Before70)>
    <InlineData(ClsGlobal._TypeGhanon.Khadamat)>
    Public Sub FrmBedhiOKosorStage_DecreeDialogTakesThePersonsStoredDecree(law As ClsGlobal._TypeGhanon)
        Dim id = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = _Prs, ._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi, ._SnHokm = "7", ._Goroh = 5, ._DtEjra = "1369/06/01", ._DtSodor = "1369/06/01"})
        Dim f As New FrmBedhiOKosorStage With {._DtEjra = "1369/06/01", ._Var_TypeGhanon = law, ._Id_Prs = _Prs, ._Show_FormInsert = True}
        f.TxtEjraHokm.Text = "1369/06/01"
        f._intialize()
        f.Show()
        Application.DoEvents()
        Dim given As Object = Nothing
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim d = TestEnv.TopModal()
                                If d Is Nothing OrElse d Is f OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                                tm.Stop()
                                given = d.GetType().GetField("_Nserial").GetValue(d)
                                CObj(d.Controls.Find("BtnOk", True).First()).PerformClick()
                                If d.Visible Then d.Close()
                            End Sub
        ClsGlobal._BedehiKosor_Simple = False
        Try
            tm.Start()
            f.BtnHesab.PerformClick()
        Finally
            tm.Stop()
            ClsGlobal._BedehiKosor_Simple = True
            f.Close()
        End Try
        Assert.Equal({id & " 7"}, New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable With {._Id_TbPrs = _Prs, ._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi}).Rows.Cast(Of DataRow).Select(Function(r) r("Id_TbHokms") & " " & r("SnHokm")))
        Assert.Equal(id, CLng(given))
    End Sub

End Class
