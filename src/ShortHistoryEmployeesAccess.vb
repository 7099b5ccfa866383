''' <summary>
''' Runs filtered SELECT queries over the short employee-history records and returns the rows either
''' as ShortHistoryEmployeesData or as ShortHistoryEmployeesView. Both search methods take an
''' InfoTable of criteria. Each field that is non-zero or non-empty becomes an equality test, and
''' the tests are joined with And. For each test, a matching parameter name and string value go on a
''' new ClsDataBase command, and the finished SQL is handed to _ReadData in Network_Read mode. The
''' two methods share no state, and they differ in how the table is named and in what they return
''' after an exception.
''' </summary>
Public Class ShortHistoryEmployeesAccess

    ''' <summary>
    ''' Returns a ShortHistoryEmployeesData for the rows that match every criterion set in the
    ''' InfoTable. If building or running the query throws, the message is shown in a message box
    ''' and the method returns Nothing, so callers must test the result for Nothing rather than
    ''' catch an exception.
    ''' </summary>
    Public Function Search_ShortHistoryEmployeesData(ByVal InfoShortHistoryEmployeesData As ShortHistoryEmployeesData.InfoTable) As ShortHistoryEmployeesData
        Try
            Dim Search As New ShortHistoryEmployeesData
            Dim St As String = String.Empty
            Dim Factor As String = String.Empty
            ' flag records whether any condition has been written yet. It decides whether the next
            ' condition needs a leading And, and whether a WHERE clause is added at the end.
            Dim flag As Boolean = False
            ' cmd holds the SQL text and two lists, one of parameter names and one of values.
            ' Every filter adds one entry to each list in the same step, so position i in the name
            ' list always pairs with position i in the value list.
            Dim cmd As New ClsDataBase

            ' The selected columns come from ShortHistoryEmployeesData.GetSqlCommand, so changing
            ' that list changes what this query reads.
            St = St & " Select " & ShortHistoryEmployeesData.GetSqlCommand()
            ' The table name is read from the same Search instance that is later passed to
            ' _ReadData and returned.
            St = St & " From " & Search.TableName

            With InfoShortHistoryEmployeesData

                ' A zero field normally means no filter. EmpID and Serial are the only fields that
                ' also check their _Update flag: when it equals _Yes, the condition is added even
                ' for 0, so a caller can search for EmpID = 0. Every other numeric field is
                ' skipped at 0, so it cannot be searched for zero.
                If ._EmpID <> 0 Or ._Update_EmpID = ClsGlobal._Updated._Yes Then
                    ' For example, with _EmpID = 5, _Month = 3 and nothing else set, Factor ends
                    ' as "EmpID=@EmpID And Month=@Month", with names {"@EmpID","@Month"} and
                    ' values {"5","3"}.
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EmpID=@EmpID"
                    cmd._lstParameterName.Add("@EmpID")
                    ' Numeric criteria are stored as their CStr text, so the value list holds only
                    ' strings.
                    cmd._lstParameterValue.Add(CStr(._EmpID))
                End If
                If ._Serial <> 0 Or ._Update_Serial = ClsGlobal._Updated._Yes Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Serial=@Serial"
                    cmd._lstParameterName.Add("@Serial")
                    cmd._lstParameterValue.Add(CStr(._Serial))
                End If
                If ._EmployeeType <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EmployeeType=@EmployeeType"
                    cmd._lstParameterName.Add("@EmployeeType")
                    cmd._lstParameterValue.Add(CStr(._EmployeeType))
                End If
                If ._EventCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EventCode=@EventCode"
                    cmd._lstParameterName.Add("@EventCode")
                    cmd._lstParameterValue.Add(CStr(._EventCode))
                End If
                If ._SazPostCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "SazPostCode=@SazPostCode"
                    cmd._lstParameterName.Add("@SazPostCode")
                    cmd._lstParameterValue.Add(CStr(._SazPostCode))
                End If
                ' In Visual Basic a Nothing string compares equal to String.Empty, so an unset
                ' Area is skipped just like an empty one. A non-empty Area must match exactly,
                ' because the test is = rather than LIKE.
                If ._Area <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Area=@Area"
                    cmd._lstParameterName.Add("@Area")
                    cmd._lstParameterValue.Add(._Area)
                End If
                If ._OstanCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "OstanCode=@OstanCode"
                    cmd._lstParameterName.Add("@OstanCode")
                    cmd._lstParameterValue.Add(CStr(._OstanCode))
                End If
                If ._RegionType <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "RegionType=@RegionType"
                    cmd._lstParameterName.Add("@RegionType")
                    cmd._lstParameterValue.Add(CStr(._RegionType))
                End If
                If ._StartDate <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "StartDate=@StartDate"
                    cmd._lstParameterName.Add("@StartDate")
                    cmd._lstParameterValue.Add(CStr(._StartDate))
                End If
                If ._EndDate <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EndDate=@EndDate"
                    cmd._lstParameterName.Add("@EndDate")
                    cmd._lstParameterValue.Add(CStr(._EndDate))
                End If
                If ._HokmDate <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HokmDate=@HokmDate"
                    cmd._lstParameterName.Add("@HokmDate")
                    cmd._lstParameterValue.Add(CStr(._HokmDate))
                End If
                ' HokmNo follows the same string rule as Area: Nothing and "" both leave it out of
                ' the filter.
                If ._HokmNo <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HokmNo=@HokmNo"
                    cmd._lstParameterName.Add("@HokmNo")
                    cmd._lstParameterValue.Add(._HokmNo)
                End If
                If ._Year <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Year=@Year"
                    cmd._lstParameterName.Add("@Year")
                    cmd._lstParameterValue.Add(CStr(._Year))
                End If
                If ._Month <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Month=@Month"
                    cmd._lstParameterName.Add("@Month")
                    cmd._lstParameterValue.Add(CStr(._Month))
                End If
                If ._Day <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Day=@Day"
                    cmd._lstParameterName.Add("@Day")
                    cmd._lstParameterValue.Add(CStr(._Day))
                End If
                If ._JobBranchCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "JobBranchCode=@JobBranchCode"
                    cmd._lstParameterName.Add("@JobBranchCode")
                    cmd._lstParameterValue.Add(CStr(._JobBranchCode))
                End If
                If ._Rasteh <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Rasteh=@Rasteh"
                    cmd._lstParameterName.Add("@Rasteh")
                    cmd._lstParameterValue.Add(CStr(._Rasteh))
                End If
                If ._Type <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Type=@Type"
                    cmd._lstParameterName.Add("@Type")
                    cmd._lstParameterValue.Add(CStr(._Type))
                End If
                If ._DateAction <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "DateAction=@DateAction"
                    cmd._lstParameterName.Add("@DateAction")
                    cmd._lstParameterValue.Add(CStr(._DateAction))
                End If
                ' HashCode is the last block. The block order fixes the order of the conditions
                ' and parameters but does not change which rows match.
                If ._HashCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HashCode=@HashCode"
                    cmd._lstParameterName.Add("@HashCode")
                    cmd._lstParameterValue.Add(CStr(._HashCode))
                End If

            End With

            ' When no criterion is set, flag stays False and no WHERE is added, so the query reads
            ' every row of the table.
            If flag Then St = St & " WHERE " & Factor
            cmd._StrSql = St
            ' Search is passed as the target and is what the method returns; the return value of
            ' _ReadData is not used here.
            cmd._ReadData(Search, ClsGlobal._TypeDataBase.Network_Read, "", False)
            Return Search
        Catch ex As Exception
            ' The exception is not rethrown: its message is shown in a modal message box and the
            ' method returns Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return (Nothing)
        End Try
    End Function
#Region " Search Data "

    ''' <summary>
    ''' Uses the same criteria logic as Search_ShortHistoryEmployeesData, but selects the view's
    ''' columns from the ShortHistoryEmployees table named literally. After an exception it still
    ''' returns its Search object instead of Nothing.
    ''' </summary>
    Public Function Search_ShortHistoryEmployeesView(ByVal InfoShortHistoryEmployeesView As ShortHistoryEmployeesView.InfoTable) As ShortHistoryEmployeesView
        ' These locals are declared before Try so that the Return after End Try can use Search on
        ' both the success path and the error path.
        Dim Search As New ShortHistoryEmployeesView
        Dim St As String = String.Empty
        Dim Factor As String = String.Empty
        Dim flag As Boolean = False
        Dim cmd As New ClsDataBase
        Try

            St = ""
            ' The columns come from ShortHistoryEmployeesView.GetSqlCommand while the FROM clause
            ' names the table directly, so every column in that list must exist in
            ' ShortHistoryEmployees.
            St = St & " Select " & ShortHistoryEmployeesView.GetSqlCommand()
            St = St & " From ShortHistoryEmployees"

            With InfoShortHistoryEmployeesView

                ' As in the Data search, only EmpID and Serial can be forced into the filter at
                ' value 0, through their _Update flags. All other zero or empty fields add no
                ' condition.
                If ._EmpID <> 0 Or ._Update_EmpID = ClsGlobal._Updated._Yes Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EmpID=@EmpID"
                    cmd._lstParameterName.Add("@EmpID")
                    cmd._lstParameterValue.Add(CStr(._EmpID))
                End If
                If ._Serial <> 0 Or ._Update_Serial = ClsGlobal._Updated._Yes Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Serial=@Serial"
                    cmd._lstParameterName.Add("@Serial")
                    cmd._lstParameterValue.Add(CStr(._Serial))
                End If
                If ._EmployeeType <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EmployeeType=@EmployeeType"
                    cmd._lstParameterName.Add("@EmployeeType")
                    cmd._lstParameterValue.Add(CStr(._EmployeeType))
                End If
                If ._EventCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EventCode=@EventCode"
                    cmd._lstParameterName.Add("@EventCode")
                    cmd._lstParameterValue.Add(CStr(._EventCode))
                End If
                If ._SazPostCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "SazPostCode=@SazPostCode"
                    cmd._lstParameterName.Add("@SazPostCode")
                    cmd._lstParameterValue.Add(CStr(._SazPostCode))
                End If
                ' A Nothing Area compares equal to String.Empty, so it adds no condition.
                If ._Area <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Area=@Area"
                    cmd._lstParameterName.Add("@Area")
                    cmd._lstParameterValue.Add(._Area)
                End If
                If ._OstanCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "OstanCode=@OstanCode"
                    cmd._lstParameterName.Add("@OstanCode")
                    cmd._lstParameterValue.Add(CStr(._OstanCode))
                End If
                If ._RegionType <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "RegionType=@RegionType"
                    cmd._lstParameterName.Add("@RegionType")
                    cmd._lstParameterValue.Add(CStr(._RegionType))
                End If
                If ._StartDate <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "StartDate=@StartDate"
                    cmd._lstParameterName.Add("@StartDate")
                    cmd._lstParameterValue.Add(CStr(._StartDate))
                End If
                If ._EndDate <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EndDate=@EndDate"
                    cmd._lstParameterName.Add("@EndDate")
                    cmd._lstParameterValue.Add(CStr(._EndDate))
                End If
                If ._HokmDate <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HokmDate=@HokmDate"
                    cmd._lstParameterName.Add("@HokmDate")
                    cmd._lstParameterValue.Add(CStr(._HokmDate))
                End If
                If ._HokmNo <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HokmNo=@HokmNo"
                    cmd._lstParameterName.Add("@HokmNo")
                    cmd._lstParameterValue.Add(._HokmNo)
                End If
                If ._Year <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Year=@Year"
                    cmd._lstParameterName.Add("@Year")
                    cmd._lstParameterValue.Add(CStr(._Year))
                End If
                If ._Month <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Month=@Month"
                    cmd._lstParameterName.Add("@Month")
                    cmd._lstParameterValue.Add(CStr(._Month))
                End If
                If ._Day <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Day=@Day"
                    cmd._lstParameterName.Add("@Day")
                    cmd._lstParameterValue.Add(CStr(._Day))
                End If
                If ._JobBranchCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "JobBranchCode=@JobBranchCode"
                    cmd._lstParameterName.Add("@JobBranchCode")
                    cmd._lstParameterValue.Add(CStr(._JobBranchCode))
                End If
                If ._Rasteh <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Rasteh=@Rasteh"
                    cmd._lstParameterName.Add("@Rasteh")
                    cmd._lstParameterValue.Add(CStr(._Rasteh))
                End If
                If ._Type <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Type=@Type"
                    cmd._lstParameterName.Add("@Type")
                    cmd._lstParameterValue.Add(CStr(._Type))
                End If
                If ._DateAction <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "DateAction=@DateAction"
                    cmd._lstParameterName.Add("@DateAction")
                    cmd._lstParameterValue.Add(CStr(._DateAction))
                End If
                ' The final condition; like the others, it is ANDed onto any earlier ones.
                If ._HashCode <> 0 Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HashCode=@HashCode"
                    cmd._lstParameterName.Add("@HashCode")
                    cmd._lstParameterValue.Add(CStr(._HashCode))
                End If

            End With

            ' With no criteria set, there is no WHERE clause and the whole table is read.
            If flag Then St = St & " WHERE " & Factor
            cmd._StrSql = St
            ' The same Search object given to _ReadData is the one returned below.
            cmd._ReadData(Search, ClsGlobal._TypeDataBase.Network_Read, "", False)
        Catch ex As Exception
            ' The error is shown and not rethrown, and execution falls through to the Return after
            ' End Try.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try
        ' This Return runs on both paths, so the result is never Nothing.
        Return (Search)
    End Function
#End Region

End Class
