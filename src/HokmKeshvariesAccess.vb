' Builds and runs a parameterized SELECT over the single table named by
' HokmKeshvariesData.TableName, with one equality test for each field of a
' HokmKeshvariesData.InfoTable that holds a non-default value. Each test is appended to a WHERE
' text and its value is registered on a ClsDataBase in the same step. A Select Case on _Selection
' then adds a Serial or StartDate rule and, for some cases, an ORDER BY or Top(1). The method
' passes a HokmKeshvariesData instance to ClsDataBase._ReadData and returns that instance; a
' failure shows a message box and returns Nothing.
Partial Public Class HokmKeshvariesAccess
    ''' <summary>
    ''' A field counts as unset at its default: 0, String.Empty (or Nothing, which VB's &lt;&gt;
    ''' treats alike), False, or _StatusKeshvari._New for ActionType. Only EmpID, Serial,
    ''' ActionType, SendDate, ActivityHours and BahreVariLevel can be forced to match their default,
    ''' through their _Update_ flag. Column names are unqualified and no second table is involved,
    ''' so every filter narrows the one result set.
    ''' </summary>
    Public Function Search_HokmKeshvariesData(ByVal InfoHokmKeshvariesData As HokmKeshvariesData.InfoTable) As HokmKeshvariesData
        Try
            ' This is created first because its TableName supplies the FROM target, and the same
            ' instance is later passed to _ReadData and returned.
            Dim ObjectData As New HokmKeshvariesData
            Dim sqlQry As String = String.Empty
            Dim sqlWhere As String = String.Empty
            ' FlagAnd becomes True with the first condition written. It controls both the ' And '
            ' separators and whether WHERE is written. Several Select Case branches write ORDER BY
            ' text into sqlWhere, so that text reaches the query only through the same WHERE.
            Dim FlagAnd As Boolean = False

            ' Only the field blocks add parameters. Names such as @EmpID, @StartDate and
            ' @ActionType that the Select Case text uses are bound only if the block for the
            ' matching field ran.
            Dim cls As New ClsDataBase
            '====================================
            sqlQry = sqlQry & "Select " & HokmKeshvariesData.GetSqlCommand(0)
            ' TableName comes from the new ObjectData instance, while the Select Case subqueries
            ' below name HokmKeshvaries explicitly.
            sqlQry = sqlQry & " From " & ObjectData.TableName
            '====================================
            With InfoHokmKeshvariesData
                ' EmpID is tested when it is nonzero or when _Update_EmpID is _Yes. Example: EmpID
                ' 12 writes 'EmpID=@EmpID' and registers 12; EmpID 0 with the flag registers 0 and
                ' matches only rows stored with 0. Every _Selection case except HokmEdit writes
                ' @EmpID into its text.
                If ._Update_EmpID = ClsGlobal._Updated._Yes Or Not (._EmpID = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EmpID=@EmpID"
                    cls._lstParameterName.Add("@EmpID")
                    cls._lstParameterValue.Add(._EmpID)
                End If
                ' Serial uses the same forcing rule. A forced Serial combined with a case that
                ' also fixes Serial through a subquery keeps a row only when both values agree.
                If ._Update_Serial = ClsGlobal._Updated._Yes Or Not (._Serial = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Serial=@Serial"
                    cls._lstParameterName.Add("@Serial")
                    cls._lstParameterValue.Add(._Serial)
                End If
                ' EventCode has no update flag, so 0 reads as unset and cannot be searched for.
                ' Example: EmpID 12 and EventCode 4 give 'EmpID=@EmpID And EventCode=@EventCode',
                ' with lists [@EmpID, @EventCode] and [12, 4]; the order follows these blocks, not
                ' the order the caller set the fields.
                If ._EventCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EventCode=@EventCode"
                    cls._lstParameterName.Add("@EventCode")
                    cls._lstParameterValue.Add(._EventCode)
                End If
                If ._RegionCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RegionCode=@RegionCode"
                    cls._lstParameterName.Add("@RegionCode")
                    cls._lstParameterValue.Add(._RegionCode)
                End If
                If ._EmployeeServiceType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EmployeeServiceType=@EmployeeServiceType"
                    cls._lstParameterName.Add("@EmployeeServiceType")
                    cls._lstParameterValue.Add(._EmployeeServiceType)
                End If
                If ._HokmTypeCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmTypeCode=@HokmTypeCode"
                    cls._lstParameterName.Add("@HokmTypeCode")
                    cls._lstParameterValue.Add(._HokmTypeCode)
                End If
                If ._HokmNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmNo=@HokmNo"
                    cls._lstParameterName.Add("@HokmNo")
                    cls._lstParameterValue.Add(._HokmNo)
                End If
                If ._HokmDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmDate=@HokmDate"
                    cls._lstParameterName.Add("@HokmDate")
                    cls._lstParameterValue.Add(._HokmDate)
                End If
                If ._IssueDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "IssueDate=@IssueDate"
                    cls._lstParameterName.Add("@IssueDate")
                    cls._lstParameterValue.Add(._IssueDate)
                End If
                ' HokmBefore and HokmAfter cut this exact text out with
                ' Replace("StartDate=@StartDate", ""), so its spelling must not change. Names are
                ' unqualified here, so any new test whose text contained 'StartDate=@StartDate'
                ' would be cut out too. Its @StartDate registration stays and feeds the range test
                ' that replaces it.
                If ._StartDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "StartDate=@StartDate"
                    cls._lstParameterName.Add("@StartDate")
                    cls._lstParameterValue.Add(._StartDate)
                End If
                If ._EndDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EndDate=@EndDate"
                    cls._lstParameterName.Add("@EndDate")
                    cls._lstParameterValue.Add(._EndDate)
                End If
                If ._ActionDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ActionDate=@ActionDate"
                    cls._lstParameterName.Add("@ActionDate")
                    cls._lstParameterValue.Add(._ActionDate)
                End If
                If ._MamorRegion <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MamorRegion=@MamorRegion"
                    cls._lstParameterName.Add("@MamorRegion")
                    cls._lstParameterValue.Add(._MamorRegion)
                End If
                ' Strings are matched whole and exactly; an empty or Nothing OrganRegion skips the
                ' test rather than finding rows stored with an empty value.
                If ._OrganRegion <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OrganRegion=@OrganRegion"
                    cls._lstParameterName.Add("@OrganRegion")
                    cls._lstParameterValue.Add(._OrganRegion)
                End If
                If ._JustificationDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "JustificationDate=@JustificationDate"
                    cls._lstParameterName.Add("@JustificationDate")
                    cls._lstParameterValue.Add(._JustificationDate)
                End If
                If ._JustificationNo <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "JustificationNo=@JustificationNo"
                    cls._lstParameterName.Add("@JustificationNo")
                    cls._lstParameterValue.Add(._JustificationNo)
                End If
                ' ShPost is tested only when True, binding True. False on the InfoTable means
                ' either stored value is accepted.
                If ._ShPost = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ShPost=@ShPost"
                    cls._lstParameterName.Add("@ShPost")
                    cls._lstParameterValue.Add(._ShPost)
                End If
                If ._SazPostCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SazPostCode=@SazPostCode"
                    cls._lstParameterName.Add("@SazPostCode")
                    cls._lstParameterValue.Add(._SazPostCode)
                End If
                If ._MahaleKhedmat <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MahaleKhedmat=@MahaleKhedmat"
                    cls._lstParameterName.Add("@MahaleKhedmat")
                    cls._lstParameterValue.Add(._MahaleKhedmat)
                End If
                If ._Consider <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Consider=@Consider"
                    cls._lstParameterName.Add("@Consider")
                    cls._lstParameterValue.Add(._Consider)
                End If
                ' Year, month and day parts each have their own test. YearBaz 3 alone leaves
                ' MonthBaz and DayBaz open.
                If ._YearBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearBaz=@YearBaz"
                    cls._lstParameterName.Add("@YearBaz")
                    cls._lstParameterValue.Add(._YearBaz)
                End If
                If ._MonthBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthBaz=@MonthBaz"
                    cls._lstParameterName.Add("@MonthBaz")
                    cls._lstParameterValue.Add(._MonthBaz)
                End If
                If ._DayBaz <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayBaz=@DayBaz"
                    cls._lstParameterName.Add("@DayBaz")
                    cls._lstParameterValue.Add(._DayBaz)
                End If
                If ._YearGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearGov=@YearGov"
                    cls._lstParameterName.Add("@YearGov")
                    cls._lstParameterValue.Add(._YearGov)
                End If
                If ._MonthGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthGov=@MonthGov"
                    cls._lstParameterName.Add("@MonthGov")
                    cls._lstParameterValue.Add(._MonthGov)
                End If
                If ._DayGov <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayGov=@DayGov"
                    cls._lstParameterName.Add("@DayGov")
                    cls._lstParameterValue.Add(._DayGov)
                End If
                If ._YearExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearExp=@YearExp"
                    cls._lstParameterName.Add("@YearExp")
                    cls._lstParameterValue.Add(._YearExp)
                End If
                If ._MonthExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthExp=@MonthExp"
                    cls._lstParameterName.Add("@MonthExp")
                    cls._lstParameterValue.Add(._MonthExp)
                End If
                If ._DayExp <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayExp=@DayExp"
                    cls._lstParameterName.Add("@DayExp")
                    cls._lstParameterValue.Add(._DayExp)
                End If
                If ._PostNo <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "PostNo=@PostNo"
                    cls._lstParameterName.Add("@PostNo")
                    cls._lstParameterValue.Add(._PostNo)
                End If
                If ._ChildNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ChildNo=@ChildNo"
                    cls._lstParameterName.Add("@ChildNo")
                    cls._lstParameterValue.Add(._ChildNo)
                End If
                ' NumberOfChildren and ChildNo above are independent tests on different columns,
                ' and a row must match each test that is set. Example: ChildNo 2 and
                ' NumberOfChildren 3 write 'ChildNo=@ChildNo And
                ' NumberOfChildren=@NumberOfChildren'.
                If ._NumberOfChildren <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "NumberOfChildren=@NumberOfChildren"
                    cls._lstParameterName.Add("@NumberOfChildren")
                    cls._lstParameterValue.Add(._NumberOfChildren)
                End If
                If ._MarriageStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MarriageStatus=@MarriageStatus"
                    cls._lstParameterName.Add("@MarriageStatus")
                    cls._lstParameterValue.Add(._MarriageStatus)
                End If
                If ._UserCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "UserCode=@UserCode"
                    cls._lstParameterName.Add("@UserCode")
                    cls._lstParameterValue.Add(._UserCode)
                End If
                If ._EducationDocCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EducationDocCode=@EducationDocCode"
                    cls._lstParameterName.Add("@EducationDocCode")
                    cls._lstParameterValue.Add(._EducationDocCode)
                End If
                If ._MainJobBranchCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MainJobBranchCode=@MainJobBranchCode"
                    cls._lstParameterName.Add("@MainJobBranchCode")
                    cls._lstParameterValue.Add(._MainJobBranchCode)
                End If
                If ._RasteType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RasteType=@RasteType"
                    cls._lstParameterName.Add("@RasteType")
                    cls._lstParameterValue.Add(._RasteType)
                End If
                If ._Time <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Time=@Time"
                    cls._lstParameterName.Add("@Time")
                    cls._lstParameterValue.Add(._Time)
                End If
                If ._EducationMajorCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "EducationMajorCode=@EducationMajorCode"
                    cls._lstParameterName.Add("@EducationMajorCode")
                    cls._lstParameterValue.Add(._EducationMajorCode)
                End If
                If ._Movement = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Movement=@Movement"
                    cls._lstParameterName.Add("@Movement")
                    cls._lstParameterValue.Add(._Movement)
                End If
                If ._UnitCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "UnitCode=@UnitCode"
                    cls._lstParameterName.Add("@UnitCode")
                    cls._lstParameterValue.Add(._UnitCode)
                End If
                If ._YearErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "YearErfaghi=@YearErfaghi"
                    cls._lstParameterName.Add("@YearErfaghi")
                    cls._lstParameterValue.Add(._YearErfaghi)
                End If
                If ._MonthErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MonthErfaghi=@MonthErfaghi"
                    cls._lstParameterName.Add("@MonthErfaghi")
                    cls._lstParameterValue.Add(._MonthErfaghi)
                End If
                If ._DayErfaghi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DayErfaghi=@DayErfaghi"
                    cls._lstParameterName.Add("@DayErfaghi")
                    cls._lstParameterValue.Add(._DayErfaghi)
                End If
                If ._RotbeKarshenas <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RotbeKarshenas=@RotbeKarshenas"
                    cls._lstParameterName.Add("@RotbeKarshenas")
                    cls._lstParameterValue.Add(._RotbeKarshenas)
                End If
                If ._MoveToPayegahSerial <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MoveToPayegahSerial=@MoveToPayegahSerial"
                    cls._lstParameterName.Add("@MoveToPayegahSerial")
                    cls._lstParameterValue.Add(._MoveToPayegahSerial)
                End If
                If ._IsargarType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "IsargarType=@IsargarType"
                    cls._lstParameterName.Add("@IsargarType")
                    cls._lstParameterValue.Add(._IsargarType)
                End If
                ' CurrentStatus and CurrentStatusDate are tested separately. A nonzero date with
                ' the status left at 0 filters on the date alone and accepts any status.
                If ._CurrentStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "CurrentStatus=@CurrentStatus"
                    cls._lstParameterName.Add("@CurrentStatus")
                    cls._lstParameterValue.Add(._CurrentStatus)
                End If
                If ._CurrentStatusDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "CurrentStatusDate=@CurrentStatusDate"
                    cls._lstParameterName.Add("@CurrentStatusDate")
                    cls._lstParameterValue.Add(._CurrentStatusDate)
                End If
                If ._ShiftCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ShiftCode=@ShiftCode"
                    cls._lstParameterName.Add("@ShiftCode")
                    cls._lstParameterValue.Add(._ShiftCode)
                End If
                If ._HokmDescription <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HokmDescription=@HokmDescription"
                    cls._lstParameterName.Add("@HokmDescription")
                    cls._lstParameterValue.Add(._HokmDescription)
                End If
                If ._JobCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "JobCode=@JobCode"
                    cls._lstParameterName.Add("@JobCode")
                    cls._lstParameterValue.Add(._JobCode)
                End If
                If ._Grouh <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Grouh=@Grouh"
                    cls._lstParameterName.Add("@Grouh")
                    cls._lstParameterValue.Add(._Grouh)
                End If
                If ._RotbehShoghli <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RotbehShoghli=@RotbehShoghli"
                    cls._lstParameterName.Add("@RotbehShoghli")
                    cls._lstParameterValue.Add(._RotbehShoghli)
                End If
                ' Tabageh and OldTabaghe are separate columns with their own parameters; giving
                ' both the same number requires a match in both columns.
                If ._Tabageh <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Tabageh=@Tabageh"
                    cls._lstParameterName.Add("@Tabageh")
                    cls._lstParameterValue.Add(._Tabageh)
                End If
                If ._OldTabaghe <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OldTabaghe=@OldTabaghe"
                    cls._lstParameterName.Add("@OldTabaghe")
                    cls._lstParameterValue.Add(._OldTabaghe)
                End If
                If ._OccupationState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OccupationState=@OccupationState"
                    cls._lstParameterName.Add("@OccupationState")
                    cls._lstParameterValue.Add(._OccupationState)
                End If
                If ._OccupationStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OccupationStateDate=@OccupationStateDate"
                    cls._lstParameterName.Add("@OccupationStateDate")
                    cls._lstParameterValue.Add(._OccupationStateDate)
                End If
                If ._OccupationStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OccupationStatus=@OccupationStatus"
                    cls._lstParameterName.Add("@OccupationStatus")
                    cls._lstParameterValue.Add(._OccupationStatus)
                End If
                If ._OccupationStatusDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "OccupationStatusDate=@OccupationStatusDate"
                    cls._lstParameterName.Add("@OccupationStatusDate")
                    cls._lstParameterValue.Add(._OccupationStatusDate)
                End If
                If ._SalaryStatus <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryStatus=@SalaryStatus"
                    cls._lstParameterName.Add("@SalaryStatus")
                    cls._lstParameterValue.Add(._SalaryStatus)
                End If
                If ._SalaryStatusDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryStatusDate=@SalaryStatusDate"
                    cls._lstParameterName.Add("@SalaryStatusDate")
                    cls._lstParameterValue.Add(._SalaryStatusDate)
                End If
                If ._SalaryStateType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryStateType=@SalaryStateType"
                    cls._lstParameterName.Add("@SalaryStateType")
                    cls._lstParameterValue.Add(._SalaryStateType)
                End If
                If ._SalaryStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryStateDate=@SalaryStateDate"
                    cls._lstParameterName.Add("@SalaryStateDate")
                    cls._lstParameterValue.Add(._SalaryStateDate)
                End If
                If ._WorkTimeType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "WorkTimeType=@WorkTimeType"
                    cls._lstParameterName.Add("@WorkTimeType")
                    cls._lstParameterValue.Add(._WorkTimeType)
                End If
                If ._WorkTimeTypeDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "WorkTimeTypeDate=@WorkTimeTypeDate"
                    cls._lstParameterName.Add("@WorkTimeTypeDate")
                    cls._lstParameterValue.Add(._WorkTimeTypeDate)
                End If
                If ._SalaryRaitoState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryRaitoState=@SalaryRaitoState"
                    cls._lstParameterName.Add("@SalaryRaitoState")
                    cls._lstParameterValue.Add(._SalaryRaitoState)
                End If
                If ._SalaryRatioStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SalaryRatioStateDate=@SalaryRatioStateDate"
                    cls._lstParameterName.Add("@SalaryRatioStateDate")
                    cls._lstParameterValue.Add(._SalaryRatioStateDate)
                End If
                If ._WorkRatioState <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "WorkRatioState=@WorkRatioState"
                    cls._lstParameterName.Add("@WorkRatioState")
                    cls._lstParameterValue.Add(._WorkRatioState)
                End If
                If ._WorkRaitoStateDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "WorkRaitoStateDate=@WorkRaitoStateDate"
                    cls._lstParameterName.Add("@WorkRaitoStateDate")
                    cls._lstParameterValue.Add(._WorkRaitoStateDate)
                End If
                If ._MostakhdemNo <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MostakhdemNo=@MostakhdemNo"
                    cls._lstParameterName.Add("@MostakhdemNo")
                    cls._lstParameterValue.Add(._MostakhdemNo)
                End If
                ' Signature, like every Boolean block here, adds a test only when True. A stored
                ' False cannot be singled out.
                If ._Signature = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Signature=@Signature"
                    cls._lstParameterName.Add("@Signature")
                    cls._lstParameterValue.Add(._Signature)
                End If
                If ._DocumentScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DocumentScore=@DocumentScore"
                    cls._lstParameterName.Add("@DocumentScore")
                    cls._lstParameterValue.Add(._DocumentScore)
                End If
                If ._SkillScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SkillScore=@SkillScore"
                    cls._lstParameterName.Add("@SkillScore")
                    cls._lstParameterValue.Add(._SkillScore)
                End If
                If ._ZemnKhedmatScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ZemnKhedmatScore=@ZemnKhedmatScore"
                    cls._lstParameterName.Add("@ZemnKhedmatScore")
                    cls._lstParameterValue.Add(._ZemnKhedmatScore)
                End If
                If ._SanavatScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SanavatScore=@SanavatScore"
                    cls._lstParameterName.Add("@SanavatScore")
                    cls._lstParameterValue.Add(._SanavatScore)
                End If
                If ._ExperienceScore <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ExperienceScore=@ExperienceScore"
                    cls._lstParameterName.Add("@ExperienceScore")
                    cls._lstParameterValue.Add(._ExperienceScore)
                End If
                If ._ManagementHistoryPercent <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ManagementHistoryPercent=@ManagementHistoryPercent"
                    cls._lstParameterName.Add("@ManagementHistoryPercent")
                    cls._lstParameterValue.Add(._ManagementHistoryPercent)
                End If
                If ._SarparastiHistoryPercent <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SarparastiHistoryPercent=@SarparastiHistoryPercent"
                    cls._lstParameterName.Add("@SarparastiHistoryPercent")
                    cls._lstParameterValue.Add(._SarparastiHistoryPercent)
                End If
                If ._AllScoresCalculated = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "AllScoresCalculated=@AllScoresCalculated"
                    cls._lstParameterName.Add("@AllScoresCalculated")
                    cls._lstParameterValue.Add(._AllScoresCalculated)
                End If
                ' ActionType uses _StatusKeshvari._New as its unset value. It is tested, and
                ' @ActionType registered, only when it differs from _New or _Update_ActionType is
                ' _Yes. Every _Selection case except GetSerial and HokmEdit writes @ActionType
                ' into its text, so those cases depend on this block having run.
                If ._Update_ActionType = ClsGlobal._Updated._Yes Or Not (._ActionType = ClsGlobal._StatusKeshvari._New) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ActionType=@ActionType"
                    cls._lstParameterName.Add("@ActionType")
                    cls._lstParameterValue.Add(._ActionType)
                End If
                If ._JobRatingDegree <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "JobRatingDegree=@JobRatingDegree"
                    cls._lstParameterName.Add("@JobRatingDegree")
                    cls._lstParameterValue.Add(._JobRatingDegree)
                End If
                If ._NeedToEditSerial <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "NeedToEditSerial=@NeedToEditSerial"
                    cls._lstParameterName.Add("@NeedToEditSerial")
                    cls._lstParameterValue.Add(._NeedToEditSerial)
                End If
                ' UserName is matched whole. An empty or Nothing name skips the test rather than
                ' finding rows stored with an empty name.
                If ._UserName <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "UserName=@UserName"
                    cls._lstParameterName.Add("@UserName")
                    cls._lstParameterValue.Add(._UserName)
                End If
                If ._ExtraChilds <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ExtraChilds=@ExtraChilds"
                    cls._lstParameterName.Add("@ExtraChilds")
                    cls._lstParameterValue.Add(._ExtraChilds)
                End If
                If ._GeographyRegionUnit <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "GeographyRegionUnit=@GeographyRegionUnit"
                    cls._lstParameterName.Add("@GeographyRegionUnit")
                    cls._lstParameterValue.Add(._GeographyRegionUnit)
                End If
                If ._ManagementLevel <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ManagementLevel=@ManagementLevel"
                    cls._lstParameterName.Add("@ManagementLevel")
                    cls._lstParameterValue.Add(._ManagementLevel)
                End If
                If ._HashCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "HashCode=@HashCode"
                    cls._lstParameterName.Add("@HashCode")
                    cls._lstParameterValue.Add(._HashCode)
                End If
                If ._ReshteTadrisCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ReshteTadrisCode=@ReshteTadrisCode"
                    cls._lstParameterName.Add("@ReshteTadrisCode")
                    cls._lstParameterValue.Add(._ReshteTadrisCode)
                End If
                If ._AmozeshiJobBranchCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "AmozeshiJobBranchCode=@AmozeshiJobBranchCode"
                    cls._lstParameterName.Add("@AmozeshiJobBranchCode")
                    cls._lstParameterValue.Add(._AmozeshiJobBranchCode)
                End If
                If ._AmozeshiSazPostCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "AmozeshiSazPostCode=@AmozeshiSazPostCode"
                    cls._lstParameterName.Add("@AmozeshiSazPostCode")
                    cls._lstParameterValue.Add(._AmozeshiSazPostCode)
                End If
                If ._MartabeHamtrazi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "MartabeHamtrazi=@MartabeHamtrazi"
                    cls._lstParameterName.Add("@MartabeHamtrazi")
                    cls._lstParameterValue.Add(._MartabeHamtrazi)
                End If
                If ._PayeHamtrazi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "PayeHamtrazi=@PayeHamtrazi"
                    cls._lstParameterName.Add("@PayeHamtrazi")
                    cls._lstParameterValue.Add(._PayeHamtrazi)
                End If
                ' This binds True only when set, so it can narrow to rows with DomesticEmployee
                ' True but never to rows where it is False.
                If ._DomesticEmployee = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DomesticEmployee=@DomesticEmployee"
                    cls._lstParameterName.Add("@DomesticEmployee")
                    cls._lstParameterValue.Add(._DomesticEmployee)
                End If
                If ._DestinationRegionCode <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "DestinationRegionCode=@DestinationRegionCode"
                    cls._lstParameterName.Add("@DestinationRegionCode")
                    cls._lstParameterValue.Add(._DestinationRegionCode)
                End If
                If ._PayeErfaghiheyatElmi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "PayeErfaghiheyatElmi=@PayeErfaghiheyatElmi"
                    cls._lstParameterName.Add("@PayeErfaghiheyatElmi")
                    cls._lstParameterValue.Add(._PayeErfaghiheyatElmi)
                End If
                If ._ReplacingFlag <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ReplacingFlag=@ReplacingFlag"
                    cls._lstParameterName.Add("@ReplacingFlag")
                    cls._lstParameterValue.Add(._ReplacingFlag)
                End If
                If ._ModifiedTatbighFlag = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ModifiedTatbighFlag=@ModifiedTatbighFlag"
                    cls._lstParameterName.Add("@ModifiedTatbighFlag")
                    cls._lstParameterValue.Add(._ModifiedTatbighFlag)
                End If
                If ._GozineshOkNumber <> String.Empty Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "GozineshOkNumber=@GozineshOkNumber"
                    cls._lstParameterName.Add("@GozineshOkNumber")
                    cls._lstParameterValue.Add(._GozineshOkNumber)
                End If
                If ._GozineshOkDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "GozineshOkDate=@GozineshOkDate"
                    cls._lstParameterName.Add("@GozineshOkDate")
                    cls._lstParameterValue.Add(._GozineshOkDate)
                End If
                If ._ContractStartDate <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ContractStartDate=@ContractStartDate"
                    cls._lstParameterName.Add("@ContractStartDate")
                    cls._lstParameterValue.Add(._ContractStartDate)
                End If
                If ._InsuranceType <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "InsuranceType=@InsuranceType"
                    cls._lstParameterName.Add("@InsuranceType")
                    cls._lstParameterValue.Add(._InsuranceType)
                End If
                If ._ExpertPersonel <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ExpertPersonel=@ExpertPersonel"
                    cls._lstParameterName.Add("@ExpertPersonel")
                    cls._lstParameterValue.Add(._ExpertPersonel)
                End If
                If ._Paye <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "Paye=@Paye"
                    cls._lstParameterName.Add("@Paye")
                    cls._lstParameterValue.Add(._Paye)
                End If
                If ._PayeTashvighi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "PayeTashvighi=@PayeTashvighi"
                    cls._lstParameterName.Add("@PayeTashvighi")
                    cls._lstParameterValue.Add(._PayeTashvighi)
                End If
                If ._PayeIsargari <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "PayeIsargari=@PayeIsargari"
                    cls._lstParameterName.Add("@PayeIsargari")
                    cls._lstParameterValue.Add(._PayeIsargari)
                End If
                If ._TabagheTashvigi <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "TabagheTashvigi=@TabagheTashvigi"
                    cls._lstParameterName.Add("@TabagheTashvigi")
                    cls._lstParameterValue.Add(._TabagheTashvigi)
                End If
                ' SendDate, and ActivityHours and BahreVariLevel below, are tested when nonzero or
                ' when forced by their _Update_ flag; only the flag can match a stored 0.
                If ._Update_SendDate = ClsGlobal._Updated._Yes Or Not (._SendDate = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "SendDate=@SendDate"
                    cls._lstParameterName.Add("@SendDate")
                    cls._lstParameterValue.Add(._SendDate)
                End If
                If ._Update_ActivityHours = ClsGlobal._Updated._Yes Or Not (._ActivityHours = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ActivityHours=@ActivityHours"
                    cls._lstParameterName.Add("@ActivityHours")
                    cls._lstParameterValue.Add(._ActivityHours)
                End If
                If ._ScoresModified = True Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "ScoresModified=@ScoresModified"
                    cls._lstParameterName.Add("@ScoresModified")
                    cls._lstParameterValue.Add(._ScoresModified)
                End If
                If ._Update_BahreVariLevel = ClsGlobal._Updated._Yes Or Not (._BahreVariLevel = 0) Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "BahreVariLevel=@BahreVariLevel"
                    cls._lstParameterName.Add("@BahreVariLevel")
                    cls._lstParameterValue.Add(._BahreVariLevel)
                End If
                ' This is the last field test. After it the parameter lists are complete, because
                ' the Select Case below only writes text.
                If ._RotbehShoghliHerfe <> 0 Then
                    If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                    FlagAnd = True
                    sqlWhere = sqlWhere & "RotbehShoghliHerfe=@RotbehShoghliHerfe"
                    cls._lstParameterName.Add("@RotbehShoghliHerfe")
                    cls._lstParameterValue.Add(._RotbehShoghliHerfe)
                End If
                '====================================
                Select Case ._Selection
                    ' FirstHokm keeps the row whose Serial equals one serial picked by a Top(1)
                    ' subquery for the same employee and ActionType, skipping EventCode 1 and
                    ' Serials 1 and 0. Example: serials 1, 2 and 6, with EventCode 1 on serial 6,
                    ' leave only 2, so either direction gives 2. If nothing remains, the subquery
                    ' is NULL and no row passes.
                    Case HokmKeshvariesData._Selection.FirstHokm
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        ' Inside the parentheses, the alias 'HokmKeshvaries' and the bare EmpID,
                        ' ActionType, EventCode and Serial all resolve to the inner copy, so the
                        ' subquery picks one serial independent of the outer row. The outer bare
                        ' Serial before it belongs to the table named by TableName.
                        sqlWhere = sqlWhere & "Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " and ActionType=@ActionType"

                        sqlWhere = sqlWhere & " and EventCode <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 0 "

                        ' _New sorts ascending and takes the lowest remaining serial; any other
                        ' ActionType sorts descending and takes the highest. When ActionType is
                        ' _New, @ActionType is bound only if _Update_ActionType is _Yes, because
                        ' the ActionType block skips _New otherwise.
                        If ._ActionType = ClsGlobal._StatusKeshvari._New Then
                            sqlWhere = sqlWhere & " order by Serial asc  )"
                        Else
                            sqlWhere = sqlWhere & " order by Serial desc  )"
                        End If
                    ' This is FirstHokm's subquery with one more inner condition, a fixed
                    ' StartDate literal.
                    Case HokmKeshvariesData._Selection.HokmTafavotTatbighIsargaran
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " and ActionType=@ActionType"

                        sqlWhere = sqlWhere & " and EventCode <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 1 "
                        sqlWhere = sqlWhere & " and Serial <> 0 "

                        ' The literal is part of the text, not @StartDate, so the caller's
                        ' _StartDate does not steer which serial is picked. A nonzero _StartDate
                        ' still adds its own outer StartDate=@StartDate test, and the picked row
                        ' must pass both.
                        sqlWhere = sqlWhere & " and StartDate = 901201 "

                        If ._ActionType = ClsGlobal._StatusKeshvari._New Then
                            sqlWhere = sqlWhere & " order by Serial asc  )"
                        Else
                            sqlWhere = sqlWhere & " order by Serial desc  )"
                        End If
                    ' This is identical to the previous case except for its StartDate literal.
                    Case HokmKeshvariesData._Selection.HokmTafavotTatbighModiriat
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "Serial = ( Select Top(1) "
                        sqlWhere = sqlWhere & "Serial From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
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

                    ' GetSerial keeps rows whose Serial is the employee's maximum over all
                    ' ActionTypes and events, with no EventCode or Serial 0/1 exclusion. Example:
                    ' serials 2, 6 and 9 give 9. An employee with no rows makes Max NULL, so
                    ' nothing passes.
                    Case HokmKeshvariesData._Selection.GetSerial
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "Serial = (Select Max("
                        sqlWhere = sqlWhere & "Serial) From HokmKeshvaries"
                        sqlWhere = sqlWhere & " as HokmKeshvaries Where "
                        sqlWhere = sqlWhere & "EmpID=@EmpID )"
                    Case HokmKeshvariesData._Selection.HokmEdit
                        ' The ORDER BY goes into sqlWhere, not sqlQry, and FlagAnd is left as it
                        ' was, so the ordering reaches the query only through the WHERE written at
                        ' the end. With at least one test it becomes '... WHERE EmpID=@EmpID order
                        ' by Serial'. With no test, the ordering text is dropped, and SQL then
                        ' gives no guaranteed row order.
                        sqlWhere = sqlWhere & " order by Serial"
                    ' HokmBefore turns the exact StartDate match into an upper bound and keeps one
                    ' row. The ' And ' appended first gives the StartDate text neighbours on both
                    ' sides, so removing it leaves a double And that the next Replace collapses.
                    Case HokmKeshvariesData._Selection.HokmBefore
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        ' Example: 'EmpID=@EmpID And StartDate=@StartDate And
                        ' ActionType=@ActionType' plus ' And ' becomes 'EmpID=@EmpID And  And
                        ' ActionType=@ActionType And ', then 'EmpID=@EmpID And
                        ' ActionType=@ActionType And '. If the StartDate test was first because
                        ' EmpID was unset, a leading ' And ' would remain, so EmpID must be set
                        ' for these cases.
                        sqlWhere = sqlWhere.Replace("StartDate=@StartDate", String.Empty)
                        sqlWhere = sqlWhere.Replace(" And  And ", " And ")
                        ' Remove(0, 6) turns 'Select a, b From T' into ' a, b From T', and the
                        ' prefix makes it ' Select Top(1) a, b From T'. Top(1) works together with
                        ' the ' Order By Serial Desc ' appended last to sqlWhere, so the single
                        ' row kept is the highest Serial that passes.
                        sqlQry = " Select Top(1)" & sqlQry.Remove(0, 6)

                        FlagAnd = True
                        ' The bound uses @StartDate, which is registered only when _StartDate is
                        ' nonzero, because StartDate has no update flag. The EmpID and ActionType
                        ' tests after it repeat conditions that are already present when those
                        ' fields are set; a repeated AND condition leaves the result unchanged.
                        sqlWhere = sqlWhere & "StartDate <=@StartDate"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "ActionType=@ActionType"
                        ' FlagAnd was set just above, so the WHERE is always written and this
                        ' ORDER BY always follows it. Example: serials 4, 7 and 9 with StartDates
                        ' 10, 20 and 30, searched with 25, keep 4 and 7, and Top(1) returns 7.
                        sqlWhere = sqlWhere & " Order By Serial Desc "
                    ' HokmAfter repeats these steps with a lower bound and the same descending
                    ' order. With the rows above and 25 only serial 9 qualifies; with 5 all three
                    ' qualify and 9 is still returned.
                    Case HokmKeshvariesData._Selection.HokmAfter
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere.Replace("StartDate=@StartDate", String.Empty)
                        sqlWhere = sqlWhere.Replace(" And  And ", " And ")
                        sqlQry = " Select Top(1)" & sqlQry.Remove(0, 6)

                        FlagAnd = True
                        sqlWhere = sqlWhere & "StartDate >=@StartDate"

                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "ActionType=@ActionType"
                        sqlWhere = sqlWhere & " Order By Serial Desc "

                    ' HokmSayer writes a half-open StartDate range from fixed literals and keeps
                    ' only the row with the largest Serial inside that range for the same employee
                    ' and ActionType. The caller's _StartDate does not set the range.
                    Case HokmKeshvariesData._Selection.HokmSayer
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        ' Both StartDate names here are bare and sit in the outer WHERE, so they
                        ' test the outer row.
                        sqlWhere = sqlWhere & "StartDate >= 901201 and StartDate < 910101 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "ActionType=@ActionType"
                        sqlWhere = sqlWhere & " And "
                        ' The inner copy is aliased HokmKeshvaries_1, so the subquery does not
                        ' reference the outer row and gives one value. If no row falls in the
                        ' range, Max is NULL and nothing passes.
                        sqlWhere = sqlWhere & "Serial =( Select Max (Serial)"
                        sqlWhere = sqlWhere & " From HokmKeshvaries as HokmKeshvaries_1 "
                        sqlWhere = sqlWhere & " Where "
                        ' The bare StartDate after 'and' resolves to HokmKeshvaries_1, the table
                        ' in the innermost FROM, so both ends of the range test the inner row.
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.StartDate >= 901201 and StartDate < 910101 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.ActionType=@ActionType)"

                    ' FirstSayer has HokmSayer's shape with one fixed StartDate value in place of
                    ' the range. It keeps the highest-serial row at exactly that start date for
                    ' the employee and ActionType.
                    Case HokmKeshvariesData._Selection.FirstSayer
                        If FlagAnd = True Then sqlWhere = sqlWhere & " And "
                        FlagAnd = True
                        sqlWhere = sqlWhere & "StartDate = 910401 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "ActionType=@ActionType"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "Serial =( Select Max (Serial)"
                        sqlWhere = sqlWhere & " From HokmKeshvaries as HokmKeshvaries_1 "
                        sqlWhere = sqlWhere & " Where "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.StartDate = 910401 "
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.EmpID=@EmpID"
                        sqlWhere = sqlWhere & " And "
                        sqlWhere = sqlWhere & "HokmKeshvaries_1.ActionType=@ActionType)"


                End Select
                ' Every Select Case branch except HokmEdit sets FlagAnd, so with any of them a
                ' WHERE is written. Any ORDER BY text they appended rides at its end. With no
                ' field set and no matching case, the whole table is read.
                If FlagAnd = True Then sqlQry = sqlQry & " WHERE " & sqlWhere
                '====================================	
                cls._StrSql = sqlQry
                ' The return value of _ReadData is discarded; the caller gets ObjectData, the same
                ' instance that was passed to _ReadData.
                cls._ReadData(ObjectData, ClsGlobal._TypeDataBase.Network_Read, "", False)
                Return ObjectData
            End With
            Catch ex As Exception
                ' An exception from building the text or from reading is shown in a modal message
                ' box with its message. The method then returns Nothing, which callers must tell
                ' apart from an instance with no rows.
                MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
                Return Nothing
            End Try
        End Function
    End Class
