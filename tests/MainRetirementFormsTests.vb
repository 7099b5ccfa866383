Imports System.Windows.Forms

' The retirement-form commands of FrmMain, clicked as the user does on a Local
' database holding one person and their forms. The dialogs they open are answered as a user
' would: every row ticked and OK; each report FrmPrint shows is kept and the window closed.
Public Class MainRetirementFormsTests
    Implements IDisposable

    Private WithEvents _Tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Busy As New HashSet(Of Form)
    Private ReadOnly Shown As New Dictionary(Of String, Form)
    Private ReadOnly Reports As New Dictionary(Of String, String)
    Private _Prs As Long
    Private _SaveAs As String
    Private Const _Inner = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Public Sub New()
        TestEnv.Fresh()
        ClsGlobal._Date_Max = 14041229
        ClsGlobal._End_Date_License = 14041229
        ' A user of the retirement subsystem whose permission rows open these commands.
        ClsGlobal._CurrentUser = New ClsTbUserAccess()._Insert(New ClsTbUserData.InfoTable With {._Namek = "misarel", ._Pass = "1", ._ID_Group = ClsGlobal._Current_Software})
        For Each p In {1, 49, 68, 145, 16, 236, 200, 218, 239, 240}
            Call New ClsTbUserPermissionAccess()._Insert(New ClsTbUserPermissionData.InfoTable With {._ID_TbUser = ClsGlobal._CurrentUser, ._Software = 4, ._TypePermission = p})
        Next
        _Prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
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
            Shown(f.GetType().Name) = f
            If f.GetType().Name = "DialogForm" Then
                ' A file dialog: the user types the file name and saves.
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

    Private Function Debt(status As ClsGlobal._StateHokm) As Long
        Return New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = _Prs, ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande,
            ._Status = status, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._DtSodor_HBedehiKosor = "1402/02/01", ._Serial = 1, ._Mabna = 1000, ._sal = 2, ._mah = 3, ._roz = 5})
    End Function

    Private Function Status(id As Long) As Integer
        Return CInt(TestEnv.Rows("Select Col612 From Tb32 Where Col304=" & id).Rows(0)(0))
    End Function

    ' Clicks commands of the main window as the user does. No permission code of FrmMain's map
    ' enables BtnPrintPishForms: enablePish enables it as such a code would.
    Private Sub ClickMain(enablePish As Boolean, ParamArray buttons() As String)
        Dim f = TestEnv.OpenMain()
        Try
            For Each b In buttons
                f.BtnPrintPishForms.Enabled = f.BtnPrintPishForms.Enabled Or enablePish
                TestEnv.Click(f, b)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    ' Clicks a command of the main window and returns the text of the report it showed.
    Private Function Print(button As String, report As String, Optional enablePish As Boolean = False) As String
        ClickMain(enablePish, button)
        Assert.True(Reports.ContainsKey(report), report & " not shown: " & String.Join(", ", Shown.Keys) & " | " & String.Join(" | ", TestEnv.Messages))
        Return Reports(report)
    End Function

    ' The draft buttons open the retirement-forms hub; a draft to correct opens on its person.
    <Fact>
    Public Sub DraftButtonsOpenTheFormsHub()
        Debt(ClsGlobal._StateHokm._Pish)
        ClickMain(False, "BtnPishEditHokmBaz")
        Dim hub = CType(Shown("FrmInsertBazneshastegi"), FrmInsertBazneshastegi)
        Assert.Equal("12345678", hub.TxtCode.Text)
        Assert.Contains("Rezaei", hub.TxtName.Text)
        Shown.Clear()
        ClickMain(False, "BtnPishForms")
        Assert.True(Shown.ContainsKey("FrmInsertBazneshastegi"))
    End Sub

    ' The debts of one kind print the ticked forms with their person.
    <Fact>
    Public Sub PrintDebtFormsOfOneKind()
        Debt(ClsGlobal._StateHokm._New)
        Assert.Contains("Rezaei", Print("BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande", "RptBedehiKosor"))
    End Sub

    ' The draft forms print through the routine of their kind.
    <Fact>
    Public Sub PrintDraftForms()
        Debt(ClsGlobal._StateHokm._Pish)
        Assert.Contains("Rezaei", Print("BtnPrintPishForms", "RptBedehiKosor", True))
    End Sub

    ' The history of issued forms prints a ticked war-zone service form with its periods.
    <Fact>
    Public Sub PrintHistoryOfIssuedForms()
        Dim h = New ClsTbHeaderHistoryModiriatAccess().Insert(New ClsTbHeaderHistoryModiriatData.InfoTable With {._ID_TbPrs = _Prs,
            ._Type_TbHeaderHistoryModiriat = ClsGlobal._Type_History._Gangzade, ._Status_TbHeaderHistoryModiriat = ClsGlobal._StateHokm._New, ._Serial_TbHeaderHistoryModiriat = 1, ._DateModified_TbHeaderHistoryModiriat = "1402/01/01", ._ID_TbUser_TbHeaderHistoryModiriat = 1})
        Call New ClsTbDetailHistoryModiriatAccess().Insert(New ClsTbDetailHistoryModiriatData.InfoTable With {._ID_TbHeaderHistoryModiriat = h,
            ._Name_TbDetailHistoryModiriat = "Jebhe", ._StartDate_TbDetailHistoryModiriat = "1360/01/01", ._EndDate_TbDetailHistoryModiriat = "1361/01/01", ._Year_TbDetailHistoryModiriat = 1, ._Day_TbDetailHistoryModiriat = 1, ._ID_TbUser_TbDetailHistoryModiriat = 1,
            ._SnHokm_TbDetailHistoryModiriat = "12", ._DateHokm_TbDetailHistoryModiriat = "1360/01/01", ._Ostan_TbDetailHistoryModiriat = "1", ._Region_TbDetailHistoryModiriat = "1", ._DateModified_TbDetailHistoryModiriat = "1402/01/01"})
        Dim t = Print("BtnPrintHistoryForms", "RptHistoryModiriat")
        Assert.Contains("Rezaei", t)
        Assert.Contains("Jebhe", t)
    End Sub

    ' Travel cost forms print with their person.
    <Fact>
    Public Sub PrintTravelCostForms()
        Call New ClsTbHHazineSafarTransferAccess()._Insert(New ClsTbHHazineSafarTransferData.InfoTable With {._ID_TbPrs = CStr(_Prs), ._Status_TbHHazineSafarTransfer = ClsGlobal._StateHokm._New,
            ._DtEjra_TbHHazineSafarTransfer = "1402/03/01", ._Serial_TbHHazineSafarTransfer = 1, ._NameDestation_TbHHazineSafarTransfer = "Tabriz", ._Distance_TbHHazineSafarTransfer = 600})
        Dim t = Print("BtnPrintTajamoeiFormHazineSafar", "RptHazineSafarTransfer")
        Assert.Contains("Rezaei", t)
        Assert.Contains("Tabriz", t)
    End Sub

    ' The health insurance form of a ticked insured person.
    <Fact>
    Public Sub PrintInsuranceForm()
        Call New ClsTbInsuranceAccess().Insert(New ClsTbInsuranceData.InfoTable With {._ID_TbPrs = _Prs, ._Primary_TbInsurance = 1, ._One_TbInsurance = 2})
        Assert.Contains("Rezaei", Print("BtnPrintInsurance", "RptInsurance"))
    End Sub

    ' The dependants form of a ticked person lists the dependants.
    <Fact>
    Public Sub PrintDependantsForm()
        Call New ClsTbTakafolAccess()._Insert(New ClsTbTakafolData.InfoTable With {._Id_TbPrs = _Prs, ._Name_TbTakafol = "Sara", ._Family_TbTakafol = "Rezaei", ._Nesbat_TbTakafol = 1, ._Jensiat_TbTakafol = 2})
        Assert.Contains("Sara", Print("BtnPrintTakafol", "RptTakafol"))
    End Sub

    ' The deductions breakdown of a 5-1 form prints its months.
    <Fact>
    Public Sub PrintDeductionsBreakdown()
        Dim h = New ClsTbHeaderFormFiveOneAccess()._Insert(New ClsTbHeaderFormFiveOneData.InfoTable With {._Status_TbHeaderFormFiveOne = ClsGlobal._StateHokm._New, ._Serial_TbHeaderFormFiveOne = 1,
            ._Type_TbHeaderFormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati, ._DtStart_TbHeaderFormFiveOne = "1402/01/01", ._DtEnd_TbHeaderFormFiveOne = "1402/12/29", ._DtSodor_TbHeaderFormFiveOne = "1402/12/29",
            ._DtRegister_TbHeaderFormFiveOne = "1402/12/29", ._ID_TbUser_TbHeaderFormFiveOne = 1, ._TimeRegister_TbHeaderFormFiveOne = "10:00", ._ID_TbRegion = 1})
        Call New ClsTbDetailFormFiveOneAccess()._Insert(New ClsTbDetailFormFiveOneData.InfoTable With {._ID_TbHeaderFormFiveOne = h, ._ID_TbPrs = _Prs, ._Code_TbDetailFormFiveOne = 1, ._FiCurrentMonth_TbDetailFormFiveOne = 100})
        For Each m In {1, 12}
            Call New ClsTbRizKosorAccess().Insert(New ClsTbRizKosorData.InfoTable With {._ID_TbHeaderFormFiveOne = h, ._Year_TbRizKosor = 1402, ._Month_TbRizKosor = m, ._Hoghogh_TbRizKosor = 7654321})
        Next
        Assert.Contains("7654321", Print("BtnPrintRizKosor", "RptRizKosor"))
    End Sub

    ' The exceptional extra-years debt reports open FrmReportOne on those only. The input-data report
    ' lists the approved exceptional debts forms issued through the program (two persons, by
    ' FormsHubTests' path) by their ranges, each with its grace days and its debt (both shares),
    ' and no debts form of another kind; the other lists the Form 580 forms whose service periods
    ' hold such extra years.
    <Fact>
    Public Sub ExceptionalDebtReports()
        _Tmr.Stop()
        Using h As New FormsHubTests
            h.IssueExceptionalForms()
            _Prs = h.Prs(1)
        End Using
        _Tmr.Start()
        Debt(ClsGlobal._StateHokm._New)
        ClickMain(False, "BtnReportBedehiKosor_Estesnai_InputData")
        Assert.Equal({"11111111 1370/01/01 1388/01/01 100 45000", "11111111 1388/01/01 1391/10/12  0", "11111111 1391/10/12 1403/01/01 50 22500",
                      "22222222 1370/01/01 1388/01/01  0", "22222222 1388/01/01 1391/10/12 200 243000", "22222222 1391/10/12 1403/01/01  0"},
                     CType(Shown("FrmReportOne"), FrmReportOne).Grdinfo.GetRows().Select(Function(x) String.Join(" ", {"Code", "DtStart", "DtEnd", "Roz", "Sahm_Mostakhdem"}.Select(Function(k) x.Cells(k).Value))).OrderBy(Function(x) x))
        Dim forms = {2, 0}.Select(Function(years)
                                      Dim id = New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = CStr(_Prs), ._Status_TbH580 = ClsGlobal._StateHokm._New, ._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi, ._dtEjra = "1402/01/01", ._Name = "Ali", ._Family = "Rezaei"})
                                      If years > 0 Then Call New ClsTbOneAccess()._Insert(New ClsTbOne.InfoTable With {._Id_TbPrs = _Prs, ._ID_TbH580 = id, ._Type_For_Form_TbOne = ClsGlobal._Type_For_Form._Form580,
                                          ._Sharhe = ClsGlobal.GetString_Type_Savabegh_One(ClsGlobal._Type_Savabegh_One._Erfaghi_Estesnai), ._Years = years})
                                      Return id
                                  End Function).ToList()
        ClickMain(False, "BtnReportBedehiKosor_Estesnai_Form580Data")
        Dim g = CType(Shown("FrmReportOne"), FrmReportOne).Grdinfo
        Assert.Equal({forms(0)}, g.GetRows().Select(Function(x) CLng(x.Cells("ID_TbH580").Value)))
        Assert.Equal("Rezaei", g.GetRows()(0).Cells("Family").Value)
    End Sub

    ' The report of the Form 580 forms by year lists the stored forms, as the whole report does.
    <Fact>
    Public Sub Form580ReportByYearListsTheForms()
        Dim id = New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = CStr(_Prs), ._Status_TbH580 = ClsGlobal._StateHokm._New, ._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi, ._dtEjra = "1402/01/01", ._Name = "Ali", ._Family = "Rezaei"})
        Using f As New FrmReportOne With {._Type_Select = FrmReportOne.Type_Select._Form580_By_Year}
            f.Show()
            Application.DoEvents()
            Assert.Equal({id}, f.Grdinfo.GetRows().Select(Function(x) CLng(x.Cells("ID_TbH580").Value)))
            Assert.Equal("Rezaei", f.Grdinfo.GetRows()(0).Cells("Family").Value)
        End Using
    End Sub

    ' A report of the end-of-service forms goes to the Excel file the user names.
    <Fact>
    Public Sub ReportExportsTheListedForms()
        Call New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Insert(New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable With {._ID_TbPrs = CStr(_Prs),
            ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._StateHokm._New, ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi = 1, ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi = 1,
            ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = "1402/01/01", ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi = "1402/01/01"})
        _SaveAs = IO.Path.Combine(TestEnv.ProgramDir, "report.xls")
        IO.File.Delete(_SaveAs)
        ClickMain(False, "BtnReportPadashPaianKhedmat")
        Assert.Contains("Rezaei", IO.File.ReadAllText(_SaveAs))
    End Sub

    ' Approving ticks the drafts and makes them valid forms; deleting a draft marks it deleted.
    <Fact>
    Public Sub ApproveAndDeleteDraftForms()
        Dim id = Debt(ClsGlobal._StateHokm._Pish)
        ClickMain(False, "BtnOkForms")
        Assert.Equal(CInt(ClsGlobal._StateHokm._New), Status(id))
        Dim other = Debt(ClsGlobal._StateHokm._Pish)
        ClickMain(False, "BtnDeletePishForms")
        Assert.Equal(CInt(ClsGlobal._StateHokm._Delete), Status(other))
        Assert.Equal(CInt(ClsGlobal._StateHokm._New), Status(id))
    End Sub

    ' A change of heirs prints on part three of the 580 form (a clerk of permission 20) with
    ' both signatories' posts, the first's and the accountant's, each in its own field.
    <Fact>
    Public Sub ChangeOfHeirsPrintsEachSignatorysPost()
        Call New ClsTbUserPermissionAccess()._Insert(New ClsTbUserPermissionData.InfoTable With {._ID_TbUser = ClsGlobal._CurrentUser, ._Software = 4, ._TypePermission = 20})
        Call New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = CStr(_Prs), ._Status_TbH580 = ClsGlobal._StateHokm._New, ._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change, ._dtEjra = "1402/01/01", ._Name = "Ali", ._Family = "Rezaei"})
        Dim t = Print("BtnPrintTajamoeiForms_Vares", "RptForm580Three")
        Assert.Contains(vbCrLf & "PostMisarel = ", t)
        Assert.Contains(vbCrLf & "Posthesab = ", t)
    End Sub
End Class
