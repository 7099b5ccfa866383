' Builds a read-only report grid whose columns and rows depend on _Type_Select, and lets the user
' save it through an Excel export. The caller sets _Type_Select before the form loads. Load first
' calls _Initialize to lay out the column sets and columns for that kind, then fills value lists
' and binds Grdinfo to the matching search result. Debt-form kinds bind a result from
' ClsTbDBedehiKosorAccess, while Form 580 kinds bind a DataView over the 580 history, which the
' exceptional kind narrows with a row filter. BtnOk writes GrDexp's export into a file the user
' picks, and BtnCancel closes the form as cancelled.
Imports Janus.Windows.GridEX

Friend Class FrmReportOne
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Report kinds handled by _Initialize and the Load handler; the three BedehiKosor values pick
    ''' the debt-form reports and the rest pick Form 580 history reports.
    ''' </summary>
    Public Enum Type_Select
        _Form580_All = 1
        _Form580_By_Year = 2
        _BedehiKosor_All = 3
        _BedehiKosor_Estesnaii_InputData = 4
        _BedehiKosor_Estesnaii_Form580Data = 5

    End Enum
    ''' <summary>
    ''' Read by both _Initialize and the Load handler, so it must be set before the form is shown; a
    ''' caller that sets nothing gets the all-forms Form 580 report.
    ''' </summary>
    Public _Type_Select As Type_Select = Type_Select._Form580_All

    ''' <summary>
    ''' Rebuilds the grid layout for the current _Type_Select: each group of columns gets its own
    ''' column set, and every column is placed in row 0 of that set, one cell to the right of the
    ''' previous one. Load calls it before binding data and before looking up columns by key, so
    ''' every key it uses must be created here.
    ''' </summary>
    Public Sub _Initialize()
        ' Clearing both collections first means a second call starts from an empty layout instead
        ' of adding keys such as Code again.
        Grdinfo.RootTable.ColumnSets.Clear()
        Grdinfo.RootTable.Columns.Clear()
        Dim _CS As GridEXColumnSet
        Dim _c As GridEXColumn
        Select Case _Type_Select
            Case Type_Select._BedehiKosor_All, Type_Select._BedehiKosor_Estesnaii_InputData
                ' Column-set layout is switched on here so the captioned groups below appear as
                ' grouped headers over their columns.
                Grdinfo.RootTable.CellLayoutMode = Janus.Windows.GridEX.CellLayoutMode.UseColumnSets
                ' The same build pattern repeats for every set: create it with ColumnCount 0, add
                ' it to the root table, then grow ColumnCount by one per column before placing
                ' that column.
                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb22"
                _CS.ColumnCount = 0
                _CS.Caption = "مشخصات ذینفع"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("Code", ColumnType.Text, EditType.NoEdit)
                _c.Key = "Code"
                _c.Caption = "کد پرسنلی"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                ' The column set is looked up again by its key, giving the same object as _CS, and
                ' Code is fixed at cell (0,0) as the first column of the set.
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(Grdinfo.RootTable.Columns(_c.Key), 0, 0)

                _c = New GridEXColumn("Name", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                ' Because ColumnCount is raised before the add, ColumnCount - 1 is the new
                ' column's index: Name lands at (0,1) and Family at (0,2).
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Family", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام خانوادگی"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

#Region "Cls31"
                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb31"
                _CS.ColumnCount = 0
                _CS.Caption = "نوع سابقه"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("Nezam", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "خدمت نظام وظیفه"
                ' The six service-type columns only get the HasValueList flag here; the Load
                ' handler fills their lists after this method returns.
                _c.HasValueList = True
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Nehzat", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نهضت سوادآموزی"
                _c.HasValueList = True
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Tahsil", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "تحصیل"
                _c.HasValueList = True
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Tajmi", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "قراردادی و پیمانی و روز مزد"
                _c.HasValueList = True
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("HagholTadris", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "حق التدریس"
                _c.HasValueList = True
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Sayer", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "سایر"
                _c.HasValueList = True
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)
#End Region

#Region "Cls..."
                _CS = New GridEXColumnSet
                _CS.Key = "ClsPeriod"
                _CS.ColumnCount = 0
                _CS.Caption = "مدت"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                ' The exceptional forms are listed by their ranges: each range's dates first.
                If _Type_Select = Type_Select._BedehiKosor_Estesnaii_InputData Then
                    ' Present only for the exceptional input-data kind, so in that kind sal, Mah
                    ' and Roz move to indexes 2 to 4 of the period set instead of 0 to 2.
                    _c = New GridEXColumn("DtStart", ColumnType.Text, EditType.NoEdit)
                    _c.Caption = "از تاریخ"
                    Grdinfo.RootTable.Columns.Add(_c)
                    _CS.ColumnCount += 1
                    Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                    _c = New GridEXColumn("DtEnd", ColumnType.Text, EditType.NoEdit)
                    _c.Caption = "تا تاریخ"
                    Grdinfo.RootTable.Columns.Add(_c)
                    _CS.ColumnCount += 1
                    Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)
                End If

                _c = New GridEXColumn("sal", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "سال"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Mah", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "ماه"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Roz", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "روز"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)
#End Region

#Region "Cls32"
                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb32"
                _CS.ColumnCount = 0
                _CS.Caption = "محاسبات"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("DtEjra", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "تاریخ مبنای محاسبه"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Mabna", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "مبنای محاسبه"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Sahm_Mostakhdem", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "بدهی"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                ' For the exceptional forms the length is the range's (its grace days), the base and the
                ' debt (both shares) those of its debt line.
                If _Type_Select = Type_Select._BedehiKosor_Estesnaii_InputData Then
                    ' Only the bound fields change, while the column keys stay sal, Mah, Roz,
                    ' Mabna and Sahm_Mostakhdem, so later lookups by key work for both debt kinds.
                    Grdinfo.RootTable.Columns("sal").DataMember = "sal_TbDBedehiKosor"
                    Grdinfo.RootTable.Columns("Mah").DataMember = "mah_TbDBedehiKosor"
                    Grdinfo.RootTable.Columns("Roz").DataMember = "roz_TbDBedehiKosor"
                    Grdinfo.RootTable.Columns("Mabna").DataMember = "Mabna_TbFi"
                    Grdinfo.RootTable.Columns("Sahm_Mostakhdem").DataMember = "Sum_Bedehi"
                End If

#End Region

                ' _CS still refers to the calculations set at this point, so the registration-year
                ' column becomes that set's fourth cell, after the debt column.
                _c = New GridEXColumn("Sal_Exe", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "سال ثبت"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

#Region "Cls17"
                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb17"
                _CS.ColumnCount = 0
                _CS.Caption = "مشخصات کاربر صادرکننده"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("Name_TbUser", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Family_TbUser", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام خانوادگی"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                Grdinfo.RootTable.ColumnSets(_CS.Key).Add(_c, 0, _CS.ColumnCount - 1)
#End Region
            ' The Form 580 kinds reuse the same set keys as the debt kinds but place columns
            ' through _CS.Add directly, using the same index arithmetic.
            Case Type_Select._Form580_All, Type_Select._Form580_By_Year
                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb22"
                _CS.ColumnCount = 0
                _CS.Caption = "مشخصات ذینفع"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("Code", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "کد پرسنلی"
                _CS.ColumnCount += 1
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.Add(_c, 0, 0)

                _c = New GridEXColumn("Name", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Family", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام خانوادگی"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb31"
                _CS.ColumnCount = 0
                _CS.Caption = "مشخصات فرم"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("Type_TbH580", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نوع"
                _c.HasValueList = True
                ' Unlike the debt kinds, these value lists are filled at build time from a domain
                ' table, mapping the stored Id_Domain to its Name_Domain text.
                _c.ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._TypeBazneshastegi, False).DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("dtEjra", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "تاریخ اجراء"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Dt_Form", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "تاریخ صدور"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("DtRegister_TbH580", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "تاریخ ثبت"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Ave_TbH580", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "میانگین"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Hogh_TbH580", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "حقوق"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Status_TbH580", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "وضعیت"
                _c.HasValueList = True
                ' Status ids are shown by name through the same domain lookup, here from the
                ' decree-state domain.
                _c.ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._StateHokm, False).DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _CS = New GridEXColumnSet
                _CS.Key = "ClsPeriod"
                _CS.ColumnCount = 0
                _CS.Caption = "مدت"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                ' The period columns are keyed Sabghe, Month and Day for the 580 history rows,
                ' while the debt kinds use sal, Mah and Roz.
                _c = New GridEXColumn("Sabghe", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "سال"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Month", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "ماه"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Day", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "روز"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)
                _CS = New GridEXColumnSet
                _CS.Key = "ClsTb17"
                _CS.ColumnCount = 0
                _CS.Caption = "مشخصات کاربر صادرکننده"
                Grdinfo.RootTable.ColumnSets.Add(_CS)

                _c = New GridEXColumn("Name_TbUser", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)

                _c = New GridEXColumn("Family_TbUser", ColumnType.Text, EditType.NoEdit)
                _c.Caption = "نام خانوادگی"
                Grdinfo.RootTable.Columns.Add(_c)
                _CS.ColumnCount += 1
                _CS.Add(_c, 0, _CS.ColumnCount - 1)
        End Select

    End Sub

    ''' <summary>
    ''' Asks for a target .xls path; cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim _Save As New SaveFileDialog
        _Save.Filter = "Excel Files|*.xls"
        If _Save.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' FileMode.Create truncates an existing file at that path before the export writes
            ' into it.
            Dim _fs As New IO.FileStream(_Save.FileName, IO.FileMode.Create, IO.FileAccess.Write)
            Try
                ' An export error is reported in a message box instead of being raised, and
                ' control still reaches the Close below.
                GrDexp.Export(_fs)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' Closing the stream after the Try means the file handle is released whether the
            ' export succeeded or failed.
            _fs.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds the layout for the selected kind, then fills value lists and binds the data.
    ''' </summary>
    Private Sub FrmSelectOkBedehiKosor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before the column lookups below, because Columns("Nezam") and the other
        ' keys only exist once _Initialize has built them.
        _Initialize()
        Select Case _Type_Select
            Case Type_Select._BedehiKosor_All, Type_Select._BedehiKosor_Estesnaii_InputData
                Dim Cls As New ClsTbDBedehiKosorView.infoTable
                ' The search is limited to records whose status is 1.
                Cls._Status = 1
                ' The exceptional extra-years report lists those debts forms only, as entered.
                If _Type_Select = Type_Select._BedehiKosor_Estesnaii_InputData Then Cls._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                Dim Cl580 As New ClsDomain(ClsGlobal._Enum._StateHokm, False)
                Dim _Cls As New ClsDomain(ClsGlobal._Enum._TypeGovahiBedehiKosor, False)
                ' Every name in the service-type domain is replaced with an asterisk, so each of
                ' the six columns shows a plain mark for any id found in the domain and nothing
                ' readable otherwise. The change is made on this local copy only.
                For Each _Row As DataRow In _Cls.Rows
                    _Row("Name_Domain") = "*"
                Next
                ' All six columns share the same view of the altered domain table.
                Grdinfo.RootTable.Columns("Nezam").ValueList.PopulateValueList(_Cls.DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns("Nehzat").ValueList.PopulateValueList(_Cls.DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns("Tahsil").ValueList.PopulateValueList(_Cls.DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns("Tajmi").ValueList.PopulateValueList(_Cls.DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns("HagholTadris").ValueList.PopulateValueList(_Cls.DefaultView, "Id_Domain", "Name_Domain")
                Grdinfo.RootTable.Columns("Sayer").ValueList.PopulateValueList(_Cls.DefaultView, "Id_Domain", "Name_Domain")
                ' The exceptional forms (FrmBedhiOKosorAll) link their decree to their ranges and keep
                ' their debt in the ranges' debt lines, which _SearchView reads; the report's search
                ' takes the decree and the debt from the form's header.
                Grdinfo.DataSource = If(_Type_Select = Type_Select._BedehiKosor_Estesnaii_InputData, New ClsTbDBedehiKosorAccess()._SearchView(Cls), New ClsTbDBedehiKosorAccess()._Search_ReportOne(Cls, Nothing))
            Case Type_Select._Form580_All, Type_Select._Form580_By_Year, Type_Select._BedehiKosor_Estesnaii_Form580Data
                ' An empty filter object is passed, so the history search runs with no field
                ' conditions set here.
                Dim Cls As New ClsTbH580HistoryView.InfoTable

                ' Wrapping the result in a DataView lets the exceptional kind narrow the rows with
                ' RowFilter without running the search again.
                Dim _View As New DataView(New ClsTbH580Access()._SearchView_ClsTbH580HistoryView(Cls, Nothing))
                If _Type_Select = Type_Select._BedehiKosor_Estesnaii_Form580Data Then
                    ' The Form 580 forms whose service periods hold exceptional extra years.
                    Dim _One As New ClsTbOne.InfoTable
                    ' The matching is done by description text, taken from the exceptional
                    ' extra-years service type, and restricted to Form 580 rows selected by
                    ' header.
                    _One._Sharhe = ClsGlobal.GetString_Type_Savabegh_One(ClsGlobal._Type_Savabegh_One._Erfaghi_Estesnai)
                    _One._Type_For_Form_TbOne = ClsGlobal._Type_For_Form._Form580
                    _One._Selection = ClsGlobal._Selection._By_Header
                    ' Starting the list with 0 keeps the IN clause valid when the search returns
                    ' no rows. For example, with form ids 12 and 40 the filter becomes ID_TbH580
                    ' in (0,12,40).
                    Dim _Ids As String = "0"
                    For Each _Row As DataRow In New ClsTbOneAccess()._Search(_One).Rows
                        ' CLng forces each id to a whole number, so only numeric text is joined
                        ' into the filter expression.
                        _Ids &= "," & CLng(_Row(ClsTbOne._ID_TbH580))
                    Next
                    _View.RowFilter = "ID_TbH580 in (" & _Ids & ")"
                End If
                ' All three Form 580 kinds bind the view, and only the exceptional kind has a row
                ' filter on it.
                Grdinfo.DataSource = _View
        End Select
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' DialogResult is set before closing so a caller that shows this form with ShowDialog sees
        ' Cancel.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
