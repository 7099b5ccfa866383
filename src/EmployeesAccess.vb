''' <summary>
''' Runs filtered SELECT queries that read employee records into an EmployeesData or EmployeesView
''' object. Each search method creates its own ClsDataBase. It turns every criterion set in the
''' passed InfoTable into an And-joined equality test with a named parameter. It then assigns the
''' finished SQL to _StrSql and calls _ReadData, passing the result object to fill.
''' Search_EmployeesData reads the employees table directly. Search_EmployeesView first keeps one
''' HokmKeshvaries row per employee, then left-joins employee, MastPrses and document data onto it.
''' On any exception, either method shows the message in a message box and returns Nothing.
''' </summary>
Public Class EmployeesAccess

#Region "Search"
    ''' <summary>
    ''' A zero number or an empty string in InfoEmployeesData means "no filter on this column". Only
    ''' the columns that are set reach the WHERE clause, and an all-empty InfoTable selects every
    ''' row of the table.
    ''' </summary>
    Public Function Search_EmployeesData(ByVal InfoEmployeesData As EmployeesData.InfoTable) As EmployeesData
        Try
            Dim _HasWhere As Boolean
            Dim _clsDataBase As New ClsDataBase
            ' The object passed to _ReadData and returned to the caller, and also the source of
            ' the table name in the FROM clause.
            Dim _EmployeesData As New EmployeesData
            ' _StrSql collects the SELECT and FROM text, while _StrSqlWhere collects the
            ' conditions separately, so WHERE is added only if a condition exists.
            Dim _StrSql, _StrSqlWhere As String
            _StrSql = String.Empty
            _StrSqlWhere = String.Empty
            ' Stays False until the first condition is written, so " And " goes only between
            ' conditions and never before the first one.
            _HasWhere = False
            '--------------------
            _StrSql &= " Select " & EmployeesData.GetSqlCommand
            _StrSql &= " From " & _EmployeesData.TableName
            With (InfoEmployeesData)
                ' EmpID also filters when it is zero, if _Update_EmpID is flagged _Yes, so a
                ' caller can search for EmpID = 0 on purpose; the SendDate test below works the
                ' same way.
                If ._EmpID <> 0 Or (._Update_EmpID = ClsGlobal._Updated._Yes) Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "EmpID=@EmpID"
                    ' The parameter name and its value are added to two lists that pair up by
                    ' position, so each name Add must stay next to its value Add, in this order.
                    _clsDataBase._lstParameterName.Add("@EmpID")
                    ' Numeric criteria are passed as strings through CStr; text criteria such as
                    ' LastName are added as they are.
                    _clsDataBase._lstParameterValue.Add(CStr(._EmpID))
                End If
                If ._LastName <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "LastName=@LastName"
                    _clsDataBase._lstParameterName.Add("@LastName")
                    _clsDataBase._lstParameterValue.Add(._LastName)
                End If
                If ._Name <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Name=@Name"
                    _clsDataBase._lstParameterName.Add("@Name")
                    _clsDataBase._lstParameterValue.Add(._Name)
                End If
                If ._FatherName <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "FatherName=@FatherName"
                    _clsDataBase._lstParameterName.Add("@FatherName")
                    _clsDataBase._lstParameterValue.Add(._FatherName)
                End If
                If ._Birthplace <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Birthplace=@Birthplace"
                    _clsDataBase._lstParameterName.Add("@Birthplace")
                    _clsDataBase._lstParameterValue.Add(._Birthplace)
                End If
                If ._IssuePlace <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "IssuePlace=@IssuePlace"
                    _clsDataBase._lstParameterName.Add("@IssuePlace")
                    _clsDataBase._lstParameterValue.Add(._IssuePlace)
                End If
                ' With no update flag for BirthDate, a zero BirthDate can never be searched,
                ' because zero always means "not set" here.
                If ._BirthDate <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "BirthDate=@BirthDate"
                    _clsDataBase._lstParameterName.Add("@BirthDate")
                    _clsDataBase._lstParameterValue.Add(CStr(._BirthDate))
                End If
                If ._IdNo <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "IdNo=@IdNo"
                    _clsDataBase._lstParameterName.Add("@IdNo")
                    _clsDataBase._lstParameterValue.Add(._IdNo)
                End If
                If ._NationalCode <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "NationalCode=@NationalCode"
                    _clsDataBase._lstParameterName.Add("@NationalCode")
                    _clsDataBase._lstParameterValue.Add(CStr(._NationalCode))
                End If
                If ._Seri <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Seri=@Seri"
                    _clsDataBase._lstParameterName.Add("@Seri")
                    _clsDataBase._lstParameterValue.Add(CStr(._Seri))
                End If
                If ._SerialId <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "SerialId=@SerialId"
                    _clsDataBase._lstParameterName.Add("@SerialId")
                    _clsDataBase._lstParameterValue.Add(CStr(._SerialId))
                End If
                If ._Gender <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Gender=@Gender"
                    _clsDataBase._lstParameterName.Add("@Gender")
                    _clsDataBase._lstParameterValue.Add(CStr(._Gender))
                End If
                ' HashCode can be a filter in this table search only; the view search has no
                ' HashCode or SendDate tests.
                If ._HashCode <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "HashCode=@HashCode"
                    _clsDataBase._lstParameterName.Add("@HashCode")
                    _clsDataBase._lstParameterValue.Add(CStr(._HashCode))
                End If
                If ._SendDate <> 0 Or (._Update_SendDate = ClsGlobal._Updated._Yes) Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "SendDate=@SendDate"
                    _clsDataBase._lstParameterName.Add("@SendDate")
                    _clsDataBase._lstParameterValue.Add(CStr(._SendDate))
                End If
                If ._SeriID <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "SeriID=@SeriID"
                    _clsDataBase._lstParameterName.Add("@SeriID")
                    _clsDataBase._lstParameterValue.Add(CStr(._SeriID))
                End If
            End With
            ' For example, with only LastName and Gender set, the query ends in " WHERE
            ' LastName=@LastName And Gender=@Gender", and @LastName and @Gender sit at positions 0
            ' and 1 of both lists.
            If _HasWhere = True Then _StrSql &= " WHERE " & _StrSqlWhere
            _clsDataBase._StrSql = _StrSql
            ' Runs the built SQL with the collected parameters and fills _EmployeesData.
            _clsDataBase._ReadData(_EmployeesData, ClsGlobal._TypeDataBase.Network_Read, "", False)
            Return _EmployeesData
        Catch _Ex As Exception
            ' Errors are shown to the user here and not rethrown, so callers must expect Nothing
            ' instead of an exception.
            MsgBox(_Ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns, for each matching employee, a single HokmKeshvaries row, chosen by the Serial rule
    ''' below, together with joined employee, MastPrses and EmployeeDocs columns. Only the Employees
    ''' columns can be used as filters.
    ''' </summary>
    Public Function Search_EmployeesView(ByVal InfoEmployeesView As EmployeesView.InfoTable) As EmployeesView
        Try
            Dim _HasWhere As Boolean
            Dim _clsDataBase As New ClsDataBase
            Dim _EmployeesView As New EmployeesView
            Dim _StrSql, _StrSqlWhere As String
            _StrSql = String.Empty
            _StrSqlWhere = String.Empty
            _HasWhere = False
            '--------------------
            _StrSql = " Select " & EmployeesView.GetSqlCommand & " From "
            ' The inner query is a derived table that narrows HokmKeshvaries before any join takes
            ' place.
            _StrSql &= " ("
            _StrSql &= "  Select " & HokmKeshvariesData.GetSqlCommand(0) & " From HokmKeshvaries"
            ' The WHERE text is followed either by "EmpID=n and " or directly by the Serial test,
            ' so the clause is valid in both cases.
            _StrSql &= " where "
            With (InfoEmployeesView)
                ' Here EmpID is written into the inner SQL as a literal number, not as a
                ' parameter, to cut down the rows of the derived table; the outer WHERE below
                ' filters on it again through @EmpID.
                If ._EmpID <> 0 Then _StrSql &= "EmpID=" & ._EmpID & " and "
            End With
            ' This is a correlated subquery: for each outer row, it takes the largest Serial among
            ' rows of the same EmpID with ActionType 0. For example, if employee 12 has Serial 3
            ' and Serial 5 with ActionType 0 and Serial 7 with ActionType 1, the maximum is 5, so
            ' only the row with Serial 5 is kept.
            _StrSql &= "Serial = ( select max( Serial"
            _StrSql &= ") From HokmKeshvaries as HokmKeshvaries_1"

            _StrSql &= " where "
            ' ActionType 0 is appended as a literal value and is not controlled by any criterion.
            _StrSql &= "HokmKeshvaries_1.ActionType=" & 0
            _StrSql &= " and "
            _StrSql &= "HokmKeshvaries_1.EmpID=HokmKeshvaries.EmpID"

            With (InfoEmployeesView)
                ' Narrows the subquery to the requested employee as well, so the maximum is
                ' computed only over that employee's rows.
                If ._EmpID <> 0 Then _StrSql &= " and HokmKeshvaries_1.EmpID=" & ._EmpID
            End With
            ' Closes both the subquery and the derived table. The derived table takes the alias
            ' HokmKeshvaries, so the joins below refer to it by the base table's name.
            _StrSql &= ")) as HokmKeshvaries"


            ' Left outer joins keep every selected HokmKeshvaries row even when Employees,
            ' MastPrses or EmployeeDocs has no match; the columns from the missing side come back
            ' NULL.
            _StrSql &= " left outer join Employees on "
            _StrSql &= "HokmKeshvaries.EmpID="
            _StrSql &= "Employees.EmpID"
            _StrSql &= " left outer join MastPrses on "
            _StrSql &= "HokmKeshvaries.EmpID="
            _StrSql &= "MastPrses.EmpID"
            ' An EmployeeDocs row matches only when the document code, the EmpID and the major
            ' code all equal the values in the HokmKeshvaries row.
            _StrSql &= " left outer join EmployeeDocs on "
            _StrSql &= "HokmKeshvaries.EducationDocCode="
            _StrSql &= "EmployeeDocs.EduDocCode"
            _StrSql &= " and "
            _StrSql &= "HokmKeshvaries.EmpID="
            _StrSql &= "EmployeeDocs.EmpID"
            _StrSql &= " and "
            _StrSql &= "HokmKeshvaries.EducationMajorCode="
            _StrSql &= "EmployeeDocs.MajorCode"

            ' The outer filters test Employees columns, so setting any of them also drops the rows
            ' whose Employees side is NULL after the left join, since a comparison with NULL is
            ' never true.
            With (InfoEmployeesView)
                If ._EmpID <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    ' Qualified with "Employees." because EmpID exists in several of the joined
                    ' sources and an unqualified name would be ambiguous.
                    _StrSqlWhere &= "Employees.EmpID=@EmpID"
                    _clsDataBase._lstParameterName.Add("@EmpID")
                    _clsDataBase._lstParameterValue.Add(CStr(._EmpID))
                End If
                If ._LastName <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.LastName=@LastName"
                    _clsDataBase._lstParameterName.Add("@LastName")
                    _clsDataBase._lstParameterValue.Add(._LastName)
                End If
                If ._Name <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.Name=@Name"
                    _clsDataBase._lstParameterName.Add("@Name")
                    _clsDataBase._lstParameterValue.Add(._Name)
                End If
                If ._FatherName <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.FatherName=@FatherName"
                    _clsDataBase._lstParameterName.Add("@FatherName")
                    _clsDataBase._lstParameterValue.Add(._FatherName)
                End If
                If ._Birthplace <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.Birthplace=@Birthplace"
                    _clsDataBase._lstParameterName.Add("@Birthplace")
                    _clsDataBase._lstParameterValue.Add(._Birthplace)
                End If
                If ._IssuePlace <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.IssuePlace=@IssuePlace"
                    _clsDataBase._lstParameterName.Add("@IssuePlace")
                    _clsDataBase._lstParameterValue.Add(._IssuePlace)
                End If
                If ._BirthDate <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.BirthDate=@BirthDate"
                    _clsDataBase._lstParameterName.Add("@BirthDate")
                    _clsDataBase._lstParameterValue.Add(CStr(._BirthDate))
                End If
                If ._IdNo <> String.Empty Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.IdNo=@IdNo"
                    _clsDataBase._lstParameterName.Add("@IdNo")
                    _clsDataBase._lstParameterValue.Add(._IdNo)
                End If
                If ._NationalCode <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.NationalCode=@NationalCode"
                    _clsDataBase._lstParameterName.Add("@NationalCode")
                    _clsDataBase._lstParameterValue.Add(CStr(._NationalCode))
                End If
                If ._Seri <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.Seri=@Seri"
                    _clsDataBase._lstParameterName.Add("@Seri")
                    _clsDataBase._lstParameterValue.Add(CStr(._Seri))
                End If
                If ._SerialId <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.SerialId=@SerialId"
                    _clsDataBase._lstParameterName.Add("@SerialId")
                    _clsDataBase._lstParameterValue.Add(CStr(._SerialId))
                End If
                If ._Gender <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.Gender=@Gender"
                    _clsDataBase._lstParameterName.Add("@Gender")
                    _clsDataBase._lstParameterValue.Add(CStr(._Gender))
                End If
                If ._SeriID <> 0 Then
                    If _HasWhere = True Then _StrSqlWhere &= " And "
                    _HasWhere = True
                    _StrSqlWhere &= "Employees.SeriID=@SeriID"
                    _clsDataBase._lstParameterName.Add("@SeriID")
                    _clsDataBase._lstParameterValue.Add(CStr(._SeriID))
                End If
            End With
            ' If no criterion is set, no outer WHERE is added, and the result holds one latest row
            ' per employee across the whole table.
            If _HasWhere = True Then _StrSql &= " WHERE " & _StrSqlWhere
            _clsDataBase._StrSql = _StrSql
            ' Fills _EmployeesView from the joined query through the same read call as the table
            ' search.
            _clsDataBase._ReadData(_EmployeesView, ClsGlobal._TypeDataBase.Network_Read, "", False)
            Return _EmployeesView
        Catch _Ex As Exception
            ' Like the table search, this catches every exception, shows it, and returns Nothing.
            MsgBox(_Ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return Nothing
        End Try
    End Function
#End Region

End Class
