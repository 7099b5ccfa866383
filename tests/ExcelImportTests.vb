Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Windows.Forms

' Excel imports: the receive commands read an .xlsx the test writes, through the Excel
' OLE DB stand-in (stubs/ExcelOleDb), and the rows go on as the program joins them.
Public Class ExcelImportTests

    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "excel")

    Public Sub New()
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
    End Sub

    ' A minimal .xlsx: each sheet a list of rows, the first its titles; numbers are number cells,
    ' other values inline text, Nothing an empty cell.
    Private Shared Sub Xlsx(file As String, sheets As Dictionary(Of String, List(Of Object())))
        Const Main = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Const Rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        Const Pkg = "http://schemas.openxmlformats.org/package/2006/relationships"
        Dim n = sheets.Keys.ToList()
        Dim all = Function(f As Func(Of Integer, String)) String.Concat(Enumerable.Range(1, n.Count).Select(f))
        Dim cell = Function(v As Object) If(v Is Nothing, "<c/>", If(TypeOf v Is String, "<c t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(v) & "</t></is></c>", "<c><v>" & v & "</v></c>"))
        Using z As New ZipArchive(New FileStream(file, FileMode.Create), ZipArchiveMode.Create)
            Dim put = Sub(name As String, xml As String)
                          Using w As New StreamWriter(z.CreateEntry(name).Open())
                              w.Write(xml)
                          End Using
                      End Sub
            put("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>" &
                all(Function(i) $"<Override PartName=""/xl/worksheets/sheet{i}.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>") & "</Types>")
            put("_rels/.rels", $"<Relationships xmlns=""{Pkg}""><Relationship Id=""r1"" Type=""{Rel}/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            put("xl/workbook.xml", $"<workbook xmlns=""{Main}"" xmlns:r=""{Rel}""><sheets>" & all(Function(i) $"<sheet name=""{n(i - 1)}"" sheetId=""{i}"" r:id=""r{i}""/>") & "</sheets></workbook>")
            put("xl/_rels/workbook.xml.rels", $"<Relationships xmlns=""{Pkg}"">" & all(Function(i) $"<Relationship Id=""r{i}"" Type=""{Rel}/worksheet"" Target=""worksheets/sheet{i}.xml""/>") & "</Relationships>")
            For i = 1 To n.Count
                put($"xl/worksheets/sheet{i}.xml", $"<worksheet xmlns=""{Main}""><sheetData>" & String.Concat(sheets(n(i - 1)).Select(Function(r) "<row>" & String.Concat(r.Select(cell)) & "</row>")) & "</sheetData></worksheet>")
            Next
        End Using
    End Sub

    ' The rows of a sheet for a record class: titles of every column the class names
    ' (_GetStringName), then one row per dictionary of field name -> value.
    Friend Shared Function Rows(data As Type, ParamArray values() As Dictionary(Of String, Object)) As List(Of Object())
        Dim title = data.GetMethod("_GetStringName", BindingFlags.Public Or BindingFlags.Static)
        Dim fields = CType(Activator.CreateInstance(data), DataTable).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).
            Where(Function(c) title.Invoke(Nothing, {c}) IsNot Nothing).ToList()
        Dim r As New List(Of Object()) From {fields.Select(Function(c) title.Invoke(Nothing, {c})).ToArray()}
        For Each v In values
            r.Add(fields.Select(Function(c) If(v.ContainsKey(c), v(c), Nothing)).ToArray())
        Next
        Return r
    End Function

    ' A row of a sheet: field name, value, field name, value, ...
    Private Shared Function Row(ParamArray kv() As Object) As Dictionary(Of String, Object)
        Return Enumerable.Range(0, kv.Length \ 2).ToDictionary(Function(i) CStr(kv(2 * i)), Function(i) kv(2 * i + 1))
    End Function

    Friend Shared Function Book(file As String, sheet As String, rows As List(Of Object())) As String
        Xlsx(file, New Dictionary(Of String, List(Of Object())) From {{sheet, rows}})
        Return file
    End Function

    ' Clicks the command (of menuOf's context menu if given); each form the program opens meanwhile
    ' (message boxes aside) is handed to act once, and closed when done says so or two minutes
    ' later. Returns the names of those forms.
    Private Shared Function Run(m As Form, button As String, act As Action(Of Form), Optional done As Func(Of Form, Boolean) = Nothing, Optional menuOf As Control = Nothing) As List(Of String)
        Dim seen As New Dictionary(Of Form, Integer), names As New List(Of String)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                    If f Is m OrElse Not f.Visible OrElse f.GetType().Name = "MessageBoxForm" Then Continue For
                                    If seen.ContainsKey(f) Then
                                        seen(f) += 1
                                        If seen(f) = 1200 OrElse (done IsNot Nothing AndAlso done(f)) Then f.Close()
                                        Continue For
                                    End If
                                    seen(f) = 0
                                    names.Add(f.GetType().Name)
                                    act(f)
                                Next
                            End Sub
        tm.Start()
        If menuOf Is Nothing Then
            TestEnv.Click(m, button)
        Else
            menuOf.ContextMenuStrip.Show(menuOf, New Drawing.Point(1, 1))
            Application.DoEvents()
            Dim it = menuOf.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = button)
            menuOf.ContextMenuStrip.Close()
            it.PerformClick()
        End If
        tm.Stop()
        Return names
    End Function

    ' The import forms as the user works them: "all columns" ticked where the form leaves it to
    ' the user, the file chosen in the open dialog (Mono's dialog form: the name typed, then Open),
    ' then OK.
    Friend Shared Sub Import(f As Form, file As String)
        Dim x = TryCast(f, FrmInsertDataExcel)
        If x IsNot Nothing Then x.BeginInvoke(New MethodInvoker(Sub()
                                                                   If x.CkbAllColumns.Enabled Then x.CkbAllColumns.Checked = True
                                                                   x.BtnSelect.PerformClick()
                                                                   x.BtnOk.PerformClick()
                                                               End Sub))
        Dim b = TryCast(f, FrmInsertData_Base)
        If b IsNot Nothing Then b.BeginInvoke(New MethodInvoker(Sub()
                                                                   b.BtnSelect.PerformClick()
                                                                   b.BtnOk.PerformClick()
                                                               End Sub))
        If f.GetType().Name <> "DialogForm" Then Return
        Dim nf = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim d = f.GetType().GetField("owner", nf).GetValue(f)
        CType(GetType(FileDialog).GetField("fileNameComboBox", nf).GetValue(d), ComboBox).Text = file
        CType(GetType(FileDialog).GetField("openSaveButton", nf).GetValue(d), Button).PerformClick()
    End Sub

    ' Personnel, form 502 service records, insurance and dependants' files: each receive command
    ' stores the workbook's two rows in its table.
    <Fact>
    Public Sub ReceiveCommandsStoreTheWorkbookRows()
        TestEnv.Fresh()
        TestEnv.SignIn(37, 38, 39, 68)
        Dim m = TestEnv.OpenMain()
        Try
            Dim cases = {("BtnReciveInfo", GetType(ClsPrs), "Tb22", Row("Code", 2001, "Name", "Ali", "Family", "Karimi"), Row("Code", 2002, "Name", "Reza", "Family", "Rahimi")),
                         ("BtnReciveForm502", GetType(ClsTbSavabegh502Data), "Tb64", Row("Code", 2001, "DtStart", "1370/01/01", "DtEnd", "1380/12/29", "Sharh", "Teacher"), Row("Code", 2002, "DtStart", "1375/07/01", "DtEnd", "1385/06/31", "Sharh", "Clerk")),
                         ("BtnRecieveInsurance", GetType(ClsTbTempInsuranceData), "Tb03", Row("Code_TbTempInsurance", 2001, "CodeNational_TbTempInsurance", "0012345678", "Primary_TbTempInsurance", 3), Row("Code_TbTempInsurance", 2002, "CodeNational_TbTempInsurance", "0087654321", "Primary_TbTempInsurance", 4)),
                         ("BtnRecieveTempTakafol", GetType(ClsTbTempTakafolData), "Tb79", Row("CodePrs_TbTempTakafol", 2001, "Name_TbTempTakafol", "Sara", "Family_TbTempTakafol", "Karimi"), Row("CodePrs_TbTempTakafol", 2002, "Name_TbTempTakafol", "Mina", "Family_TbTempTakafol", "Rahimi"))}
            For Each c In cases
                Dim file = Book(Path.Combine(Dir, c.Item1 & ".xlsx"), "Sheet1", Rows(c.Item2, c.Item4, c.Item5))
                TestEnv.Messages.Clear()
                Run(m, c.Item1, Sub(f) Import(f, file))
                Assert.Equal(2, TestEnv.Rows("Select * From " & c.Item3, If(c.Item3 = "Tb22", ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.FromTemp)).Rows.Count)
            Next
            Assert.Equal({"Karimi", "Rahimi"}, New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Family"))).OrderBy(Function(s) s))
        Finally
            m.Close()
        End Try
    End Sub

    ' The decree commands store the workbook's pay items in the received-decree tables of
    ' MisareleTemp.kdb, which FrmProccessInputTable then cleans: one decree, two items.
    <Fact>
    Public Sub DecreeCommandsStoreTheDecreeInTheTemporaryDatabase()
        TestEnv.Fresh()
        TestEnv.SignIn(37, 38, 39, 68)
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Karimi", ._NFather = "Reza", ._Jensiat = "1"})
        Dim file = Book(Path.Combine(Dir, "hokm.xlsx"), "Sheet1", Rows(GetType(ClsTbInputFiHokmBazneshastegiView),
            Row("Code", 1001, "Serial", 7, "DtEjra", 13950101, "CodePardakht", 1, "Fi", 5000),
            Row("Code", 1001, "Serial", 7, "DtEjra", 13950101, "CodePardakht", 2, "Fi", 3000)))
        Dim m = TestEnv.OpenMain()
        Try
            For Each b In {"BtnReciveHokm_Form580_DeleteHistory", "BtnReciveHokm_Form580_UpdateHistory", "BtnReciveHokm_BedehiKosor_DeleteHistory", "BtnReciveHokm_BedehiKosor_UpdateAll", "BtnReciveTajmiHokmTatbigh"}
                TestEnv.Messages.Clear()
                Run(m, b, Sub(f) Import(f, file))
                Assert.Equal(1, TestEnv.Rows("Select * From Tb37", ClsGlobal._TypeDataBase.FromTemp).Rows.Count)
                Assert.Equal({3000L, 5000L}, TestEnv.Rows("Select Col1059 As ID_TbPrs, Col379 As Fi From Tb77", ClsGlobal._TypeDataBase.FromTemp).Rows.Cast(Of DataRow).Where(Function(r) CLng(r("ID_TbPrs")) = prs).Select(Function(r) CLng(r("Fi"))).OrderBy(Function(v) v))
            Next
        Finally
            m.Close()
        End Try
    End Sub

    ' A decree item's small score, which a Persian system writes "1/5E-05", is stored by the
    ' import's insert as its value.
    <Fact>
    Public Sub SmallScoreOfADecreeItemIsStoredAsItsValue()
        TestEnv.Fresh()
        Dim c = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fa-IR")
        Try
            Call New ClsTbInputDetailAllHokmAccess()._Insert(New ClsTbInputDetailAllHokmData.InfoTable With {._ID_TbPrs = 1, ._Serial = 7, ._CodePardakht = 1, ._Fi = 5000, ._Score = 0.000015}, ClsGlobal._TypeDataBase.FromTemp, "")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = c
        End Try
        Assert.Equal(0.000015, CDbl(TestEnv.Rows("Select Col380 From Tb77", ClsGlobal._TypeDataBase.FromTemp).Rows(0)(0)), 11)
    End Sub

    ' The full decree rows are stored, then FrmPrepaeAhkam opens to prepare them.
    <Fact>
    Public Sub FullDecreeRowsGoOnToPreparation()
        TestEnv.Fresh()
        TestEnv.SignIn(37, 38, 39, 68)
        Dim file = Book(Path.Combine(Dir, "full.xlsx"), "Sheet1", Rows(GetType(ClsTbInputRowHokm_FullItemData),
            Row("ID_TbPrs", 1001, "Serial", 7, "DtEjra", 13950101, "EventCode", 1, "Fi_1", 5000),
            Row("ID_TbPrs", 1001, "Serial", 8, "DtEjra", 13960101, "EventCode", 2, "Fi_1", 6000)))
        Dim m = TestEnv.OpenMain()
        Try
            m.BtnReciveTajmiHokmFull.Visible = True
            m.BtnReciveTajmiHokmFull.Enabled = True
            Dim forms = Run(m, "BtnReciveTajmiHokmFull", Sub(f) Import(f, file), Function(f) TypeOf f Is FrmPrepaeAhkam)
            Assert.Contains("FrmPrepaeAhkam", forms)
            Assert.Equal(2, TestEnv.Rows("Select * From Tb84").Rows.Count)
        Finally
            m.Close()
        End Try
    End Sub

    ' The retirement form's decree import reads the person's rows of a decree workbook.
    <Fact>
    Public Sub RetirementFormImportsThePersonsDecreeRows()
        TestEnv.Fresh()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Karimi", ._NFather = "Reza", ._Jensiat = "1"})
        Call New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1002", ._Name = "Reza", ._Family = "Rahimi", ._NFather = "Ali", ._Jensiat = "1"})
        Dim file = Book(Path.Combine(Dir, "hokm580.xlsx"), "Sheet1", Rows(GetType(ClsTbInputFiHokmBazneshastegiView),
            Row("Code", 1001, "Serial", 7, "DtEjra", 13950101, "CodePardakht", 1, "Fi", 5000),
            Row("Code", 1002, "Serial", 3, "DtEjra", 13950101, "CodePardakht", 1, "Fi", 4000),
            Row("Code", 1001, "Serial", 7, "DtEjra", 13950101, "CodePardakht", 2, "Fi", 3000)))
        Dim f As New FrmStage580 With {._Nserial = prs, ._Form_State = ClsGlobal._state._insert, ._Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580}
        Try
            f._intialize()
            f._DtEjra_Global = "1399/01/01"
            f.TxtCode.Text = "1001"
            f.Show()
            Application.DoEvents()
            f.TbpOne.TabVisible = True
            f.TbMain.SelectedTab = f.TbpOne
            f.grdinfo.Focus()
            Application.DoEvents()
            ' After the import the stage rebuilds the decrees (ProcessAhkam); where it offers the import
            ' again, the user declines.
            Dim opened = 0
            Run(f, "BtnInsertExcelHokm1", Sub(x)
                                              If TypeOf x Is FrmInsertDataExcel Then opened += 1
                                              If opened > 1 Then x.Close() Else Import(x, file)
                                          End Sub, menuOf:=f.grdinfo)
            Assert.Equal({"1001/3000", "1001/5000"}, TestEnv.Rows("Select Col1059 As ID_TbPrs, Col379 As Fi From Tb77", ClsGlobal._TypeDataBase.FromTemp).Rows.Cast(Of DataRow).
                Select(Function(r) If(CLng(r("ID_TbPrs")) = prs, "1001", "?") & "/" & CLng(r("Fi"))).OrderBy(Function(v) v))
        Finally
            f.Dispose() ' closing would ask to save the unfilled record
        End Try
    End Sub

    ' The pension fund's base tables read from a workbook: the city sheet is stored; the next
    ' stage's sheet is missing, so the program lists that stage as failed and stops there. An
    ' import workbook without its sheet stores nothing; after a forced garbage collection the
    ' program still runs.
    <Fact>
    Public Sub BaseTablesFromAWorkbookAndAMissingSheet()
        TestEnv.Fresh()
        TestEnv.SignIn(100, 101, 37)
        Dim file = Book(Path.Combine(Dir, "base.xlsx"), "XCity", New List(Of Object()) From {
            New Object() {"code", "text", "index", "prov", "mali"}, New Object() {21, "Qom", "Qom", 1, 1}, New Object() {31, "Kashan", "Kashan", 2, 1}})
        Dim m = TestEnv.OpenMain()
        Try
            Dim failed As String = Nothing
            Run(m, "BtnRecieveCalrorio", Sub(f) Import(f, file), Function(f)
                                                                                Dim b = TryCast(f, FrmInsertData_Base)
                                                                                If b Is Nothing OrElse b.GrdInfoAbort.RowCount = 0 Then Return False
                                                                                failed = b.GrdInfoAbort.GetRow(0).Cells(FrmInsertData_Base._Col_Name).Text
                                                                                Return True
                                                                            End Function)
            Assert.Equal({"Kashan", "Qom"}, New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Text_TbXCity"))).OrderBy(Function(s) s))
            Assert.Equal(ClsGlobal.GetString_BaseTables(ClsGlobal._BaseTables._XDec), failed)

            Dim other = Book(Path.Combine(Dir, "other.xlsx"), "Data", Rows(GetType(ClsPrs), Row("Code", 2001, "Family", "Karimi")))
            TestEnv.Messages.Clear()
            Run(m, "BtnReciveInfo", Sub(f) Import(f, other), Function(f) TypeOf f Is FrmInsertDataExcel AndAlso CType(f, FrmInsertDataExcel).TxtFile.Text = other)
            Assert.Equal(0, New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.None, "").Rows.Count)
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Assert.True(m.Visible)
        Finally
            m.Close()
        End Try
    End Sub

    ' A received decree row with six-digit number cells for its dates gets "13" in
    ' front of them; a degree name with an apostrophe matches no degree and is stored as 0.
    <Fact>
    Public Sub SixDigitDatesAndApostropheInDegree()
        TestEnv.Fresh()
        Dim t As New DataTable
        For Each c As DataColumn In New ClsTbInputFiHokmBazneshastegiView().Columns
            Dim n = ClsTbInputFiHokmBazneshastegiView._GetStringName(c.ColumnName)
            If n IsNot Nothing AndAlso Not t.Columns.Contains(n) Then t.Columns.Add(n, GetType(Object))
        Next
        t.Rows.Add(t.NewRow())
        t.Rows(0)(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtEjra")) = 950101.0
        t.Rows(0)(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtSodor")) = 950102.0
        t.Rows(0)(ClsTbInputFiHokmBazneshastegiView._GetStringName("Madrak")) = "O'Level"
        Dim info As New ClsTbInputHeaderAllHokmData.InfoTable
        Using f As New FrmInsertDataExcel
            f._Fill_infoClsTbInputHeaderAllHokmData(info, t.DefaultView(0))
        End Using
        Assert.Equal({"13950101", "13950102", "0"}, {info._DtEjra, info._DtSodor, info._Madrak})
    End Sub
End Class
