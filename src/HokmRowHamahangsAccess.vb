Public Class HokmRowHamahangsAccess
    ''' <summary>
    ''' برای جستجوی و بازیابی اطلاعات استفاده میشود
    ''' </summary>
    ''' <param name="InfoHokmRowHamahangsData">شامل 
    ''' HokmRowHamahangsCodePayID-HokmRowHamahangsEmpID-HokmRowHamahangsIssueDate-HokmRowHamahangsFirstPayment-HokmRowHamahangsSecondPayment-HokmRowHamahangsHashCode-Serial
    ''' </param>
    Public Function Search_HokmRowHamahangsData(ByVal InfoHokmRowHamahangsData As HokmRowHamahangsData.InfoTable) As HokmRowHamahangsData

        Dim impl As ClsDataBase
        ' Set once the first condition is written, so each later condition gets " And " in front;
        ' it also decides whether a WHERE clause is appended at all.
        Dim bolIsFirst As Boolean = False
        Dim strSql As String = String.Empty
        Dim strWhere As String = String.Empty

        Try
            strSql = " Select " & Global.misarel.HokmRowHamahangsData.GetSqlCommand
            strSql &= " From HokmRowHamahangs"
            impl = New ClsDataBase
            With InfoHokmRowHamahangsData


                ' کد محاسباتی سماتیک
                If (._EmpID <> 0) Then
                    ' A zero value means the field is not filtered on; with EmpID 5 and Serial 2
                    ' set and everything else zero, the clause becomes "EmpID=@EmpID And
                    ' Serial=@Serial" with values "5" and "2".
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "EmpID=@EmpID"
                    ' Names and values are added as a pair, so the two lists stay aligned index by
                    ' index; values are passed as text through CStr.
                    impl._lstParameterName.Add("@EmpID")
                    impl._lstParameterValue.Add(CStr(._EmpID))
                End If
                ' کد محاسباتی سماتیک
                If (._Serial <> 0) Then
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "Serial=@Serial"
                    impl._lstParameterName.Add("@Serial")
                    impl._lstParameterValue.Add(CStr(._Serial))
                End If
                ' کد کارگزینی بازخرید پایه
                If (._CodePayID <> 0) Then
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "CodePayID=@CodePayID"
                    impl._lstParameterName.Add("@CodePayID")
                    impl._lstParameterValue.Add(CStr(._CodePayID))
                End If
                ' تاریخ صدور 
                If (._IssueDate <> 0) Then
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "IssueDate=@IssueDate"
                    impl._lstParameterName.Add("@IssueDate")
                    impl._lstParameterValue.Add(CStr(._IssueDate))
                End If
                ' تاریخ شروع پرداخت(از)
                If (._FirstPayment <> 0) Then
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "FirstPayment=@FirstPayment"
                    impl._lstParameterName.Add("@FirstPayment")
                    impl._lstParameterValue.Add(CStr(._FirstPayment))
                End If
                ' تاریخ پایان پرداخت(تا)
                If (._SecondPayment <> 0) Then
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "SecondPayment=@SecondPayment"
                    impl._lstParameterName.Add("@SecondPayment")
                    impl._lstParameterValue.Add(CStr(._SecondPayment))
                End If
                ' کد اثر انگشت متن(رهزنی)
                If (._HashCode <> 0) Then
                    If bolIsFirst = True Then
                        strWhere &= " And "
                    End If
                    bolIsFirst = True
                    strWhere &= "HashCode=@HashCode"
                    impl._lstParameterName.Add("@HashCode")
                    impl._lstParameterValue.Add(CStr(._HashCode))
                End If

            End With
            ' With every filter field zero, no WHERE is added and the query returns every row of
            ' the table.
            If bolIsFirst = True Then
                strSql &= " WHERE " & strWhere
            End If
            impl._StrSql = strSql
            Return impl._ReadData(New HokmRowHamahangsData, ClsGlobal._TypeDataBase.None, "", False)
        Catch exp As Exception
            ' Any failure while building or reading is shown in a message box and an empty result
            ' object is returned instead of rethrowing, so callers get an empty result both on
            ' error and when nothing matches.
            MsgBox(exp.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New HokmRowHamahangsData
        End Try
    End Function
    ''' <summary>
    ''' Returns the HokmRowHamahangs rows that match each employee's latest HokmHamahangs record for
    ''' event code 74 or 75, optionally filtered; unlike the search above it has no Try block, so
    ''' exceptions reach the caller.
    ''' </summary>
    Public Function _SearchView(ByVal _info As HokmRowHamahangsView.InfoTable) As HokmRowHamahangsView
        Dim Q As New ClsDataBase
        Dim StrWhere As String = String.Empty

        ' Plays the same role as bolIsFirst above: it is true once a condition exists, so later
        ' ones get " and ", and it decides whether the WHERE text is spliced into both subqueries.
        Dim Once As Boolean = False

        With _info
            If ._ActionType <> 0 Then
                Once = True
                StrWhere &= "ActionType=@ActionType"
                Q._lstParameterName.Add("@ActionType") : Q._lstParameterValue.Add(CStr(._ActionType))
            End If
            If ._SazPostCode <> 0 Then
                If Once = True Then StrWhere &= " and "
                Once = True
                StrWhere &= "SazPostCode=@SazPostCode"
                Q._lstParameterName.Add("@SazPostCode") : Q._lstParameterValue.Add(CStr(._SazPostCode))
            End If
            If ._EmpID <> 0 Then
                If Once = True Then StrWhere &= " and "
                Once = True
                StrWhere &= "EmpID=@EmpID"
                Q._lstParameterName.Add("@EmpID") : Q._lstParameterValue.Add(CStr(._EmpID))
            End If
            If ._Tabageh <> 0 Then
                If Once = True Then StrWhere &= " and "
                Once = True
                ' The field _Tabageh is compared with the column Tabaghe under the parameter
                ' @Tabaghe.
                StrWhere &= "Tabaghe=@Tabaghe"
                Q._lstParameterName.Add("@Tabaghe") : Q._lstParameterValue.Add(CStr(._Tabageh))
            End If
            If ._RasteType <> 0 Then
                If Once = True Then StrWhere &= " and "
                Once = True
                ' These three columns are qualified with HokmHamahangs, the table name inside each
                ' subquery.
                StrWhere &= "HokmHamahangs.RastehType=@RastehType"
                Q._lstParameterName.Add("@RastehType") : Q._lstParameterValue.Add(CStr(._RasteType))
            End If
            If ._IsargarType <> 0 Then
                If Once = True Then StrWhere &= " and "
                Once = True
                StrWhere &= "HokmHamahangs.IsargarType=@IsargarType"
                Q._lstParameterName.Add("@IsargarType") : Q._lstParameterValue.Add(CStr(._IsargarType))
            End If
            If ._EmployeeServiceType <> 0 Then
                If Once = True Then StrWhere &= " and "
                Once = True
                StrWhere &= "HokmHamahangs.EmployeeServiceType=@EmployeeServiceType"
                Q._lstParameterName.Add("@EmployeeServiceType") : Q._lstParameterValue.Add(CStr(._EmployeeServiceType))
            End If


        End With

        ' The outer SELECT uses the _None column selection over the joined result, while each
        ' inner subquery uses the _Hokm selection.
        Q._StrSql = " Select " & Global.misarel.HokmRowHamahangsView._GetSqlCommand(Global.misarel.HokmRowHamahangsView.Selection._None, False) & " From "
        Q._StrSql &= " ( Select " & Global.misarel.HokmRowHamahangsView._GetSqlCommand(Global.misarel.HokmRowHamahangsView.Selection._Hokm, False) & " From "
        Q._StrSql &= "HokmHamahangs"
        Q._StrSql &= " where "
        Q._StrSql &= "HokmHamahangs.EventCode"
        Q._StrSql &= " = " & 74
        Q._StrSql &= " and "
        ' Serial times 10000000000 plus EmpID gives one number per row that orders by Serial. For
        ' EmpID 120, Serial 3 gives 30000000120 and Serial 5 gives 50000000120, so the correlated
        ' max keeps the Serial 5 row, the highest serial of that employee for this event code.
        Q._StrSql &= "Serial * 10000000000" & " + " & "EmpID = "
        Q._StrSql &= " ( Select  max(Serial * 10000000000" & " + " & "EmpID"
        Q._StrSql &= " ) From HokmHamahangs As HokmHamahangs_1"
        Q._StrSql &= " where "
        Q._StrSql &= "HokmHamahangs_1.EventCode"
        Q._StrSql &= " = " & 74
        Q._StrSql &= " and HokmHamahangs_1.EmpID"
        Q._StrSql &= " = HokmHamahangs.EmpID ) "
        ' The filter is applied alongside the latest-row test, so it only narrows which latest
        ' rows are kept and never makes an older matching row eligible.
        If Once <> False Then
            Q._StrSql &= " and " & StrWhere
        End If
        ' Each subquery is aliased by appending the event code to the table name, giving
        ' HokmHamahangs74 and HokmHamahangs75.
        Q._StrSql &= " ) AS HokmHamahangs" & 74
        ' A full outer join on EmpID keeps employees that have only a 74 row, only a 75 row, or
        ' both.
        Q._StrSql &= " Full Outer join "
        Q._StrSql &= " ( Select " & Global.misarel.HokmRowHamahangsView._GetSqlCommand(Global.misarel.HokmRowHamahangsView.Selection._Hokm, False) & " From "
        Q._StrSql &= "HokmHamahangs"
        Q._StrSql &= " where "
        Q._StrSql &= "HokmHamahangs.EventCode"
        Q._StrSql &= " = " & 75
        Q._StrSql &= " and "
        Q._StrSql &= "Serial * 10000000000" & " + " & "EmpID = "
        Q._StrSql &= " ( Select  max(Serial * 10000000000" & " + " & "EmpID"
        Q._StrSql &= " ) From HokmHamahangs As HokmHamahangs_1"
        Q._StrSql &= " where "
        Q._StrSql &= "HokmHamahangs_1.EventCode"
        Q._StrSql &= " = " & 75
        Q._StrSql &= " and HokmHamahangs_1.EmpID"
        Q._StrSql &= " = HokmHamahangs.EmpID ) "
        ' The same WHERE text and parameter names are used again here, while the parameter values
        ' were added to the lists only once above.
        If Once <> False Then
            Q._StrSql &= " and " & StrWhere
        End If
        Q._StrSql &= " ) AS HokmHamahangs" & 75
        Q._StrSql &= " ON "
        Q._StrSql &= "HokmHamahangs" & 74 & "." & "EmpID"
        Q._StrSql &= " = "
        Q._StrSql &= "HokmHamahangs" & 75 & "." & "EmpID"
        ' COALESCE takes EmpID and Serial from the 74 side when present and from the 75 side
        ' otherwise; the inner join then drops employees with no HokmRowHamahangs row at that
        ' EmpID and Serial.
        Q._StrSql &= " inner join "
        Q._StrSql &= "HokmRowHamahangs"
        Q._StrSql &= " on "
        Q._StrSql &= "HokmRowHamahangs" & "." & "EmpID"
        Q._StrSql &= " = "
        Q._StrSql &= "COALESCE(HokmHamahangs" & 74 & "." & "EmpID"
        Q._StrSql &= ","
        Q._StrSql &= "HokmHamahangs" & 75 & "." & "EmpID" & ")"
        Q._StrSql &= " and "
        Q._StrSql &= "HokmRowHamahangs" & "." & "Serial"
        Q._StrSql &= " = "
        Q._StrSql &= "COALESCE(HokmHamahangs" & 74 & "." & "Serial"
        Q._StrSql &= ","
        Q._StrSql &= "HokmHamahangs" & 75 & "." & "Serial" & ")"

        Return Q._ReadData(New HokmRowHamahangsView, ClsGlobal._TypeDataBase.Network_Read, "", False)


    End Function
End Class
