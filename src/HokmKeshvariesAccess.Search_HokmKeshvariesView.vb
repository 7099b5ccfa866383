' Runs one parameterized SQL search that merges HokmKeshvaries and HokmHamahangs rows inside a
' derived table Tab, driven by the fields of a HokmKeshvariesView.InfoTable. A first pass walks
' the fields in a fixed order. For each field with a non-default value it appends an equality test
' qualified with HokmKeshvaries and registers the field's parameter on one ClsDataBase; a Select
' Case on _Selection then adds a Serial or StartDate rule. After ' union ', a second pass tests a
' subset of those fields on HokmHamahangs and reuses the registered parameters, so it must follow
' the first. ClsDataBase._ReadData runs the text and its result is returned; any exception gives a
' message box and Nothing.
Partial Public Class HokmKeshvariesAccess
    ''' <summary>
    ''' A field counts as unset when it holds its default: 0 for numbers, String.Empty for strings
    ''' (VB's &lt;&gt; treats Nothing as empty too), False for Booleans and _StatusKeshvari._New for
    ''' ActionType. Unset fields add no test, so a stored default cannot be searched for. The
    ''' exceptions are EmpID, Serial, ActionType, SendDate, ActivityHours and BahreVariLevel, whose
    ''' _Update_ flag set to _Yes forces the test even at the default. With every field unset and a
    ''' _Selection that matches no Case, neither branch gets a WHERE, and all distinct rows of both
    ''' tables come back.
    ''' </summary>
    Public Function Search_HokmKeshvariesView(ByVal InfoHokmKeshvariesView As HokmKeshvariesView.InfoTable) As HokmKeshvariesView
        Try
            Dim sqlQry As String = String.Empty
            Dim sqlWhere As String = String.Empty
            ' FlagAnd records whether sqlWhere already holds a condition. Each block adds ' And '
            ' only when it is True and then sets it, so the first condition written has no leading
            ' And. Its value at the end of each pass decides whether ' WHERE ' is written at all.
            ' It is reset before the HokmHamahangs branch builds its own clause.
            Dim FlagAnd As Boolean = False
            ' ORDER BY for the outer select over Tab, written after ") as Tab ".
            Dim sqlOrder As String = String.Empty
            ' Serial for that ORDER BY: the column lists of Tab hold no Serial of their own.
            Dim sqlSerial As String = IIf(InfoHokmKeshvariesView._Selection = HokmKeshvariesView._Selection.HokmEdit Or InfoHokmKeshvariesView._Selection = HokmKeshvariesView._Selection.HokmBefore Or InfoHokmKeshvariesView._Selection = HokmKeshvariesView._Selection.HokmAfter, ",Serial", String.Empty)

            ' One ClsDataBase carries both the final SQL text and the bound parameters. Each
            ' first-pass block adds to _lstParameterName and _lstParameterValue together, so entry
            ' i of one stays paired with entry i of the other. Nothing else in this method adds to
            ' them, so every @name that the Select Case texts or the union branch use must have
            ' been registered here. Example: EmpID 7 and RegionCode 3 leave the lists as [@EmpID,
            ' @RegionCode] and [7, 3].
            Dim cls As New ClsDataBase
            '====================================
            sqlQry = "Select " & HokmKeshvariesView.GetSqlCommand(HokmKeshvariesView._Select._Header) & " From ( "

            ' First union branch: the columns GetSqlCommand gives for _Khadamat, plus sqlSerial.
            ' The HokmHamahangs branch appends the same sqlSerial, so Serial goes into both
            ' branches or into neither, and the two branches change width together.
            sqlQry = sqlQry & "Select " & HokmKeshvariesView.GetSqlCommand(HokmKeshvariesView._Select._Khadamat) & sqlSerial
            ' The table is not aliased, so the 'HokmKeshvaries.' prefix on every first-pass
            ' condition names this outer row. The Select Case subqueries reuse that same name as
            ' an alias for an inner copy, which shadows the outer table inside their parentheses.
            sqlQry = sqlQry & " From HokmKeshvaries"
            '====================================
            With InfoHokmKeshvariesView
                ' EmpID is tested when it is nonzero or when _Update_EmpID is _Yes. Example: EmpID
                ' 0 with the flag set writes EmpID=@EmpID bound to 0 and matches only rows stored
                ' with 0; EmpID 0 without the flag leaves every employee in. Every _Selection case
                ' below except HokmEdit writes @EmpID into its own text, so those cases need this
                ' block to have registered it.
                If ._Update_EmpID = ClsGlobal._Updated._Yes Or Not (._EmpID = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                    cls._lstParameterName.Add("@EmpID")
                    cls._lstParameterValue.Add(._EmpID)
                End If
                ' Serial follows the EmpID rule; VB's Or evaluates both comparisons, and either
                ' one being true adds the test. A forced Serial combined with a _Selection that
                ' also fixes Serial through a subquery ANDs both tests, so a row survives only
                ' when the two serials agree. Example: Serial 5 with GetSerial lets no row pass in
                ' either branch for an employee whose highest serial is 8.
                If ._Update_Serial = ClsGlobal._Updated._Yes Or Not (._Serial = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Serial=@Serial"
                    cls._lstParameterName.Add("@Serial")
                    cls._lstParameterValue.Add(._Serial)
                End If
                ' EventCode has no update flag, so EventCode 0 reads as unset and cannot be
                ' searched for. Example: EventCode 4 writes HokmKeshvaries.EventCode=@EventCode
                ' bound to 4. The FirstHokm-style subqueries below do not see this value; they
                ' apply their own EventCode <> 1 rule to the inner copy.
                If ._EventCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.EventCode=@EventCode"
                    cls._lstParameterName.Add("@EventCode")
                    cls._lstParameterValue.Add(._EventCode)
                End If
                ' Conditions land in sqlWhere in the order of these blocks, not in the order the
                ' caller filled the fields. Example: EmpID 7 and RegionCode 3 give
                ' 'HokmKeshvaries.EmpID=@EmpID And HokmKeshvaries.RegionCode=@RegionCode'. With
                ' EmpID unset, the same RegionCode gives that single condition with no leading
                ' And.
                If ._RegionCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.RegionCode=@RegionCode"
                    cls._lstParameterName.Add("@RegionCode")
                    cls._lstParameterValue.Add(._RegionCode)
                End If
                If ._EmployeeServiceType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.EmployeeServiceType=@EmployeeServiceType"
                    cls._lstParameterName.Add("@EmployeeServiceType")
                    cls._lstParameterValue.Add(._EmployeeServiceType)
                End If
                If ._HokmTypeCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.HokmTypeCode=@HokmTypeCode"
                    cls._lstParameterName.Add("@HokmTypeCode")
                    cls._lstParameterValue.Add(._HokmTypeCode)
                End If
                If ._HokmNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.HokmNo=@HokmNo"
                    cls._lstParameterName.Add("@HokmNo")
                    cls._lstParameterValue.Add(._HokmNo)
                End If
                ' Dates are held as numbers and compared for exact equality, so a date field here
                ' narrows the search to one value. The only range tests in this method are the
                ' StartDate ones that HokmBefore, HokmAfter and HokmSayer write.
                If ._HokmDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.HokmDate=@HokmDate"
                    cls._lstParameterName.Add("@HokmDate")
                    cls._lstParameterValue.Add(._HokmDate)
                End If
                If ._IssueDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.IssueDate=@IssueDate"
                    cls._lstParameterName.Add("@IssueDate")
                    cls._lstParameterValue.Add(._IssueDate)
                End If
                ' HokmBefore and HokmAfter later cut the exact text
                ' 'HokmKeshvaries.StartDate=@StartDate' out of sqlWhere with String.Replace, so
                ' this spelling must not change. The @StartDate value registered here stays in the
                ' lists and feeds the range test that replaces it. The table prefix keeps the
                ' Replace from touching the ContractStartDate test, whose text does not contain
                ' this string.
                If ._StartDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.StartDate=@StartDate"
                    cls._lstParameterName.Add("@StartDate")
                    cls._lstParameterValue.Add(._StartDate)
                End If
                If ._EndDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.EndDate=@EndDate"
                    cls._lstParameterName.Add("@EndDate")
                    cls._lstParameterValue.Add(._EndDate)
                End If
                If ._ActionDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ActionDate=@ActionDate"
                    cls._lstParameterName.Add("@ActionDate")
                    cls._lstParameterValue.Add(._ActionDate)
                End If
                If ._MamorRegion <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MamorRegion=@MamorRegion"
                    cls._lstParameterName.Add("@MamorRegion")
                    cls._lstParameterValue.Add(._MamorRegion)
                End If
                ' VB's <> on strings treats Nothing the same as String.Empty, so both mean unset.
                ' The stored value must match the whole string exactly; 'ab' does not find 'abc'.
                If ._OrganRegion <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.OrganRegion=@OrganRegion"
                    cls._lstParameterName.Add("@OrganRegion")
                    cls._lstParameterValue.Add(._OrganRegion)
                End If
                If ._JustificationDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.JustificationDate=@JustificationDate"
                    cls._lstParameterName.Add("@JustificationDate")
                    cls._lstParameterValue.Add(._JustificationDate)
                End If
                If ._JustificationNo <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.JustificationNo=@JustificationNo"
                    cls._lstParameterName.Add("@JustificationNo")
                    cls._lstParameterValue.Add(._JustificationNo)
                End If
                ' A Boolean adds a test only when it is True and then binds True. False looks the
                ' same as unset, so no search through this method can pick out rows whose ShPost
                ' is false.
                If ._ShPost = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ShPost=@ShPost"
                    cls._lstParameterName.Add("@ShPost")
                    cls._lstParameterValue.Add(._ShPost)
                End If
                If ._SazPostCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SazPostCode=@SazPostCode"
                    cls._lstParameterName.Add("@SazPostCode")
                    cls._lstParameterValue.Add(._SazPostCode)
                End If
                If ._MahaleKhedmat <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MahaleKhedmat=@MahaleKhedmat"
                    cls._lstParameterName.Add("@MahaleKhedmat")
                    cls._lstParameterValue.Add(._MahaleKhedmat)
                End If
                If ._Consider <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Consider=@Consider"
                    cls._lstParameterName.Add("@Consider")
                    cls._lstParameterValue.Add(._Consider)
                End If
                ' Year, month and day parts are separate fields with separate tests. Setting only
                ' YearBaz to 3 filters on that part alone and leaves MonthBaz and DayBaz open.
                If ._YearBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.YearBaz=@YearBaz"
                    cls._lstParameterName.Add("@YearBaz")
                    cls._lstParameterValue.Add(._YearBaz)
                End If
                If ._MonthBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MonthBaz=@MonthBaz"
                    cls._lstParameterName.Add("@MonthBaz")
                    cls._lstParameterValue.Add(._MonthBaz)
                End If
                If ._DayBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DayBaz=@DayBaz"
                    cls._lstParameterName.Add("@DayBaz")
                    cls._lstParameterValue.Add(._DayBaz)
                End If
                If ._YearGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.YearGov=@YearGov"
                    cls._lstParameterName.Add("@YearGov")
                    cls._lstParameterValue.Add(._YearGov)
                End If
                If ._MonthGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MonthGov=@MonthGov"
                    cls._lstParameterName.Add("@MonthGov")
                    cls._lstParameterValue.Add(._MonthGov)
                End If
                If ._DayGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DayGov=@DayGov"
                    cls._lstParameterName.Add("@DayGov")
                    cls._lstParameterValue.Add(._DayGov)
                End If
                If ._YearExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.YearExp=@YearExp"
                    cls._lstParameterName.Add("@YearExp")
                    cls._lstParameterValue.Add(._YearExp)
                End If
                If ._MonthExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MonthExp=@MonthExp"
                    cls._lstParameterName.Add("@MonthExp")
                    cls._lstParameterValue.Add(._MonthExp)
                End If
                If ._DayExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DayExp=@DayExp"
                    cls._lstParameterName.Add("@DayExp")
                    cls._lstParameterValue.Add(._DayExp)
                End If
                If ._PostNo <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.PostNo=@PostNo"
                    cls._lstParameterName.Add("@PostNo")
                    cls._lstParameterValue.Add(._PostNo)
                End If
                If ._ChildNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ChildNo=@ChildNo"
                    cls._lstParameterName.Add("@ChildNo")
                    cls._lstParameterValue.Add(._ChildNo)
                End If
                ' NumberOfChildren has no counterpart in the HokmHamahangs branch. Setting it
                ' narrows only the HokmKeshvaries rows; HokmHamahangs rows that pass their own
                ' filters still come back through the union.
                If ._NumberOfChildren <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.NumberOfChildren=@NumberOfChildren"
                    cls._lstParameterName.Add("@NumberOfChildren")
                    cls._lstParameterValue.Add(._NumberOfChildren)
                End If
                If ._MarriageStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MarriageStatus=@MarriageStatus"
                    cls._lstParameterName.Add("@MarriageStatus")
                    cls._lstParameterValue.Add(._MarriageStatus)
                End If
                If ._UserCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.UserCode=@UserCode"
                    cls._lstParameterName.Add("@UserCode")
                    cls._lstParameterValue.Add(._UserCode)
                End If
                If ._EducationDocCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.EducationDocCode=@EducationDocCode"
                    cls._lstParameterName.Add("@EducationDocCode")
                    cls._lstParameterValue.Add(._EducationDocCode)
                End If
                If ._MainJobBranchCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MainJobBranchCode=@MainJobBranchCode"
                    cls._lstParameterName.Add("@MainJobBranchCode")
                    cls._lstParameterValue.Add(._MainJobBranchCode)
                End If
                If ._RasteType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.RasteType=@RasteType"
                    cls._lstParameterName.Add("@RasteType")
                    cls._lstParameterValue.Add(._RasteType)
                End If
                If ._Time <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Time=@Time"
                    cls._lstParameterName.Add("@Time")
                    cls._lstParameterValue.Add(._Time)
                End If
                If ._EducationMajorCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.EducationMajorCode=@EducationMajorCode"
                    cls._lstParameterName.Add("@EducationMajorCode")
                    cls._lstParameterValue.Add(._EducationMajorCode)
                End If
                If ._Movement = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Movement=@Movement"
                    cls._lstParameterName.Add("@Movement")
                    cls._lstParameterValue.Add(._Movement)
                End If
                If ._UnitCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.UnitCode=@UnitCode"
                    cls._lstParameterName.Add("@UnitCode")
                    cls._lstParameterValue.Add(._UnitCode)
                End If
                If ._YearErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.YearErfaghi=@YearErfaghi"
                    cls._lstParameterName.Add("@YearErfaghi")
                    cls._lstParameterValue.Add(._YearErfaghi)
                End If
                If ._MonthErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MonthErfaghi=@MonthErfaghi"
                    cls._lstParameterName.Add("@MonthErfaghi")
                    cls._lstParameterValue.Add(._MonthErfaghi)
                End If
                If ._DayErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DayErfaghi=@DayErfaghi"
                    cls._lstParameterName.Add("@DayErfaghi")
                    cls._lstParameterValue.Add(._DayErfaghi)
                End If
                If ._RotbeKarshenas <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.RotbeKarshenas=@RotbeKarshenas"
                    cls._lstParameterName.Add("@RotbeKarshenas")
                    cls._lstParameterValue.Add(._RotbeKarshenas)
                End If
                If ._MoveToPayegahSerial <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MoveToPayegahSerial=@MoveToPayegahSerial"
                    cls._lstParameterName.Add("@MoveToPayegahSerial")
                    cls._lstParameterValue.Add(._MoveToPayegahSerial)
                End If
                If ._IsargarType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.IsargarType=@IsargarType"
                    cls._lstParameterName.Add("@IsargarType")
                    cls._lstParameterValue.Add(._IsargarType)
                End If
                If ._CurrentStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.CurrentStatus=@CurrentStatus"
                    cls._lstParameterName.Add("@CurrentStatus")
                    cls._lstParameterValue.Add(._CurrentStatus)
                End If
                If ._CurrentStatusDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.CurrentStatusDate=@CurrentStatusDate"
                    cls._lstParameterName.Add("@CurrentStatusDate")
                    cls._lstParameterValue.Add(._CurrentStatusDate)
                End If
                If ._ShiftCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ShiftCode=@ShiftCode"
                    cls._lstParameterName.Add("@ShiftCode")
                    cls._lstParameterValue.Add(._ShiftCode)
                End If
                If ._HokmDescription <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.HokmDescription=@HokmDescription"
                    cls._lstParameterName.Add("@HokmDescription")
                    cls._lstParameterValue.Add(._HokmDescription)
                End If
                If ._JobCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.JobCode=@JobCode"
                    cls._lstParameterName.Add("@JobCode")
                    cls._lstParameterValue.Add(._JobCode)
                End If
                ' Grouh is tested on HokmKeshvaries only. The HokmHamahangs branch has no Grouh
                ' test, and its Gorooh column is tied to _Tabageh instead, so these two fields
                ' reach the second table differently.
                If ._Grouh <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Grouh=@Grouh"
                    cls._lstParameterName.Add("@Grouh")
                    cls._lstParameterValue.Add(._Grouh)
                End If
                If ._RotbehShoghli <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.RotbehShoghli=@RotbehShoghli"
                    cls._lstParameterName.Add("@RotbehShoghli")
                    cls._lstParameterValue.Add(._RotbehShoghli)
                End If
                ' The union branch reuses this @Tabageh against its Gorooh column, so one value
                ' filters both HokmKeshvaries.Tabageh and HokmHamahangs.Gorooh.
                If ._Tabageh <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Tabageh=@Tabageh"
                    cls._lstParameterName.Add("@Tabageh")
                    cls._lstParameterValue.Add(._Tabageh)
                End If
                If ._OldTabaghe <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.OldTabaghe=@OldTabaghe"
                    cls._lstParameterName.Add("@OldTabaghe")
                    cls._lstParameterValue.Add(._OldTabaghe)
                End If
                If ._OccupationState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.OccupationState=@OccupationState"
                    cls._lstParameterName.Add("@OccupationState")
                    cls._lstParameterValue.Add(._OccupationState)
                End If
                If ._OccupationStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.OccupationStateDate=@OccupationStateDate"
                    cls._lstParameterName.Add("@OccupationStateDate")
                    cls._lstParameterValue.Add(._OccupationStateDate)
                End If
                If ._OccupationStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.OccupationStatus=@OccupationStatus"
                    cls._lstParameterName.Add("@OccupationStatus")
                    cls._lstParameterValue.Add(._OccupationStatus)
                End If
                If ._OccupationStatusDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.OccupationStatusDate=@OccupationStatusDate"
                    cls._lstParameterName.Add("@OccupationStatusDate")
                    cls._lstParameterValue.Add(._OccupationStatusDate)
                End If
                If ._SalaryStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SalaryStatus=@SalaryStatus"
                    cls._lstParameterName.Add("@SalaryStatus")
                    cls._lstParameterValue.Add(._SalaryStatus)
                End If
                If ._SalaryStatusDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SalaryStatusDate=@SalaryStatusDate"
                    cls._lstParameterName.Add("@SalaryStatusDate")
                    cls._lstParameterValue.Add(._SalaryStatusDate)
                End If
                If ._SalaryStateType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SalaryStateType=@SalaryStateType"
                    cls._lstParameterName.Add("@SalaryStateType")
                    cls._lstParameterValue.Add(._SalaryStateType)
                End If
                If ._SalaryStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SalaryStateDate=@SalaryStateDate"
                    cls._lstParameterName.Add("@SalaryStateDate")
                    cls._lstParameterValue.Add(._SalaryStateDate)
                End If
                If ._WorkTimeType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.WorkTimeType=@WorkTimeType"
                    cls._lstParameterName.Add("@WorkTimeType")
                    cls._lstParameterValue.Add(._WorkTimeType)
                End If
                If ._WorkTimeTypeDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.WorkTimeTypeDate=@WorkTimeTypeDate"
                    cls._lstParameterName.Add("@WorkTimeTypeDate")
                    cls._lstParameterValue.Add(._WorkTimeTypeDate)
                End If
                If ._SalaryRaitoState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SalaryRaitoState=@SalaryRaitoState"
                    cls._lstParameterName.Add("@SalaryRaitoState")
                    cls._lstParameterValue.Add(._SalaryRaitoState)
                End If
                If ._SalaryRatioStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SalaryRatioStateDate=@SalaryRatioStateDate"
                    cls._lstParameterName.Add("@SalaryRatioStateDate")
                    cls._lstParameterValue.Add(._SalaryRatioStateDate)
                End If
                If ._WorkRatioState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.WorkRatioState=@WorkRatioState"
                    cls._lstParameterName.Add("@WorkRatioState")
                    cls._lstParameterValue.Add(._WorkRatioState)
                End If
                If ._WorkRaitoStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.WorkRaitoStateDate=@WorkRaitoStateDate"
                    cls._lstParameterName.Add("@WorkRaitoStateDate")
                    cls._lstParameterValue.Add(._WorkRaitoStateDate)
                End If
                If ._MostakhdemNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MostakhdemNo=@MostakhdemNo"
                    cls._lstParameterName.Add("@MostakhdemNo")
                    cls._lstParameterValue.Add(._MostakhdemNo)
                End If
                If ._Signature = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Signature=@Signature"
                    cls._lstParameterName.Add("@Signature")
                    cls._lstParameterValue.Add(._Signature)
                End If
                If ._DocumentScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DocumentScore=@DocumentScore"
                    cls._lstParameterName.Add("@DocumentScore")
                    cls._lstParameterValue.Add(._DocumentScore)
                End If
                If ._SkillScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SkillScore=@SkillScore"
                    cls._lstParameterName.Add("@SkillScore")
                    cls._lstParameterValue.Add(._SkillScore)
                End If
                If ._ZemnKhedmatScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ZemnKhedmatScore=@ZemnKhedmatScore"
                    cls._lstParameterName.Add("@ZemnKhedmatScore")
                    cls._lstParameterValue.Add(._ZemnKhedmatScore)
                End If
                If ._SanavatScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SanavatScore=@SanavatScore"
                    cls._lstParameterName.Add("@SanavatScore")
                    cls._lstParameterValue.Add(._SanavatScore)
                End If
                If ._ExperienceScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ExperienceScore=@ExperienceScore"
                    cls._lstParameterName.Add("@ExperienceScore")
                    cls._lstParameterValue.Add(._ExperienceScore)
                End If
                If ._ManagementHistoryPercent <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ManagementHistoryPercent=@ManagementHistoryPercent"
                    cls._lstParameterName.Add("@ManagementHistoryPercent")
                    cls._lstParameterValue.Add(._ManagementHistoryPercent)
                End If
                If ._SarparastiHistoryPercent <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SarparastiHistoryPercent=@SarparastiHistoryPercent"
                    cls._lstParameterName.Add("@SarparastiHistoryPercent")
                    cls._lstParameterValue.Add(._SarparastiHistoryPercent)
                End If
                ' Like every Boolean block, this binds True only. When it is set together with
                ' ScoresModified below, the stored row must have both columns True.
                If ._AllScoresCalculated = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.AllScoresCalculated=@AllScoresCalculated"
                    cls._lstParameterName.Add("@AllScoresCalculated")
                    cls._lstParameterValue.Add(._AllScoresCalculated)
                End If
                ' ActionType uses _StatusKeshvari._New as its unset value instead of 0. It is
                ' tested when it differs from _New or when _Update_ActionType is _Yes, and only
                ' then is @ActionType registered. Every _Selection case except GetSerial and
                ' HokmEdit writes @ActionType into its own text.
                If ._Update_ActionType = ClsGlobal._Updated._Yes Or Not (._ActionType = ClsGlobal._StatusKeshvari._New) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ActionType=@ActionType"
                    cls._lstParameterName.Add("@ActionType")
                    cls._lstParameterValue.Add(._ActionType)
                End If
                If ._JobRatingDegree <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.JobRatingDegree=@JobRatingDegree"
                    cls._lstParameterName.Add("@JobRatingDegree")
                    cls._lstParameterValue.Add(._JobRatingDegree)
                End If
                If ._NeedToEditSerial <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.NeedToEditSerial=@NeedToEditSerial"
                    cls._lstParameterName.Add("@NeedToEditSerial")
                    cls._lstParameterValue.Add(._NeedToEditSerial)
                End If
                If ._UserName <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.UserName=@UserName"
                    cls._lstParameterName.Add("@UserName")
                    cls._lstParameterValue.Add(._UserName)
                End If
                If ._ExtraChilds <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ExtraChilds=@ExtraChilds"
                    cls._lstParameterName.Add("@ExtraChilds")
                    cls._lstParameterValue.Add(._ExtraChilds)
                End If
                If ._GeographyRegionUnit <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.GeographyRegionUnit=@GeographyRegionUnit"
                    cls._lstParameterName.Add("@GeographyRegionUnit")
                    cls._lstParameterValue.Add(._GeographyRegionUnit)
                End If
                If ._ManagementLevel <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ManagementLevel=@ManagementLevel"
                    cls._lstParameterName.Add("@ManagementLevel")
                    cls._lstParameterValue.Add(._ManagementLevel)
                End If
                If ._HashCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.HashCode=@HashCode"
                    cls._lstParameterName.Add("@HashCode")
                    cls._lstParameterValue.Add(._HashCode)
                End If
                If ._ReshteTadrisCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ReshteTadrisCode=@ReshteTadrisCode"
                    cls._lstParameterName.Add("@ReshteTadrisCode")
                    cls._lstParameterValue.Add(._ReshteTadrisCode)
                End If
                If ._AmozeshiJobBranchCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.AmozeshiJobBranchCode=@AmozeshiJobBranchCode"
                    cls._lstParameterName.Add("@AmozeshiJobBranchCode")
                    cls._lstParameterValue.Add(._AmozeshiJobBranchCode)
                End If
                If ._AmozeshiSazPostCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.AmozeshiSazPostCode=@AmozeshiSazPostCode"
                    cls._lstParameterName.Add("@AmozeshiSazPostCode")
                    cls._lstParameterValue.Add(._AmozeshiSazPostCode)
                End If
                If ._MartabeHamtrazi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.MartabeHamtrazi=@MartabeHamtrazi"
                    cls._lstParameterName.Add("@MartabeHamtrazi")
                    cls._lstParameterValue.Add(._MartabeHamtrazi)
                End If
                If ._PayeHamtrazi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.PayeHamtrazi=@PayeHamtrazi"
                    cls._lstParameterName.Add("@PayeHamtrazi")
                    cls._lstParameterValue.Add(._PayeHamtrazi)
                End If
                If ._DomesticEmployee = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DomesticEmployee=@DomesticEmployee"
                    cls._lstParameterName.Add("@DomesticEmployee")
                    cls._lstParameterValue.Add(._DomesticEmployee)
                End If
                If ._DestinationRegionCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.DestinationRegionCode=@DestinationRegionCode"
                    cls._lstParameterName.Add("@DestinationRegionCode")
                    cls._lstParameterValue.Add(._DestinationRegionCode)
                End If
                If ._PayeErfaghiheyatElmi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.PayeErfaghiheyatElmi=@PayeErfaghiheyatElmi"
                    cls._lstParameterName.Add("@PayeErfaghiheyatElmi")
                    cls._lstParameterValue.Add(._PayeErfaghiheyatElmi)
                End If
                If ._ReplacingFlag <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ReplacingFlag=@ReplacingFlag"
                    cls._lstParameterName.Add("@ReplacingFlag")
                    cls._lstParameterValue.Add(._ReplacingFlag)
                End If
                If ._ModifiedTatbighFlag = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ModifiedTatbighFlag=@ModifiedTatbighFlag"
                    cls._lstParameterName.Add("@ModifiedTatbighFlag")
                    cls._lstParameterValue.Add(._ModifiedTatbighFlag)
                End If
                If ._GozineshOkNumber <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.GozineshOkNumber=@GozineshOkNumber"
                    cls._lstParameterName.Add("@GozineshOkNumber")
                    cls._lstParameterValue.Add(._GozineshOkNumber)
                End If
                If ._GozineshOkDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.GozineshOkDate=@GozineshOkDate"
                    cls._lstParameterName.Add("@GozineshOkDate")
                    cls._lstParameterValue.Add(._GozineshOkDate)
                End If
                If ._ContractStartDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ContractStartDate=@ContractStartDate"
                    cls._lstParameterName.Add("@ContractStartDate")
                    cls._lstParameterValue.Add(._ContractStartDate)
                End If
                If ._InsuranceType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.InsuranceType=@InsuranceType"
                    cls._lstParameterName.Add("@InsuranceType")
                    cls._lstParameterValue.Add(._InsuranceType)
                End If
                If ._ExpertPersonel <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ExpertPersonel=@ExpertPersonel"
                    cls._lstParameterName.Add("@ExpertPersonel")
                    cls._lstParameterValue.Add(._ExpertPersonel)
                End If
                If ._Paye <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.Paye=@Paye"
                    cls._lstParameterName.Add("@Paye")
                    cls._lstParameterValue.Add(._Paye)
                End If
                If ._PayeTashvighi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.PayeTashvighi=@PayeTashvighi"
                    cls._lstParameterName.Add("@PayeTashvighi")
                    cls._lstParameterValue.Add(._PayeTashvighi)
                End If
                If ._PayeIsargari <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.PayeIsargari=@PayeIsargari"
                    cls._lstParameterName.Add("@PayeIsargari")
                    cls._lstParameterValue.Add(._PayeIsargari)
                End If
                If ._TabagheTashvigi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.TabagheTashvigi=@TabagheTashvigi"
                    cls._lstParameterName.Add("@TabagheTashvigi")
                    cls._lstParameterValue.Add(._TabagheTashvigi)
                End If
                ' SendDate, and ActivityHours and BahreVariLevel below, follow the EmpID rule:
                ' they are tested when nonzero or when forced by their _Update_ flag. The flag is
                ' the only way to match a stored 0.
                If ._Update_SendDate = ClsGlobal._Updated._Yes Or Not (._SendDate = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.SendDate=@SendDate"
                    cls._lstParameterName.Add("@SendDate")
                    cls._lstParameterValue.Add(._SendDate)
                End If
                If ._Update_ActivityHours = ClsGlobal._Updated._Yes Or Not (._ActivityHours = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ActivityHours=@ActivityHours"
                    cls._lstParameterName.Add("@ActivityHours")
                    cls._lstParameterValue.Add(._ActivityHours)
                End If
                If ._ScoresModified = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.ScoresModified=@ScoresModified"
                    cls._lstParameterName.Add("@ScoresModified")
                    cls._lstParameterValue.Add(._ScoresModified)
                End If
                If ._Update_BahreVariLevel = ClsGlobal._Updated._Yes Or Not (._BahreVariLevel = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.BahreVariLevel=@BahreVariLevel"
                    cls._lstParameterName.Add("@BahreVariLevel")
                    cls._lstParameterValue.Add(._BahreVariLevel)
                End If
                ' This is the last field test. After it, sqlWhere holds every first-pass condition
                ' and the parameter lists are complete, because no later step adds a parameter.
                If ._RotbehShoghliHerfe <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmKeshvaries.RotbehShoghliHerfe=@RotbehShoghliHerfe"
                    cls._lstParameterName.Add("@RotbehShoghliHerfe")
                    cls._lstParameterValue.Add(._RotbehShoghliHerfe)
                End If
                '====================================
                Select Case ._Selection
                    ' FirstHokm keeps the outer row whose Serial equals one serial picked by a
                    ' Top(1) subquery over the same employee and ActionType, skipping EventCode 1
                    ' and Serials 1 and 0. The direction depends on ActionType: _New takes the
                    ' lowest remaining serial, any other value the highest. Example: serials 0, 1,
                    ' 3, 5, 8, none with EventCode 1, leave 3, 5 and 8, so _New gives 3 and any
                    ' other ActionType gives 8. If nothing remains, the subquery yields NULL and
                    ' no HokmKeshvaries row passes.
                    Case HokmKeshvariesView._Selection.FirstHokm
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        ' 'From HokmKeshvaries as HokmKeshvaries' gives the inner copy the outer
                        ' table's name. Inside the parentheses, 'HokmKeshvaries.' and the bare
                        ' ActionType, EventCode and Serial all refer to the inner copy, so the
                        ' subquery is not tied to the outer row and yields one serial for the
                        ' whole query.
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        ' @EmpID and @ActionType must already have been registered by the field
                        ' blocks above. The ascending branch is taken when ActionType is _New, a
                        ' value the ActionType block skips unless _Update_ActionType is _Yes, so
                        ' that flag is what binds @ActionType in that branch.
                        sqlWhere = sqlWhere & " and ActionType=@ActionType"

                        sqlWhere = sqlWhere & " and EventCode <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 0 "

                        If ._ActionType = ClsGlobal._StatusKeshvari._New Then
                            sqlWhere = sqlWhere & " order by Serial asc  )"
                        Else
                            sqlWhere = sqlWhere & " order by Serial desc  )"
                        End If

                    ' This is the same subquery as FirstHokm with one more inner condition, a
                    ' fixed StartDate literal. Only that literal separates it from
                    ' HokmTafavotTatbighModiriat below.
                    Case HokmKeshvariesView._Selection.HokmTafavotTatbighIsargaran
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " and ActionType=@ActionType"

                        sqlWhere = sqlWhere & " and EventCode <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 0 "

                        ' The literal is written into the text rather than taken from @StartDate,
                        ' so the caller's _StartDate does not steer which serial is picked. If
                        ' _StartDate is nonzero, the outer HokmKeshvaries.StartDate=@StartDate
                        ' test still applies to the outer row as well.
                        sqlWhere = sqlWhere & " and StartDate = 901201 "

                        If ._ActionType = ClsGlobal._StatusKeshvari._New Then
                            sqlWhere = sqlWhere & " order by Serial asc  )"
                        Else
                            sqlWhere = sqlWhere & " order by Serial desc  )"
                        End If

                    ' This mirrors the previous case with its own StartDate literal. A row
                    ' survives only when the serial picked under that literal also passes every
                    ' outer field test.
                    Case HokmKeshvariesView._Selection.HokmTafavotTatbighModiriat
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " and ActionType=@ActionType"

                        sqlWhere = sqlWhere & " and EventCode <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 0 "

                        sqlWhere = sqlWhere & " and StartDate = 901001 "

                        If ._ActionType = ClsGlobal._StatusKeshvari._New Then
                            sqlWhere = sqlWhere & " order by Serial asc  )"
                        Else
                            sqlWhere = sqlWhere & " order by Serial desc  )"
                        End If

                    ' GetSerial keeps the outer rows whose Serial is the largest for the employee
                    ' across all ActionTypes and events. Unlike FirstHokm, it applies no
                    ' EventCode, ActionType or Serial 0/1 exclusion. Example: serials 2, 6 and 9
                    ' give 9. An employee with no rows makes Max NULL, and no row passes.
                    Case HokmKeshvariesView._Selection.GetSerial
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial = (Select Max("
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial) From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID )"
                    ' Adds only an ORDER BY and leaves FlagAnd untouched. The ordering is applied
                    ' to the outer select over Tab, whether or not a criterion was set.
                    Case HokmKeshvariesView._Selection.HokmEdit
                        sqlOrder = " order by Serial"
                    ' HokmBefore turns the exact StartDate match into an upper bound and keeps a
                    ' single row. The ' And ' appended first gives the StartDate text a neighbour
                    ' on both sides, so that removing it leaves a double ' And  And ' that can be
                    ' collapsed.
                    Case HokmKeshvariesView._Selection.HokmBefore
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        ' Example, prefixes omitted: 'EmpID=@EmpID And StartDate=@StartDate And
                        ' ActionType=@ActionType' plus ' And ' loses its StartDate test and
                        ' becomes 'EmpID=@EmpID And  And ActionType=@ActionType And '. The next
                        ' line turns that into 'EmpID=@EmpID And ActionType=@ActionType And ',
                        ' ready for the conditions appended below. If StartDate was unset, the
                        ' Replace changes nothing.
                        sqlWhere = sqlWhere.Replace("HokmKeshvaries.StartDate=@StartDate", String.Empty)
                        ' The EmpID test is written before the StartDate test. So whenever @EmpID
                        ' is registered, StartDate is never the first condition, and the collapse
                        ' never leaves a leading And.
                        sqlWhere = sqlWhere.Replace(" And  And ", " And ")
                        ' Remove(0, 6) drops the leading 'Select' of the outer text and puts
                        ' Top(1) in its place: 'Select a, b From ( Select ...' becomes ' Select
                        ' Top(1) a, b From ( Select ...'. The limit therefore applies to the outer
                        ' select over Tab, after the union and under the ORDER BY in sqlOrder, so
                        ' it keeps the first row of the merged, ordered result. The HokmHamahangs
                        ' pass does not repeat this step.
                        sqlQry = " Select Top(1)" & sqlQry.Remove(0, 6)

                        FlagAnd = True
                        ' The bound uses @StartDate, which is registered only if _StartDate was
                        ' nonzero, because StartDate has no update flag. The EmpID and ActionType
                        ' tests appended after it repeat conditions that are already present when
                        ' those fields are set; repeating an AND condition leaves the result
                        ' unchanged.
                        sqlWhere = sqlWhere & "HokmKeshvaries.StartDate <=@StartDate"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.ActionType=@ActionType"
                        ' With Top(1), this picks the highest Serial among rows starting on or
                        ' before the given date. Example: rows with serials 4, 7 and 9 and
                        ' StartDates 10, 20 and 30, searched with 25, leave 4 and 7, and 7 is
                        ' returned. HokmHamahangs rows that pass their own branch's filters
                        ' compete in the same ordering.
                        sqlOrder = " Order By Serial Desc "
                    ' HokmAfter repeats HokmBefore's steps with a lower bound instead. It also
                    ' orders by Serial descending, so with the rows above and 25 only serial 9
                    ' qualifies. Searched with 5, all three qualify and 9 is still returned: the
                    ' highest serial starting at or after the date.
                    Case HokmKeshvariesView._Selection.HokmAfter
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere.Replace("HokmKeshvaries.StartDate=@StartDate", String.Empty)
                        sqlWhere = sqlWhere.Replace(" And  And ", " And ")
                        sqlQry = " Select Top(1)" & sqlQry.Remove(0, 6)

                        FlagAnd = True
                        sqlWhere = sqlWhere & "HokmKeshvaries.StartDate >=@StartDate"

                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.ActionType=@ActionType"
                        sqlOrder = " Order By Serial Desc "

                    ' HokmSayer writes a half-open StartDate range from fixed literals, not from
                    ' _StartDate. It keeps only the row whose Serial is the largest inside that
                    ' range for the same employee and ActionType. If no row falls in the range,
                    ' Max gives NULL and nothing from this branch passes.
                    Case HokmKeshvariesView._Selection.HokmSayer
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        ' The bare StartDate after 'and' sits in the outer WHERE, so it resolves
                        ' to the outer HokmKeshvaries row, like the qualified test just before it.
                        sqlWhere = sqlWhere & "HokmKeshvaries.StartDate >= 901201 and StartDate < 910101 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.ActionType=@ActionType"
                        sqlWhere = sqlWhere & " And "
                        ' The inner copy is aliased HokmKeshvaries_1, so its conditions carry that
                        ' prefix. The subquery has no reference to the outer row and yields one
                        ' value for the whole query.
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial =( Select Max (Serial)"
                        sqlWhere = sqlWhere & " From HokmKeshvaries as HokmKeshvaries_1 "
                        sqlWhere = sqlWhere & " Where "
                        ' Inside the subquery, the bare StartDate resolves to HokmKeshvaries_1,
                        ' the table in the innermost FROM, so both ends of the range test the
                        ' inner row.
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.StartDate >= 901201 and StartDate < 910101 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.ActionType=@ActionType)"

                    ' FirstSayer has the same shape as HokmSayer but uses a single fixed StartDate
                    ' value in place of the range. It keeps the highest-serial row at exactly that
                    ' start date for the employee and ActionType.
                    Case HokmKeshvariesView._Selection.FirstSayer
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "HokmKeshvaries.StartDate = 910401 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.ActionType=@ActionType"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial =( Select Max (Serial)"
                        sqlWhere = sqlWhere & " From HokmKeshvaries as HokmKeshvaries_1 "
                        sqlWhere = sqlWhere & " Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.StartDate = 910401 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.ActionType=@ActionType)"

                End Select
                ' The first branch gets a WHERE only if some field test or Case text set FlagAnd.
                ' HokmEdit never sets it and every other listed case does, so an empty InfoTable
                ' with HokmEdit reads the whole HokmKeshvaries branch.
                If FlagAnd = True Then sqlQry = sqlQry & " WHERE " & sqlWhere
                '====================================	
                '=======Hamahang ====================
                sqlWhere = String.Empty
                ' sqlWhere and FlagAnd start again for HokmHamahangs, because the first branch's
                ' conditions name HokmKeshvaries columns and cannot be reused on the other table.
                ' The parameter lists are not reset, so this branch binds to the values registered
                ' in the first pass.
                FlagAnd = False
                ' ' union ' merges both branches and drops duplicate rows, including a
                ' HokmKeshvaries row and a HokmHamahangs row whose selected columns are equal. The
                ' statement runs only if both branches return the same number of columns.
                sqlQry = sqlQry & " union "
                ' Second branch: the columns GetSqlCommand gives for _Hamahang, plus the same
                ' sqlSerial. Its rows sit in Tab next to the HokmKeshvaries rows, and the outer
                ' header columns read from both.
                sqlQry = sqlQry & "Select " & HokmKeshvariesView.GetSqlCommand(HokmKeshvariesView._Select._Hamahang) & sqlSerial
                sqlQry = sqlQry & " From HokmHamahangs"

                ' Tests in this branch use only the non-default check and ignore the _Update_
                ' flags. Example: EmpID 0 with _Update_EmpID set narrows HokmKeshvaries to EmpID 0
                ' but adds no EmpID test here, so HokmHamahangs rows of every employee pass. Each
                ' condition here is implied by its first-pass condition, so the parameter it names
                ' is already bound.
                If ._EmpID <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EmpID=@EmpID"
                End If
                ' The Serial test here applies only to a nonzero Serial. A Serial of 0 forced by
                ' _Update_Serial narrows HokmKeshvaries alone.
                If ._Serial <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Serial=@Serial"
                End If
                If ._EventCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EventCode=@EventCode"
                End If
                If ._RegionCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RegionCode=@RegionCode"
                End If
                If ._EmployeeServiceType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EmployeeServiceType=@EmployeeServiceType"
                End If
                If ._HokmTypeCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmTypeCode=@HokmTypeCode"
                End If
                If ._HokmNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmNo=@HokmNo"
                End If
                If ._HokmDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmDate=@HokmDate"
                End If
                If ._IssueDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "IssueDate=@IssueDate"
                End If
                If ._StartDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "StartDate=@StartDate"
                End If
                If ._EndDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EndDate=@EndDate"
                End If
                If ._ActionDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ActionDate=@ActionDate"
                End If
                If ._MamorRegion <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MamorRegion=@MamorRegion"
                End If
                If ._OrganRegion <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OrganRegion=@OrganRegion"
                End If

                ' Only some of the first-pass fields are tested here. Fields with no block in this
                ' branch, such as NumberOfChildren, CurrentStatus or JobCode, leave HokmHamahangs
                ' rows unfiltered on them.
                If ._SalaryStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryStatus=@SalaryStatus"
                End If

                ' _Tabageh is tested against the Gorooh column here, while the first branch tests
                ' it against Tabageh. Renaming either column means changing only its own branch;
                ' the parameter name stays @Tabageh.
                If ._Tabageh <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Gorooh=@Tabageh"
                End If

                If ._JustificationNo <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "JustificationNo=@JustificationNo"
                End If
                If ._JustificationDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "JustificationDate=@JustificationDate"
                End If
                If ._ShPost = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ShPost=@ShPost"
                End If
                ' The column here is spelled RastehType, while the first branch uses RasteType;
                ' both read the same @RasteType value.
                If ._RasteType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RastehType=@RasteType"
                End If
                If ._SazPostCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SazPostCode=@SazPostCode"
                End If
                If ._MahaleKhedmat <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MahaleKhedmat=@MahaleKhedmat"
                End If
                If ._Consider <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Consider=@Consider"
                End If
                If ._YearBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearBaz=@YearBaz"
                End If
                If ._MonthBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthBaz=@MonthBaz"
                End If
                If ._DayBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayBaz=@DayBaz"
                End If
                If ._YearGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearGov=@YearGov"
                End If
                If ._MonthGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthGov=@MonthGov"
                End If
                If ._DayGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayGov=@DayGov"
                End If
                If ._YearExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearExp=@YearExp"
                End If
                If ._MonthExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthExp=@MonthExp"
                End If
                If ._DayExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayExp=@DayExp"
                End If
                If ._PostNo <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "PostNo=@PostNo"
                End If
                If ._ChildNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ChildNo=@ChildNo"
                End If
                If ._MarriageStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MarriageStatus=@MarriageStatus"
                End If
                If ._UserCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "UserCode=@UserCode"
                End If
                If ._EducationDocCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EducationDocCode=@EducationDocCode"
                End If
                If ._MainJobBranchCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MainJobBranchCode=@MainJobBranchCode"
                End If
                If ._Time <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Time=@Time"
                End If
                If ._EducationMajorCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EducationMajorCode=@EducationMajorCode"
                End If
                If ._Movement = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Movement=@Movement"
                End If
                If ._UnitCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "UnitCode=@UnitCode"
                End If
                If ._YearErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearErfaghi=@YearErfaghi"
                End If
                If ._MonthErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthErfaghi=@MonthErfaghi"
                End If
                If ._DayErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayErfaghi=@DayErfaghi"
                End If
                If ._RotbeKarshenas <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RotbeKarshenas=@RotbeKarshenas"
                End If
                If ._MoveToPayegahSerial <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MoveToPayegahSerial=@MoveToPayegahSerial"
                End If
                If ._IsargarType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "IsargarType=@IsargarType"
                End If
                If ._WorkTimeType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "WorkTimeType=@WorkTimeType"
                End If
                If ._OccupationState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OccupationState=@OccupationState"
                End If
                If ._ShiftCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ShiftCode=@ShiftCode"
                End If
                If ._HashCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HashCode=@HashCode"
                End If

                If ._HokmDescription <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmDescription=@HokmDescription"
                End If
                ' ActionType is tested here only when it differs from _New. Forcing it with
                ' _Update_ActionType affects the first branch only.
                If ._ActionType <> ClsGlobal._StatusKeshvari._New Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ActionType=@ActionType"
                End If
                ' Only FirstHokm, GetSerial, HokmEdit, HokmBefore and HokmAfter are handled for
                ' HokmHamahangs. For HokmSayer, FirstSayer and the two HokmTafavotTatbigh cases,
                ' this branch keeps every row that passes its field tests, so it can supply rows
                ' that the first branch excluded.
                Select Case ._Selection
                    Case HokmKeshvariesView._Selection.FirstHokm
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        ' The serial is still chosen from HokmKeshvaries, not from HokmHamahangs.
                        ' A HokmHamahangs row passes only if its Serial equals the serial that the
                        ' same Top(1) rule picks in HokmKeshvaries. The outer bare Serial resolves
                        ' to HokmHamahangs, while the inner alias keeps the subquery on
                        ' HokmKeshvaries.
                        sqlWhere = sqlWhere & "Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " and ActionType=@ActionType"

                        sqlWhere = sqlWhere & " and EventCode <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 0 "

                        If ._ActionType = ClsGlobal._StatusKeshvari._New Then
                            sqlWhere = sqlWhere & " order by Serial asc  )"
                        Else
                            sqlWhere = sqlWhere & " order by Serial desc  )"
                        End If
                    ' Here too the maximum is taken over HokmKeshvaries. A HokmHamahangs row
                    ' survives only when its Serial equals that employee's highest HokmKeshvaries
                    ' serial.
                    Case HokmKeshvariesView._Selection.GetSerial
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "Serial = (Select Max("
                        sqlWhere = sqlWhere & "HokmKeshvaries.Serial) From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries.EmpID=@EmpID )"
                    ' This sets the same ordering as the first Select Case did; sqlOrder is
                    ' written only once, after both branches.
                    Case HokmKeshvariesView._Selection.HokmEdit
                        sqlOrder = " order by Serial"
                    ' There is no Top(1) step here, because the outer select already received it
                    ' in the first pass. The Replace target is the unqualified text this branch
                    ' writes. No ContractStartDate test exists in this branch, so only the
                    ' StartDate test is removed.
                    Case HokmKeshvariesView._Selection.HokmBefore
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        ' Example: 'EmpID=@EmpID And StartDate=@StartDate And ' becomes
                        ' 'EmpID=@EmpID And  And ', then 'EmpID=@EmpID And ', and the bound is
                        ' appended after it. When no earlier test exists, FlagAnd is False, no And
                        ' is added and the Replace does nothing.
                        sqlWhere = sqlWhere.Replace("StartDate=@StartDate", String.Empty)
                        sqlWhere = sqlWhere.Replace(" And  And ", " And ")

                        FlagAnd = True
                        sqlWhere = sqlWhere & "StartDate <=@StartDate"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "ActionType=@ActionType"
                        sqlOrder = " Order By Serial Desc "
                    ' These are the same steps with a lower bound. The descending order in
                    ' sqlOrder applies to both branches together, after the union.
                    Case HokmKeshvariesView._Selection.HokmAfter
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere.Replace("StartDate=@StartDate", String.Empty)
                        sqlWhere = sqlWhere.Replace(" And  And ", " And ")

                        FlagAnd = True
                        sqlWhere = sqlWhere & "StartDate >=@StartDate"

                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "ActionType=@ActionType"
                        sqlOrder = " Order By Serial Desc "

                End Select

                ' This WHERE is written only when some test set FlagAnd. HokmEdit adds nothing
                ' here either, so an empty InfoTable with HokmEdit reads every HokmHamahangs row.
                If FlagAnd = True Then sqlQry = sqlQry & " WHERE " & sqlWhere
                '================	
                sqlQry = sqlQry & ") as Tab " & sqlOrder
                '====================================
                cls._StrSql = sqlQry
                ' The query text comes from _StrSql and the values come from the lists filled in
                ' the first pass. The method returns whatever _ReadData produces for the fresh
                ' HokmKeshvariesView passed in.
                Return cls._ReadData(New HokmKeshvariesView, ClsGlobal._TypeDataBase.Network_Read, "", False)
            End With
            Catch ex As Exception
                ' Any exception, whether thrown while building the text or while reading, is shown
                ' with its message in a modal message box. The caller then receives Nothing and
                ' must tell that apart from a search that found no rows.
                MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
                Return Nothing
            End Try
        End Function
    End Class
