Imports System.Windows.Forms

' The prints and reports, clicked on FrmMain as the user does, on a Local database
' holding two persons and their forms (made through the program's Access classes). Dialogs are
' answered as in MainRetirementFormsTests: every row ticked and OK, the file named, each report kept.
Public Class PrintsTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Busy As New HashSet(Of Form)
    Private ReadOnly Reports As New Dictionary(Of String, String)
    Private ReadOnly _Prs As New List(Of Long)
    Private _SaveAs As String
    Private Const _Inner = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Public Sub New()
        TestEnv.Fresh()
        ClsGlobal._Date_Max = 14041229
        ClsGlobal._End_Date_License = 14041229
        ClsGlobal._CurrentUser = New ClsTbUserAccess()._Insert(New ClsTbUserData.InfoTable With {._Namek = "misarel", ._Pass = "1", ._ID_Group = ClsGlobal._Current_Software})
        For Each p In {16, 218, 227, 69, 239, 240}
            Call New ClsTbUserPermissionAccess()._Insert(New ClsTbUserPermissionData.InfoTable With {._ID_TbUser = ClsGlobal._CurrentUser, ._Software = 4, ._TypePermission = p})
        Next
        For Each f In {"Rezaei", "Karimi"}
            _Prs.Add(New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = CStr(_Prs.Count + 11111111), ._Name = "Ali", ._Family = f, ._NFather = "Reza", ._Jensiat = "1"}))
        Next
        _Tmr.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Tmr.Stop()
    End Sub

    Private Sub _Tmr_Tick(sender As Object, e As EventArgs) Handles _Tmr.Tick
        _Busy.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse _Busy.Contains(f) OrElse f.GetType().Name = "MessageBoxForm" Then Continue For
            _Busy.Add(f)
            If f.GetType().Name = "DialogForm" Then
                Dim d = f.GetType().GetField("owner", _Inner).GetValue(f)
                CType(GetType(FileDialog).GetField("fileNameComboBox", _Inner).GetValue(d), ComboBox).Text = _SaveAs
                CType(GetType(FileDialog).GetField("openSaveButton", _Inner).GetValue(d), Button).PerformClick()
            ElseIf TypeOf f Is FrmPrint Then
                Dim v = CType(f, FrmPrint).CrsViw
                Reports(v.ReportSource.GetType().Name) = v.Controls.OfType(Of TextBox)().First().Text
            ElseIf TypeOf f Is FrmSelectViewAllForm OrElse TypeOf f Is FrmSelectNoskhe Then
                For Each r In CType(f.Controls.Find("GrdInfo", True)(0), Janus.Windows.GridEX.GridEX).GetRows()
                    r.IsChecked = True
                Next
                CType(f.Controls.Find("BtnOk", True)(0), Button).PerformClick()
            End If
            If f.Visible Then f.Close()
        Next
    End Sub

    ' Clicks a command of the main window and returns the text of the report it showed.
    Private Function Print(button As String, report As String) As String
        Reports.Clear()
        Dim f = TestEnv.OpenMain()
        Try
            TestEnv.Click(f, button)
        Finally
            f.Close()
        End Try
        Assert.True(Reports.ContainsKey(report), report & " not shown: " & String.Join(", ", Reports.Keys) & " | " & String.Join(" | ", TestEnv.Messages))
        Return Reports(report)
    End Function

    ' Clicks a report command and returns the file it wrote.
    Private Function Export(button As String, Optional enable As Boolean = False) As String
        _SaveAs = IO.Path.Combine(TestEnv.ProgramDir, button & ".xls")
        IO.File.Delete(_SaveAs)
        Dim f = TestEnv.OpenMain()
        Try
            If enable Then f.BtnReportVige_1400_1401.Enabled = True
            TestEnv.Click(f, button)
        Finally
            f.Close()
        End Try
        Assert.True(IO.File.Exists(_SaveAs), button & " wrote no file: " & String.Join(" | ", TestEnv.Messages))
        Return IO.File.ReadAllText(_SaveAs)
    End Function

    ' A debt form of person _Prs(i) whose service row of certificate type _Type is linked to a
    ' debt decree numbered _Sn with one pay item.
    Private Sub Debt(i As Integer, kind As ClsGlobal._TypeBedehiKosor, type As ClsGlobal._TypeGovahiBedehiKosor, sn As String)
        Dim h = New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = _Prs(i), ._Type_Bedhi = kind,
            ._Status = ClsGlobal._StateHokm._New, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._DtSodor_HBedehiKosor = "1402/02/01", ._Serial = 1, ._Mabna = 1000, ._sal = 2, ._mah = 3, ._roz = 5})
        Dim hokm = New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = _Prs(i), ._ID_TbHBedehiKosor = h, ._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi,
            ._SnHokm = sn, ._DtEjra = "1380/01/01", ._For_TypeBedehi = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm})
        Call New ClsTbItemHokmAccess()._Insert(New ClsTbItemHokm.InfoTable With {._ID_TbHokm = hokm, ._CodePardakht = 1, ._FiNew = 4300000 + i})
        Call New ClsTbDBedehiKosorAccess()._Insert(New ClsTbDBedehiKosorData.infoTable With {._ID_TbHBedehiKosor = h, ._ID_TbHokms = hokm, ._Type = type,
            ._DtStart = "1380/01/01", ._DtEnd = "1381/01/01", ._sal_TbDBedehiKosor = 1, ._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm})
    End Sub

    ' 1. The debt prints carry the decrees linked to each form's service rows: one kind, and all
    ' kinds together (each read in its own print kind).
    <Fact>
    Public Sub DebtPrintsCarryTheDecreesOfEachPerson()
        For i = 0 To 1
            Debt(i, ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght, ClsGlobal._TypeGovahiBedehiKosor._Gharardadi, "SN-70" & i)
        Next
        Debt(0, ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande, ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27, "SN-RAZ")
        Debt(1, ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii, ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii, "SN-EST")
        Dim t = Print("BtnPrintTajamoeiForms_Bedehi_GhirRasmi", "RptBedehiKosor")
        Assert.DoesNotContain("Empty SQL", String.Join(" | ", TestEnv.Messages))
        For i = 0 To 1
            Assert.Contains("SN-70" & i, t)
            Assert.Contains(CStr(4300000 + i), t)
        Next
        Assert.DoesNotContain("SN-RAZ", t)
        t = Print("BtnPrintTajamoeiForms_Bedehi_All", "RptBedehiKosor")
        For Each sn In {"SN-700", "SN-701", "SN-RAZ", "SN-EST"}
            Assert.Contains(sn, t)
        Next
    End Sub

    ' 2. The end-of-service, leave and both prints give each person's amounts and bank (the
    ' first person's earlier form was deleted, so form and person ids differ).
    <Fact>
    Public Sub EndOfServiceAndLeavePrintsCarryTheAmounts()
        For i = -1 To 1
            Call New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Insert(New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable With {._ID_TbPrs = CStr(_Prs(Math.Max(i, 0))),
                ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = If(i < 0, ClsGlobal._StateHokm._Delete, ClsGlobal._StateHokm._New), ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi = 1, ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi = i + 2,
                ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = "1402/01/01", ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi = "1402/01/01", ._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = CStr(CInt(ClsGlobal._Bank.Mellat)),
                ._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = 81000000 + i, ._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = 62000000 + i})
        Next
        For Each b In {"BtnPrintTajamoeiPadashPaianKhedmat:RptPadashPaianKhedmat_A5", "BtnPrintTajamoeiZakhireMorkhasi:RptZakhireMorkhasi_A5",
                       "BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both:RptPadashPaianKhedmat_And_ZakhireMorkhasi_A5"}
            Dim t = Print(b.Split(":"c)(0), b.Split(":"c)(1))
            Assert.Contains(ClsGlobal.GetString_Bank(ClsGlobal._Bank.Mellat), t)
            Assert.DoesNotContain(CStr(81000000 - 1), t)
            For i = 0 To 1
                Assert.Contains(CStr(81000000 + i), t)
                Assert.Contains(CStr(62000000 + i), t)
                Assert.Contains(CStr(143000000 + 2 * i), t)
            Next
        Next
    End Sub

    ' 3. The two history buttons print each person's form of their kind.
    <Fact>
    Public Sub HistoryButtonsPrintTheirForms()
        For i = 0 To 1
            For Each k In {ClsGlobal._Type_History._Gangzade, ClsGlobal._Type_History._FogholadeModiriat}
                Dim h = New ClsTbHeaderHistoryModiriatAccess().Insert(New ClsTbHeaderHistoryModiriatData.InfoTable With {._ID_TbPrs = _Prs(i),
                    ._Type_TbHeaderHistoryModiriat = k, ._Status_TbHeaderHistoryModiriat = ClsGlobal._StateHokm._New, ._Serial_TbHeaderHistoryModiriat = 1, ._DateModified_TbHeaderHistoryModiriat = "1402/01/01", ._ID_TbUser_TbHeaderHistoryModiriat = 1})
                Call New ClsTbDetailHistoryModiriatAccess().Insert(New ClsTbDetailHistoryModiriatData.InfoTable With {._ID_TbHeaderHistoryModiriat = h,
                    ._Name_TbDetailHistoryModiriat = k.ToString() & i, ._StartDate_TbDetailHistoryModiriat = "1360/01/01", ._EndDate_TbDetailHistoryModiriat = "1361/01/01", ._Year_TbDetailHistoryModiriat = 1, ._Day_TbDetailHistoryModiriat = 1, ._ID_TbUser_TbDetailHistoryModiriat = 1,
                    ._SnHokm_TbDetailHistoryModiriat = "12", ._DateHokm_TbDetailHistoryModiriat = "1360/01/01", ._Ostan_TbDetailHistoryModiriat = "1", ._Region_TbDetailHistoryModiriat = "1", ._DateModified_TbDetailHistoryModiriat = "1402/01/01"})
            Next
        Next
        For Each b In {"BtnPrintTajamoeiForms_History_Gangzade:_Gangzade:_FogholadeModiriat", "BtnPrintTajamoeiForms_History_FogholadeModiriat:_FogholadeModiriat:_Gangzade"}
            Dim p = b.Split(":"c)
            Dim t = Print(p(0), "RptHistoryModiriat")
            Assert.Contains("Rezaei", t)
            Assert.Contains("Karimi", t)
            Assert.Contains(p(1) & "0", t)
            Assert.Contains(p(1) & "1", t)
            Assert.DoesNotContain(p(2) & "0", t)
        Next
    End Sub

    ' 4. The unpaid-leave report lists the unpaid periods of the 580 forms; the special
    ' allowance report their allowance of 1400 and 1401.
    <Fact>
    Public Sub ReportsGiveTheirOwnColumns()
        For i = 0 To 1
            Dim h = New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = CStr(_Prs(i)), ._Status_TbH580 = ClsGlobal._StateHokm._New,
                ._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi, ._dtEjra = "1402/01/01", ._Name = "Ali", ._Family = "F" & i})
            For Each r In {New ClsHokm.InfoTable With {._Sal = 1399, ._Type = ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No, ._DtStart = "1399/0" & (i + 2) & "/01", ._DtEnd = "1399/06/31", ._Per = 90, ._Vige = 100},
                           New ClsHokm.InfoTable With {._Sal = 1400, ._Type = ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, ._DtStart = "1400/01/01", ._DtEnd = "1400/12/29", ._Per = 360, ._Vige = 7100000 + i},
                           New ClsHokm.InfoTable With {._Sal = 1401, ._Type = ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, ._DtStart = "1401/01/01", ._DtEnd = "1401/12/29", ._Per = 360, ._Vige = 7200000 + i}}
                r._Id_TbPrs = _Prs(i)
                r._ID_TbH580 = h
                r._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._Form580
                Call New ClsHokmAccess()._Insert(r)
            Next
        Next
        Dim leave = Export("BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei")
        Dim vige = Export("BtnReportVige_1400_1401", True)
        For i = 0 To 1
            Assert.Contains("1399/0" & (i + 2) & "/01", leave)
            Assert.DoesNotContain("1400/01/01", leave)
            Assert.Contains(CStr(7100000 + i), vige)
            Assert.Contains(CStr(7200000 + i), vige)
        Next
        Assert.Contains("Vige_1400", vige)
        Assert.Contains("Vige_1401", vige)
    End Sub

    ' 5. FrmFormAzKarOftadegi, opened as FrmInsertBazneshastegi opens it, stores the illness type
    ' its list starts on (here "entered by the user", -1) as soon as it loads, and a later save
    ' never clears it: the form cannot store a form without it. Such forms, approved, print in a
    ' batch.
    <Fact>
    Public Sub DisabilityFormsOfTheProgramPrint()
        Call New ClsTbUserPermissionAccess()._Insert(New ClsTbUserPermissionData.InfoTable With {._ID_TbUser = ClsGlobal._CurrentUser, ._Software = 4, ._TypePermission = 1})
        For i = 0 To 1
            Dim f As New FrmFormAzKarOftadegi With {._Nserial_Prs = _Prs(i), ._Status = ClsGlobal._StateHokm._Pish, ._DtEjra = "1402/01/01", ._Form_State = ClsGlobal._state._insert}
            f._Intiallize()
            f.Show()
            Application.DoEvents()
            f.TxtFamily.Text = "Disabled" & i
            f.Close()
        Next
        Assert.Equal({"-1", "-1"}, TestEnv.Rows("Select Col2462 From Tb122").Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r(0))))
        Dim m = TestEnv.OpenMain()
        TestEnv.Click(m, "BtnOkForms")
        m.Close()
        Dim t = Print("BtnPrintTajamoeiFormAzKarOftadegi", "RptFormAzKarOftadegi")
        Assert.Contains("Disabled0", t)
        Assert.Contains("Disabled1", t)
    End Sub

    ' 5b. A disability form stored without its illness type and the two opinions (NULL) prints
    ' too: a NULL was taken for a value there, and the whole batch print threw.
    <Fact>
    Public Sub DisabilityFormWithoutTypeAndOpinionsPrints()
        Call New ClsTbHFormAzKarOftadegiAccess()._Insert(New ClsTbHFormAzKarOftadegiData.InfoTable With {._ID_TbPrs = CStr(_Prs(0)), ._Status_TbHFormAzKarOftadegi = ClsGlobal._StateHokm._New,
            ._Serial_TbHFormAzKarOftadegi = 1, ._DtEjra_TbHFormAzKarOftadegi = "1402/01/01", ._DtRegister_TbHFormAzKarOftadegi = "1402/01/01", ._Family_TbHFormAzKarOftadegi = "NoOpinion"})
        Assert.Contains("NoOpinion", Print("BtnPrintTajamoeiFormAzKarOftadegi", "RptFormAzKarOftadegi"))
    End Sub

    ' 6. The notice calculator of a person (as the debt form opens it) prints the person's notices
    ' on the second notice form.
    <Fact>
    Public Sub NoticesOfAPersonPrintOnTheSecondForm()
        Call New ClsTbEblaghAccess()._Insert(New ClsTbEblaghData.infoTable With {._ID_TbPrs = _Prs(0), ._DtStart = "1360/02/01", ._DtEnd = "1360/11/30", ._hour = 24, ._HourHesab = 24, ._ID_TBPost = ClsGlobal._Post_Eblagh._Dabir, ._ID_TBUser = ClsGlobal._CurrentUser, ._Unit_TbEblagh = "Unit-EB"})
        Reports.Clear()
        Dim f As New FrmCalcPeriod With {._Nserial_prs = _Prs(0)}
        f.Show()
        Try
            f.BtnPrintFormTwo.GetType().GetMethod("RaiseClick", _Inner).Invoke(f.BtnPrintFormTwo, Nothing)
        Finally
            f.Close()
        End Try
        Assert.True(Reports.ContainsKey("RptTwoEblagh"), "RptTwoEblagh not shown: " & String.Join(" | ", TestEnv.Messages))
        Assert.Contains("Unit-EB", Reports("RptTwoEblagh"))
    End Sub

    ' 7. The arrears statement of a decree with eight periods: the eighth opens the second block of
    ' 20 rows in its first column group.
    <Fact>
    Public Sub ArrearsStatementKeepsTheEighthPeriod()
        Dim h As New ClsHokm
        For p = 1 To 8
            Dim r = h.NewRow()
            r("Show") = 1000 + p
            r("Dtstart") = "1400/01/0" & p
            h.Rows.Add(r)
        Next
        Dim f As New FrmMain
        Try
            Dim v = f._Fill_TBHokmBedehiShahedView(h)
            Assert.Equal(40, v.Rows.Count)
            Assert.Equal("1400/01/08", v.Rows(20)("DtStart_1"))
        Finally
            f.Dispose()
        End Try
    End Sub

    ' 8. The service tables of two 580 forms: the first has three rows of table two and four of
    ' table three, so table two gets a fourth row, under the first form and not the second.
    <Fact>
    Public Sub ServiceTablePaddingStaysWithItsForm()
        Dim h As New ClsTbH580View, one As New ClsTbOne, two As New ClsTbTwo, three As New ClsTbThree, four As New ClsTbFour
        For Each id In {1, 2}
            Dim r = h.NewRow() : r("ID_TbH580") = id : h.Rows.Add(r)
            For k = 1 To If(id = 1, 4, 3)
                r = three.NewRow() : r("ID_TbH580") = id : three.Rows.Add(r)
            Next
        Next
        For Each id In {1, 2}
            For k = 1 To 3
                Dim r = two.NewRow() : r("ID_TbH580") = id : two.Rows.Add(r)
            Next
        Next
        Dim f As New FrmMain
        Try
            f._Intialize_Two(h, one, two, three, four)
        Finally
            f.Dispose()
        End Try
        Assert.True(two.Select("ID_TbH580=1").Length = 4 AndAlso two.Select("ID_TbH580=2").Length = 3, String.Join(" | ", TestEnv.Messages))
    End Sub
End Class
