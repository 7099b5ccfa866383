''' <summary>
''' Builds and runs a filtered SELECT over the HokmHamahangs table from a single criteria object.
''' Search_HokmHamahangsData walks the criteria fields in a fixed order. Each field that holds a
''' non-default value becomes an equality test joined with And, and its placeholder name and value
''' go into the parallel parameter lists of one ClsDataBase instance. Once the condition text is
''' complete, the method stores the finished statement on that same instance and returns what its
''' _ReadData produces. Exceptions do not leave the method: they are shown in a message box and a
''' new HokmHamahangsData is returned instead.
''' </summary>
Public Class HokmHamahangsAccess
    ''' <summary>
    ''' The criteria row uses zero numbers, empty strings and False booleans to mean "no filter on
    ''' this field", so 0, an empty string or False can never be searched for themselves. All active
    ''' criteria must match together. There is no Or, no pattern match and no range test, so codes,
    ''' texts and dates are matched exactly. A row with every field at its default produces a
    ''' statement without a WHERE clause, which reads every row of the table.
    ''' </summary>
    Public Function Search_HokmHamahangsData(ByVal InfoHokmHamahangsData As HokmHamahangsData.InfoTable) As HokmHamahangsData
        Try
            ' Accumulates the whole statement. Both fragments added to it below start with a
            ' space, so the SELECT keyword and the FROM clause stay apart from whatever comes
            ' before them.
            Dim _Bsql As String = String.Empty
            ' Holds only the conditions, without the WHERE keyword. That way the keyword can be
            ' added once at the end, and only when at least one condition was written.
            Dim _Where As String = String.Empty
            ' Turns True when the first condition is written. Each block checks it before
            ' appending, which puts " And " between conditions but never before the first one.
            ' Example: with only EventCode and UnitCode set, the text becomes
            ' "EventCode=@EventCode And UnitCode=@UnitCode".
            Dim _bjoin As Boolean = False
            ' This instance carries both the parameter lists filled below and the final SQL text.
            ' The same object must therefore be used for building the query and for the _ReadData
            ' call at the end. It is created inside the method, once per call.
            Dim _obj As New ClsDataBase
            ' The column list comes from HokmHamahangsData.GetSqlCommand. The selected columns are
            ' therefore defined alongside the same data class that _ReadData is later given to
            ' fill, not in this method.
            _Bsql &= " Select " & HokmHamahangsData.GetSqlCommand
            ' The table name is fixed; only the condition text changes from one call to the next.
            _Bsql &= " From HokmHamahangs"
            ' Every block inside follows one pattern: test for a non-default value, write " And "
            ' if a condition already exists, set _bjoin, append "Column=@Column", then add the
            ' placeholder name and the value to the two lists. Keeping the two Add calls together
            ' keeps names and values aligned by index. Adding one without the other would pair
            ' every later placeholder with the wrong value.
            With InfoHokmHamahangsData
                ' EmpID is tested first, so when it is set it is the first condition and its name
                ' and value sit at index 0 of both lists. Example: EmpID 5 with every other field
                ' at its default gives " WHERE EmpID=@EmpID", names ["@EmpID"] and values [5].
                If ._EmpID <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    ' The placeholder written into the text must be spelled exactly like the name
                    ' added to _lstParameterName on the next line. That list is the only way the
                    ' name reaches _obj alongside its value.
                    _Where &= "EmpID=@EmpID"
                    _obj._lstParameterName.Add("@EmpID")
                    ' Only the placeholder enters the SQL text; the value itself travels
                    ' separately in the value list, at the same index as its name.
                    _obj._lstParameterValue.Add(._EmpID)
                End If

                ' Each later block repeats the EmpID pattern. The _bjoin check puts " And " in
                ' front of Serial only when an earlier block has already written a condition.
                ' Example: EmpID 5 and Serial 2 give "EmpID=@EmpID And Serial=@Serial", with
                ' values [5, 2].
                If ._Serial <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "Serial=@Serial"
                    _obj._lstParameterName.Add("@Serial")
                    _obj._lstParameterValue.Add(._Serial)
                End If

                If ._EventCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EventCode=@EventCode"
                    _obj._lstParameterName.Add("@EventCode")
                    _obj._lstParameterValue.Add(._EventCode)
                End If

                If ._RegionCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "RegionCode=@RegionCode"
                    _obj._lstParameterName.Add("@RegionCode")
                    _obj._lstParameterValue.Add(._RegionCode)
                End If

                If ._EmployeeServiceType <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EmployeeServiceType=@EmployeeServiceType"
                    _obj._lstParameterName.Add("@EmployeeServiceType")
                    _obj._lstParameterValue.Add(._EmployeeServiceType)
                End If

                If ._HokmTypeCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "HokmTypeCode=@HokmTypeCode"
                    _obj._lstParameterName.Add("@HokmTypeCode")
                    _obj._lstParameterValue.Add(._HokmTypeCode)
                End If

                If ._HokmNo <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "HokmNo=@HokmNo"
                    _obj._lstParameterName.Add("@HokmNo")
                    _obj._lstParameterValue.Add(._HokmNo)
                End If

                ' Date fields are compared with 0 like the numeric codes. A date filter therefore
                ' needs the exact stored value, and a partial date or a span of dates cannot be
                ' expressed through these fields.
                If ._HokmDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "HokmDate=@HokmDate"
                    _obj._lstParameterName.Add("@HokmDate")
                    _obj._lstParameterValue.Add(._HokmDate)
                End If

                If ._IssueDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "IssueDate=@IssueDate"
                    _obj._lstParameterName.Add("@IssueDate")
                    _obj._lstParameterValue.Add(._IssueDate)
                End If

                ' StartDate and EndDate are each matched for equality, not used as the bounds of a
                ' range. Setting both returns only rows whose two stored values equal the given
                ' ones exactly.
                If ._StartDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "StartDate=@StartDate"
                    _obj._lstParameterName.Add("@StartDate")
                    _obj._lstParameterValue.Add(._StartDate)
                End If

                If ._EndDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EndDate=@EndDate"
                    _obj._lstParameterName.Add("@EndDate")
                    _obj._lstParameterValue.Add(._EndDate)
                End If

                If ._ActionDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ActionDate=@ActionDate"
                    _obj._lstParameterName.Add("@ActionDate")
                    _obj._lstParameterValue.Add(._ActionDate)
                End If

                If ._MamorRegion <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MamorRegion=@MamorRegion"
                    _obj._lstParameterName.Add("@MamorRegion")
                    _obj._lstParameterValue.Add(._MamorRegion)
                End If

                ' String criteria use String.Empty as the unset marker. Visual Basic string
                ' comparison treats a Nothing string as equal to String.Empty, so both Nothing and
                ' "" leave OrganRegion out of the query.
                If ._OrganRegion <> String.Empty Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "OrganRegion=@OrganRegion"
                    _obj._lstParameterName.Add("@OrganRegion")
                    _obj._lstParameterValue.Add(._OrganRegion)
                End If

                If ._SalaryStatus <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "SalaryStatus=@SalaryStatus"
                    _obj._lstParameterName.Add("@SalaryStatus")
                    _obj._lstParameterValue.Add(._SalaryStatus)
                End If

                If ._ZaribSanavati <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ZaribSanavati=@ZaribSanavati"
                    _obj._lstParameterName.Add("@ZaribSanavati")
                    _obj._lstParameterValue.Add(._ZaribSanavati)
                End If

                If ._Gorooh <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "Gorooh=@Gorooh"
                    _obj._lstParameterName.Add("@Gorooh")
                    _obj._lstParameterValue.Add(._Gorooh)
                End If

                If ._Tabaghe <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "Tabaghe=@Tabaghe"
                    _obj._lstParameterName.Add("@Tabaghe")
                    _obj._lstParameterValue.Add(._Tabaghe)
                End If

                ' JustificationNo is tested as a string, while JustificationDate in the next block
                ' is tested as a number. The two related fields therefore use different unset
                ' markers: "" here, 0 there.
                If ._JustificationNo <> String.Empty Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "JustificationNo=@JustificationNo"
                    _obj._lstParameterName.Add("@JustificationNo")
                    _obj._lstParameterValue.Add(._JustificationNo)
                End If

                If ._JustificationDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "JustificationDate=@JustificationDate"
                    _obj._lstParameterName.Add("@JustificationDate")
                    _obj._lstParameterValue.Add(._JustificationDate)
                End If

                If ._EducationalPostCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EducationalPostCode=@EducationalPostCode"
                    _obj._lstParameterName.Add("@EducationalPostCode")
                    _obj._lstParameterValue.Add(._EducationalPostCode)
                End If

                ' ShPost is tested as a truth value rather than against 0. Only True adds
                ' "ShPost=@ShPost", with True as its parameter value, so a search cannot ask for
                ' rows where ShPost is False.
                If ._ShPost Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ShPost=@ShPost"
                    _obj._lstParameterName.Add("@ShPost")
                    _obj._lstParameterValue.Add(._ShPost)
                End If

                If ._EducationalJobBranch <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EducationalJobBranch=@EducationalJobBranch"
                    _obj._lstParameterName.Add("@EducationalJobBranch")
                    _obj._lstParameterValue.Add(._EducationalJobBranch)
                End If

                If ._RastehType <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "RastehType=@RastehType"
                    _obj._lstParameterName.Add("@RastehType")
                    _obj._lstParameterValue.Add(._RastehType)
                End If

                If ._MeritGroupDate <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MeritGroupDate=@MeritGroupDate"
                    _obj._lstParameterName.Add("@MeritGroupDate")
                    _obj._lstParameterValue.Add(._MeritGroupDate)
                End If

                If ._SazPostCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "SazPostCode=@SazPostCode"
                    _obj._lstParameterName.Add("@SazPostCode")
                    _obj._lstParameterValue.Add(._SazPostCode)
                End If

                If ._EvaluationGroup <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EvaluationGroup=@EvaluationGroup"
                    _obj._lstParameterName.Add("@EvaluationGroup")
                    _obj._lstParameterValue.Add(._EvaluationGroup)
                End If

                If ._MahaleKhedmat <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MahaleKhedmat=@MahaleKhedmat"
                    _obj._lstParameterName.Add("@MahaleKhedmat")
                    _obj._lstParameterValue.Add(._MahaleKhedmat)
                End If

                ' Consider is compared with "=" rather than LIKE. Only rows whose stored text
                ' equals the given text in full are returned; a fragment of the text matches
                ' nothing.
                If ._Consider <> String.Empty Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "Consider=@Consider"
                    _obj._lstParameterName.Add("@Consider")
                    _obj._lstParameterValue.Add(._Consider)
                End If

                ' Year, month and day are separate fields in each of the Baz, Gov, Exp and Erfaghi
                ' groups, and each is tested on its own. Example: setting only YearBaz to 3
                ' filters on that one column and leaves MonthBaz and DayBaz unrestricted.
                If ._YearBaz <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "YearBaz=@YearBaz"
                    _obj._lstParameterName.Add("@YearBaz")
                    _obj._lstParameterValue.Add(._YearBaz)
                End If

                If ._MonthBaz <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MonthBaz=@MonthBaz"
                    _obj._lstParameterName.Add("@MonthBaz")
                    _obj._lstParameterValue.Add(._MonthBaz)
                End If

                ' With YearBaz 3 and DayBaz 10 set and MonthBaz left at 0, the text gets
                ' "YearBaz=@YearBaz And DayBaz=@DayBaz". Any month is accepted, because a missing
                ' part of a group is simply skipped.
                If ._DayBaz <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "DayBaz=@DayBaz"
                    _obj._lstParameterName.Add("@DayBaz")
                    _obj._lstParameterValue.Add(._DayBaz)
                End If

                If ._YearGov <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "YearGov=@YearGov"
                    _obj._lstParameterName.Add("@YearGov")
                    _obj._lstParameterValue.Add(._YearGov)
                End If

                If ._MonthGov <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MonthGov=@MonthGov"
                    _obj._lstParameterName.Add("@MonthGov")
                    _obj._lstParameterValue.Add(._MonthGov)
                End If

                If ._DayGov <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "DayGov=@DayGov"
                    _obj._lstParameterName.Add("@DayGov")
                    _obj._lstParameterValue.Add(._DayGov)
                End If

                If ._YearExp <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "YearExp=@YearExp"
                    _obj._lstParameterName.Add("@YearExp")
                    _obj._lstParameterValue.Add(._YearExp)
                End If

                If ._MonthExp <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MonthExp=@MonthExp"
                    _obj._lstParameterName.Add("@MonthExp")
                    _obj._lstParameterValue.Add(._MonthExp)
                End If

                If ._DayExp <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "DayExp=@DayExp"
                    _obj._lstParameterName.Add("@DayExp")
                    _obj._lstParameterValue.Add(._DayExp)
                End If

                ' PostNo is compared as a string with the empty-string unset marker, unlike the
                ' numeric codes around it. A PostNo of "0" is therefore an active filter, while a
                ' numeric 0 elsewhere is not.
                If ._PostNo <> String.Empty Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "PostNo=@PostNo"
                    _obj._lstParameterName.Add("@PostNo")
                    _obj._lstParameterValue.Add(._PostNo)
                End If

                ' ChildNo uses 0 as its unset marker, so rows with a stored ChildNo of 0 cannot be
                ' picked out through this field. Passing 0 removes the filter instead.
                If ._ChildNo <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ChildNo=@ChildNo"
                    _obj._lstParameterName.Add("@ChildNo")
                    _obj._lstParameterValue.Add(._ChildNo)
                End If

                If ._MarriageStatus <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MarriageStatus=@MarriageStatus"
                    _obj._lstParameterName.Add("@MarriageStatus")
                    _obj._lstParameterValue.Add(._MarriageStatus)
                End If

                If ._UserCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "UserCode=@UserCode"
                    _obj._lstParameterName.Add("@UserCode")
                    _obj._lstParameterValue.Add(._UserCode)
                End If

                If ._EducationDocCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EducationDocCode=@EducationDocCode"
                    _obj._lstParameterName.Add("@EducationDocCode")
                    _obj._lstParameterValue.Add(._EducationDocCode)
                End If

                If ._MainJobBranchCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MainJobBranchCode=@MainJobBranchCode"
                    _obj._lstParameterName.Add("@MainJobBranchCode")
                    _obj._lstParameterValue.Add(._MainJobBranchCode)
                End If

                ' CancelEvent, like AdjustEvent further down, is compared with 0. Only a non-zero
                ' value produces a condition, and that condition is an exact match on the stored
                ' value.
                If ._CancelEvent <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "CancelEvent=@CancelEvent"
                    _obj._lstParameterName.Add("@CancelEvent")
                    _obj._lstParameterValue.Add(._CancelEvent)
                End If

                If ._Time <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "Time=@Time"
                    _obj._lstParameterName.Add("@Time")
                    _obj._lstParameterValue.Add(._Time)
                End If

                If ._TashvighiGroup <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "TashvighiGroup=@TashvighiGroup"
                    _obj._lstParameterName.Add("@TashvighiGroup")
                    _obj._lstParameterValue.Add(._TashvighiGroup)
                End If

                If ._AdjustEvent <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "AdjustEvent=@AdjustEvent"
                    _obj._lstParameterName.Add("@AdjustEvent")
                    _obj._lstParameterValue.Add(._AdjustEvent)
                End If

                If ._EducationMajorCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EducationMajorCode=@EducationMajorCode"
                    _obj._lstParameterName.Add("@EducationMajorCode")
                    _obj._lstParameterValue.Add(._EducationMajorCode)
                End If

                ' Movement follows the same truth-value test as ShPost. False, the default, adds
                ' nothing, and True adds "Movement=@Movement" with True as its value.
                If ._Movement Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "Movement=@Movement"
                    _obj._lstParameterName.Add("@Movement")
                    _obj._lstParameterValue.Add(._Movement)
                End If

                If ._ScientificLevelRank <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ScientificLevelRank=@ScientificLevelRank"
                    _obj._lstParameterName.Add("@ScientificLevelRank")
                    _obj._lstParameterValue.Add(._ScientificLevelRank)
                End If

                If ._ScientificLevelBase <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ScientificLevelBase=@ScientificLevelBase"
                    _obj._lstParameterName.Add("@ScientificLevelBase")
                    _obj._lstParameterValue.Add(._ScientificLevelBase)
                End If

                If ._UnitCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "UnitCode=@UnitCode"
                    _obj._lstParameterName.Add("@UnitCode")
                    _obj._lstParameterValue.Add(._UnitCode)
                End If

                ' The Erfaghi year, month and day fields behave like the Baz, Gov and Exp groups
                ' above. Each part is independent and skipped when 0.
                If ._YearErfaghi <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "YearErfaghi=@YearErfaghi"
                    _obj._lstParameterName.Add("@YearErfaghi")
                    _obj._lstParameterValue.Add(._YearErfaghi)
                End If

                If ._MonthErfaghi <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MonthErfaghi=@MonthErfaghi"
                    _obj._lstParameterName.Add("@MonthErfaghi")
                    _obj._lstParameterValue.Add(._MonthErfaghi)
                End If

                If ._DayErfaghi <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "DayErfaghi=@DayErfaghi"
                    _obj._lstParameterName.Add("@DayErfaghi")
                    _obj._lstParameterValue.Add(._DayErfaghi)
                End If

                If ._RotbeKarshenas <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "RotbeKarshenas=@RotbeKarshenas"
                    _obj._lstParameterName.Add("@RotbeKarshenas")
                    _obj._lstParameterValue.Add(._RotbeKarshenas)
                End If

                If ._CodMemHeyat <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "CodMemHeyat=@CodMemHeyat"
                    _obj._lstParameterName.Add("@CodMemHeyat")
                    _obj._lstParameterValue.Add(._CodMemHeyat)
                End If

                If ._ErfaghiGroup <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ErfaghiGroup=@ErfaghiGroup"
                    _obj._lstParameterName.Add("@ErfaghiGroup")
                    _obj._lstParameterValue.Add(._ErfaghiGroup)
                End If

                If ._MoveToPayegahSerial <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "MoveToPayegahSerial=@MoveToPayegahSerial"
                    _obj._lstParameterName.Add("@MoveToPayegahSerial")
                    _obj._lstParameterValue.Add(._MoveToPayegahSerial)
                End If

                If ._IsargarType <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "IsargarType=@IsargarType"
                    _obj._lstParameterName.Add("@IsargarType")
                    _obj._lstParameterValue.Add(._IsargarType)
                End If

                If ._WorkTimeType <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "WorkTimeType=@WorkTimeType"
                    _obj._lstParameterName.Add("@WorkTimeType")
                    _obj._lstParameterValue.Add(._WorkTimeType)
                End If

                If ._OccupationState <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "OccupationState=@OccupationState"
                    _obj._lstParameterName.Add("@OccupationState")
                    _obj._lstParameterValue.Add(._OccupationState)
                End If

                If ._EmployeeState <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "EmployeeState=@EmployeeState"
                    _obj._lstParameterName.Add("@EmployeeState")
                    _obj._lstParameterValue.Add(._EmployeeState)
                End If

                If ._ShiftCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ShiftCode=@ShiftCode"
                    _obj._lstParameterName.Add("@ShiftCode")
                    _obj._lstParameterValue.Add(._ShiftCode)
                End If

                If ._HashCode <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "HashCode=@HashCode"
                    _obj._lstParameterName.Add("@HashCode")
                    _obj._lstParameterValue.Add(._HashCode)
                End If

                ' HokmDescription is matched with "=" on the whole text, the same as the other
                ' string criteria. A description filter returns a row only when the stored
                ' description is identical to the given text.
                If ._HokmDescription <> String.Empty Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "HokmDescription=@HokmDescription"
                    _obj._lstParameterName.Add("@HokmDescription")
                    _obj._lstParameterValue.Add(._HokmDescription)
                End If

                ' ActionType is the last criterion, so when it is set its name and value go at the
                ' end of both lists. The order of the blocks fixes the order of placeholders in
                ' the text and of entries in the lists, and the two orders agree because each
                ' block writes both at the same time.
                If ._ActionType <> 0 Then
                    If _bjoin Then
                        _Where &= " And "
                    End If
                    _bjoin = True
                    _Where &= "ActionType=@ActionType"
                    _obj._lstParameterName.Add("@ActionType")
                    _obj._lstParameterValue.Add(._ActionType)
                End If

            End With
            ' Without any active criterion _Where stays empty and no WHERE keyword is added, so
            ' the statement selects every row. Adding " WHERE " unconditionally would leave the
            ' statement ending in a bare keyword whenever the criteria row was all defaults.
            If _bjoin Then
                _Bsql &= " WHERE " & _Where
            End If
            ' The SQL text must be stored on _obj before _ReadData runs, because _ReadData
            ' receives no statement as an argument. The parameter lists were already filled inside
            ' the With block.
            _obj._StrSql = _Bsql
            ' A new HokmHamahangsData is passed to _ReadData, and _ReadData's result is returned
            ' unchanged. The remaining arguments are the same fixed values for every search made
            ' through this method.
            Return _obj._ReadData(New HokmHamahangsData, ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' Any exception is caught here and shown in a message box with the exception text and
            ' a fixed title. That includes exceptions raised while building the statement and
            ' those raised inside _ReadData. MsgBox waits until the user closes it, and the method
            ' then continues instead of rethrowing.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' The caller always receives an object, a newly constructed HokmHamahangsData, even
            ' after a failure. The failure is reported only through the message box above, not
            ' through the return value or an exception.
            Return New HokmHamahangsData()
        End Try
    End Function

End Class
